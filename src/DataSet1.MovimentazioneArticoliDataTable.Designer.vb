Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MovimentazioneArticoliDataTable
        Inherits Global.System.Data.TypedTableBase(Of MovimentazioneArticoliRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event MovimentazioneArticoliRowChanged As MovimentazioneArticoliRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event MovimentazioneArticoliRowDeleting As MovimentazioneArticoliRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event MovimentazioneArticoliRowDeleted As MovimentazioneArticoliRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddMovimentazioneArticoliRow(ByVal row As MovimentazioneArticoliRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddMovimentazioneArticoliRow( _
                    ByVal IDAzienda As Integer,  _
                    ByVal DataOperazione As Date,  _
                    ByVal IDcategorie As Integer,  _
                    ByVal categoria As String,  _
                    ByVal IDArticolo As Integer,  _
                    ByVal CodiceArticolo As String,  _
                    ByVal Descrizione As String,  _
                    ByVal IDAnagrafica As Integer,  _
                    ByVal TipoContatto As Integer,  _
                    ByVal RagSociale_DescNominativo As String,  _
                    ByVal Caricato As Single,  _
                    ByVal Scaricato As Single,  _
                    ByVal UMPeso As String,  _
                    ByVal Peso As Single,  _
                    ByVal QtaInArrivo As Single,  _
                    ByVal PrezzoUnitario As Decimal,  _
                    ByVal PrzUnitarioIvato As Decimal,  _
                    ByVal ImportoTotale As Decimal,  _
                    ByVal ImportoTotIvato As Decimal,  _
                    ByVal EcoContributo As Decimal,  _
                    ByVal Sconto1 As Single,  _
                    ByVal Sconto2 As Single,  _
                    ByVal Sconto3 As Single,  _
                    ByVal Sconto4 As Single,  _
                    ByVal Sconto5 As Single,  _
                    ByVal IDRegistro As Integer,  _
                    ByVal Causale As String,  _
                    ByVal AnnoDocumento As Integer,  _
                    ByVal percRicarico As Decimal,  _
                    ByVal IDListino As Integer,  _
                    ByVal IDDocumento As Integer,  _
                    ByVal IDTipoDoc As Integer,  _
                    ByVal IDDettDoc As Integer,  _
                    ByVal IDMagazzino As Integer,  _
                    ByVal Magazzino As String,  _
                    ByVal IDArtAssemblato As Integer,  _
                    ByVal IDUtente As Integer,  _
                    ByVal IDAliqIva As Integer,  _
                    ByVal AliqIva As Single,  _
                    ByVal IDTipoConto As Integer,  _
                    ByVal TipologiaConto As String,  _
                    ByVal TipoMovimento As String,  _
                    ByVal SerialeLotto As String,  _
                    ByVal Scadenza As Date,  _
                    ByVal IDTipologiaArticolo As Integer,  _
                    ByVal DataFattFornitore As Date,  _
                    ByVal NumFattFornitore As String,  _
                    ByVal CodProduzione As Integer,  _
                    ByVal IDTaglia As Integer,  _
                    ByVal Taglia As String,  _
                    ByVal IDColore As Integer,  _
                    ByVal Colore As String,  _
                    ByVal SerialeLottoPadre As String,  _
                    ByVal IdFornitoreRiferimento As Integer,  _
                    ByVal NomeFornitoreRiferimento As String,  _
                    ByVal DataProduzioneLotto As String,  _
                    ByVal Reso As Boolean,  _
                    ByVal Note As String) As MovimentazioneArticoliRow
            Dim rowMovimentazioneArticoliRow As MovimentazioneArticoliRow = CType(Me.NewRow,MovimentazioneArticoliRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, IDAzienda, DataOperazione, IDcategorie, categoria, IDArticolo, CodiceArticolo, Descrizione, IDAnagrafica, TipoContatto, RagSociale_DescNominativo, Caricato, Scaricato, UMPeso, Peso, QtaInArrivo, PrezzoUnitario, PrzUnitarioIvato, ImportoTotale, ImportoTotIvato, EcoContributo, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5, IDRegistro, Causale, AnnoDocumento, percRicarico, IDListino, IDDocumento, IDTipoDoc, IDDettDoc, IDMagazzino, Magazzino, IDArtAssemblato, IDUtente, IDAliqIva, AliqIva, IDTipoConto, TipologiaConto, TipoMovimento, SerialeLotto, Scadenza, IDTipologiaArticolo, DataFattFornitore, NumFattFornitore, CodProduzione, IDTaglia, Taglia, IDColore, Colore, SerialeLottoPadre, IdFornitoreRiferimento, NomeFornitoreRiferimento, DataProduzioneLotto, Reso, Note}
            rowMovimentazioneArticoliRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMovimentazioneArticoliRow)
            Return rowMovimentazioneArticoliRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByIDMovArticoli(ByVal IDMovArticoli As Integer) As MovimentazioneArticoliRow
            Return CType(Me.Rows.Find(New Object() {IDMovArticoli}),MovimentazioneArticoliRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MovimentazioneArticoliDataTable = CType(MyBase.Clone,MovimentazioneArticoliDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MovimentazioneArticoliDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDMovArticoli = MyBase.Columns("IDMovArticoli")
            Me.columnIDAzienda = MyBase.Columns("IDAzienda")
            Me.columnDataOperazione = MyBase.Columns("DataOperazione")
            Me.columnIDcategorie = MyBase.Columns("IDcategorie")
            Me.columncategoria = MyBase.Columns("categoria")
            Me.columnIDArticolo = MyBase.Columns("IDArticolo")
            Me.columnCodiceArticolo = MyBase.Columns("CodiceArticolo")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
            Me.columnIDAnagrafica = MyBase.Columns("IDAnagrafica")
            Me.columnTipoContatto = MyBase.Columns("TipoContatto")
            Me.columnRagSociale_DescNominativo = MyBase.Columns("RagSociale_DescNominativo")
            Me.columnCaricato = MyBase.Columns("Caricato")
            Me.columnScaricato = MyBase.Columns("Scaricato")
            Me.columnUMPeso = MyBase.Columns("UMPeso")
            Me.columnPeso = MyBase.Columns("Peso")
            Me.columnQtaInArrivo = MyBase.Columns("QtaInArrivo")
            Me.columnPrezzoUnitario = MyBase.Columns("PrezzoUnitario")
            Me.columnPrzUnitarioIvato = MyBase.Columns("PrzUnitarioIvato")
            Me.columnImportoTotale = MyBase.Columns("ImportoTotale")
            Me.columnImportoTotIvato = MyBase.Columns("ImportoTotIvato")
            Me.columnEcoContributo = MyBase.Columns("EcoContributo")
            Me.columnSconto1 = MyBase.Columns("Sconto1")
            Me.columnSconto2 = MyBase.Columns("Sconto2")
            Me.columnSconto3 = MyBase.Columns("Sconto3")
            Me.columnSconto4 = MyBase.Columns("Sconto4")
            Me.columnSconto5 = MyBase.Columns("Sconto5")
            Me.columnIDRegistro = MyBase.Columns("IDRegistro")
            Me.columnCausale = MyBase.Columns("Causale")
            Me.columnAnnoDocumento = MyBase.Columns("AnnoDocumento")
            Me.columnpercRicarico = MyBase.Columns("percRicarico")
            Me.columnIDListino = MyBase.Columns("IDListino")
            Me.columnIDDocumento = MyBase.Columns("IDDocumento")
            Me.columnIDTipoDoc = MyBase.Columns("IDTipoDoc")
            Me.columnIDDettDoc = MyBase.Columns("IDDettDoc")
            Me.columnIDMagazzino = MyBase.Columns("IDMagazzino")
            Me.columnMagazzino = MyBase.Columns("Magazzino")
            Me.columnIDArtAssemblato = MyBase.Columns("IDArtAssemblato")
            Me.columnIDUtente = MyBase.Columns("IDUtente")
            Me.columnIDAliqIva = MyBase.Columns("IDAliqIva")
            Me.columnAliqIva = MyBase.Columns("AliqIva")
            Me.columnIDTipoConto = MyBase.Columns("IDTipoConto")
            Me.columnTipologiaConto = MyBase.Columns("TipologiaConto")
            Me.columnTipoMovimento = MyBase.Columns("TipoMovimento")
            Me.columnSerialeLotto = MyBase.Columns("SerialeLotto")
            Me.columnScadenza = MyBase.Columns("Scadenza")
            Me.columnIDTipologiaArticolo = MyBase.Columns("IDTipologiaArticolo")
            Me.columnDataFattFornitore = MyBase.Columns("DataFattFornitore")
            Me.columnNumFattFornitore = MyBase.Columns("NumFattFornitore")
            Me.columnCodProduzione = MyBase.Columns("CodProduzione")
            Me.columnIDTaglia = MyBase.Columns("IDTaglia")
            Me.columnTaglia = MyBase.Columns("Taglia")
            Me.columnIDColore = MyBase.Columns("IDColore")
            Me.columnColore = MyBase.Columns("Colore")
            Me.columnSerialeLottoPadre = MyBase.Columns("SerialeLottoPadre")
            Me.columnIdFornitoreRiferimento = MyBase.Columns("IdFornitoreRiferimento")
            Me.columnNomeFornitoreRiferimento = MyBase.Columns("NomeFornitoreRiferimento")
            Me.columnDataProduzioneLotto = MyBase.Columns("DataProduzioneLotto")
            Me.columnReso = MyBase.Columns("Reso")
            Me.columnNote = MyBase.Columns("Note")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDMovArticoli = New Global.System.Data.DataColumn("IDMovArticoli", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDMovArticoli)
            Me.columnIDAzienda = New Global.System.Data.DataColumn("IDAzienda", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAzienda)
            Me.columnDataOperazione = New Global.System.Data.DataColumn("DataOperazione", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataOperazione)
            Me.columnIDcategorie = New Global.System.Data.DataColumn("IDcategorie", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDcategorie)
            Me.columncategoria = New Global.System.Data.DataColumn("categoria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncategoria)
            Me.columnIDArticolo = New Global.System.Data.DataColumn("IDArticolo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDArticolo)
            Me.columnCodiceArticolo = New Global.System.Data.DataColumn("CodiceArticolo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceArticolo)
            Me.columnDescrizione = New Global.System.Data.DataColumn("Descrizione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione)
            Me.columnIDAnagrafica = New Global.System.Data.DataColumn("IDAnagrafica", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAnagrafica)
            Me.columnTipoContatto = New Global.System.Data.DataColumn("TipoContatto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoContatto)
            Me.columnRagSociale_DescNominativo = New Global.System.Data.DataColumn("RagSociale_DescNominativo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRagSociale_DescNominativo)
            Me.columnCaricato = New Global.System.Data.DataColumn("Caricato", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaricato)
            Me.columnScaricato = New Global.System.Data.DataColumn("Scaricato", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScaricato)
            Me.columnUMPeso = New Global.System.Data.DataColumn("UMPeso", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUMPeso)
            Me.columnPeso = New Global.System.Data.DataColumn("Peso", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeso)
            Me.columnQtaInArrivo = New Global.System.Data.DataColumn("QtaInArrivo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtaInArrivo)
            Me.columnPrezzoUnitario = New Global.System.Data.DataColumn("PrezzoUnitario", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrezzoUnitario)
            Me.columnPrzUnitarioIvato = New Global.System.Data.DataColumn("PrzUnitarioIvato", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrzUnitarioIvato)
            Me.columnImportoTotale = New Global.System.Data.DataColumn("ImportoTotale", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportoTotale)
            Me.columnImportoTotIvato = New Global.System.Data.DataColumn("ImportoTotIvato", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportoTotIvato)
            Me.columnEcoContributo = New Global.System.Data.DataColumn("EcoContributo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEcoContributo)
            Me.columnSconto1 = New Global.System.Data.DataColumn("Sconto1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto1)
            Me.columnSconto2 = New Global.System.Data.DataColumn("Sconto2", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto2)
            Me.columnSconto3 = New Global.System.Data.DataColumn("Sconto3", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto3)
            Me.columnSconto4 = New Global.System.Data.DataColumn("Sconto4", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto4)
            Me.columnSconto5 = New Global.System.Data.DataColumn("Sconto5", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto5)
            Me.columnIDRegistro = New Global.System.Data.DataColumn("IDRegistro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDRegistro)
            Me.columnCausale = New Global.System.Data.DataColumn("Causale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCausale)
            Me.columnAnnoDocumento = New Global.System.Data.DataColumn("AnnoDocumento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnnoDocumento)
            Me.columnpercRicarico = New Global.System.Data.DataColumn("percRicarico", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpercRicarico)
            Me.columnIDListino = New Global.System.Data.DataColumn("IDListino", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDListino)
            Me.columnIDDocumento = New Global.System.Data.DataColumn("IDDocumento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDDocumento)
            Me.columnIDTipoDoc = New Global.System.Data.DataColumn("IDTipoDoc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTipoDoc)
            Me.columnIDDettDoc = New Global.System.Data.DataColumn("IDDettDoc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDDettDoc)
            Me.columnIDMagazzino = New Global.System.Data.DataColumn("IDMagazzino", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDMagazzino)
            Me.columnMagazzino = New Global.System.Data.DataColumn("Magazzino", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMagazzino)
            Me.columnIDArtAssemblato = New Global.System.Data.DataColumn("IDArtAssemblato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDArtAssemblato)
            Me.columnIDUtente = New Global.System.Data.DataColumn("IDUtente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDUtente)
            Me.columnIDAliqIva = New Global.System.Data.DataColumn("IDAliqIva", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAliqIva)
            Me.columnAliqIva = New Global.System.Data.DataColumn("AliqIva", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAliqIva)
            Me.columnIDTipoConto = New Global.System.Data.DataColumn("IDTipoConto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTipoConto)
            Me.columnTipologiaConto = New Global.System.Data.DataColumn("TipologiaConto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipologiaConto)
            Me.columnTipoMovimento = New Global.System.Data.DataColumn("TipoMovimento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoMovimento)
            Me.columnSerialeLotto = New Global.System.Data.DataColumn("SerialeLotto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialeLotto)
            Me.columnScadenza = New Global.System.Data.DataColumn("Scadenza", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScadenza)
            Me.columnIDTipologiaArticolo = New Global.System.Data.DataColumn("IDTipologiaArticolo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTipologiaArticolo)
            Me.columnDataFattFornitore = New Global.System.Data.DataColumn("DataFattFornitore", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFattFornitore)
            Me.columnNumFattFornitore = New Global.System.Data.DataColumn("NumFattFornitore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumFattFornitore)
            Me.columnCodProduzione = New Global.System.Data.DataColumn("CodProduzione", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodProduzione)
            Me.columnIDTaglia = New Global.System.Data.DataColumn("IDTaglia", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTaglia)
            Me.columnTaglia = New Global.System.Data.DataColumn("Taglia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaglia)
            Me.columnIDColore = New Global.System.Data.DataColumn("IDColore", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDColore)
            Me.columnColore = New Global.System.Data.DataColumn("Colore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColore)
            Me.columnSerialeLottoPadre = New Global.System.Data.DataColumn("SerialeLottoPadre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialeLottoPadre)
            Me.columnIdFornitoreRiferimento = New Global.System.Data.DataColumn("IdFornitoreRiferimento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdFornitoreRiferimento)
            Me.columnNomeFornitoreRiferimento = New Global.System.Data.DataColumn("NomeFornitoreRiferimento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomeFornitoreRiferimento)
            Me.columnDataProduzioneLotto = New Global.System.Data.DataColumn("DataProduzioneLotto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataProduzioneLotto)
            Me.columnReso = New Global.System.Data.DataColumn("Reso", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReso)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDMovArticoli}, true))
            Me.columnIDMovArticoli.AutoIncrement = true
            Me.columnIDMovArticoli.AutoIncrementSeed = -1
            Me.columnIDMovArticoli.AutoIncrementStep = -1
            Me.columnIDMovArticoli.AllowDBNull = false
            Me.columnIDMovArticoli.ReadOnly = true
            Me.columnIDMovArticoli.Unique = true
            Me.columncategoria.MaxLength = 50
            Me.columnCodiceArticolo.MaxLength = 50
            Me.columnDescrizione.MaxLength = 4000
            Me.columnRagSociale_DescNominativo.MaxLength = 300
            Me.columnUMPeso.MaxLength = 50
            Me.columnCausale.MaxLength = 200
            Me.columnMagazzino.MaxLength = 50
            Me.columnTipologiaConto.MaxLength = 50
            Me.columnTipoMovimento.MaxLength = 10
            Me.columnSerialeLotto.MaxLength = 50
            Me.columnNumFattFornitore.MaxLength = 50
            Me.columnTaglia.MaxLength = 50
            Me.columnColore.MaxLength = 100
            Me.columnSerialeLottoPadre.MaxLength = 50
            Me.columnNomeFornitoreRiferimento.MaxLength = 100
            Me.columnDataProduzioneLotto.MaxLength = 10
            Me.columnNote.MaxLength = 500
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewMovimentazioneArticoliRow() As MovimentazioneArticoliRow
            Return CType(Me.NewRow,MovimentazioneArticoliRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MovimentazioneArticoliRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MovimentazioneArticoliRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MovimentazioneArticoliRowChangedEvent) Is Nothing) Then
                RaiseEvent MovimentazioneArticoliRowChanged(Me, New MovimentazioneArticoliRowChangeEvent(CType(e.Row,MovimentazioneArticoliRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MovimentazioneArticoliRowChangingEvent) Is Nothing) Then
                RaiseEvent MovimentazioneArticoliRowChanging(Me, New MovimentazioneArticoliRowChangeEvent(CType(e.Row,MovimentazioneArticoliRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MovimentazioneArticoliRowDeletedEvent) Is Nothing) Then
                RaiseEvent MovimentazioneArticoliRowDeleted(Me, New MovimentazioneArticoliRowChangeEvent(CType(e.Row,MovimentazioneArticoliRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MovimentazioneArticoliRowDeletingEvent) Is Nothing) Then
                RaiseEvent MovimentazioneArticoliRowDeleting(Me, New MovimentazioneArticoliRowChangeEvent(CType(e.Row,MovimentazioneArticoliRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveMovimentazioneArticoliRow(ByVal row As MovimentazioneArticoliRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
