Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TabDocumentiDataTable
        Inherits Global.System.Data.TypedTableBase(Of TabDocumentiRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NumDDTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumDDT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataDDTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataDDT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RifOrdineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRifOrdine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDCassaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDCassa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ScontrinoEmessoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScontrinoEmesso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataSaldoDocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataSaldoDoc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EvasoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEvaso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDcategoriaClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDcategoriaCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IvaSospesaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIvaSospesa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IvaPerCassaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIvaPerCassa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDCentroDiCostoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDCentroDiCosto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(False)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As TabDocumentiRow
            Get
                Return CType(Me.Rows(index),TabDocumentiRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddTabDocumentiRow(ByVal row As TabDocumentiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddTabDocumentiRow( _
                    ByVal IDAzienda As Integer,  _
                    ByVal TipoDocumento As Integer,  _
                    ByVal CodDocumento As String,  _
                    ByVal IDAnagrafica As Integer,  _
                    ByVal TipoContatto As Integer,  _
                    ByVal IDTipologiaNominativo As Integer,  _
                    ByVal RagSociale_Nominativo As String,  _
                    ByVal Indirizzo As String,  _
                    ByVal Città As String,  _
                    ByVal Provincia As String,  _
                    ByVal Cap As String,  _
                    ByVal Nazione As String,  _
                    ByVal Piva As String,  _
                    ByVal CodiceFiscale As String,  _
                    ByVal Denominazione_D2 As String,  _
                    ByVal Indirizzo_D2 As String,  _
                    ByVal Città_D2 As String,  _
                    ByVal Provincia_D2 As String,  _
                    ByVal Cap_D2 As String,  _
                    ByVal Nazione_D2 As String,  _
                    ByVal IDDestinazione As Integer,  _
                    ByVal NumeroDocumento As Integer,  _
                    ByVal NumSec As String,  _
                    ByVal Numerazione As String,  _
                    ByVal AnnoDocumento As Integer,  _
                    ByVal DataDocumento As Date,  _
                    ByVal ModalitàPagamento As String,  _
                    ByVal SpedizioneMezzo As String,  _
                    ByVal CausaleTrasporto As String,  _
                    ByVal Porto As String,  _
                    ByVal Vettore As String,  _
                    ByVal ColliAspetto As String,  _
                    ByVal ColliNum As String,  _
                    ByVal Sconto As Single,  _
                    ByVal TotaleImponibile As Decimal,  _
                    ByVal TotaleIVA As Decimal,  _
                    ByVal TotaleIvato As Decimal,  _
                    ByVal NettoAPagare As Decimal,  _
                    ByVal Peso As String,  _
                    ByVal NoteGeneriche As String,  _
                    ByVal DataTrasporto As Date,  _
                    ByVal OraTrasporto As String,  _
                    ByVal IDModPagamento As Integer,  _
                    ByVal IDUtente As Integer,  _
                    ByVal IDAgente As Integer,  _
                    ByVal IDSpesaDoc As Integer,  _
                    ByVal DescrizioneSpesa As String,  _
                    ByVal AliqIVASpesa As Decimal,  _
                    ByVal PrezzoSpesa As Decimal,  _
                    ByVal NotePieDiPagina As String,  _
                    ByVal TotaleCosto As Decimal,  _
                    ByVal TotaleRicavo As Decimal,  _
                    ByVal percRitAcconto As Single,  _
                    ByVal percSuImponRitAcc As Single,  _
                    ByVal RitAcconto As Single,  _
                    ByVal Contante As Single,  _
                    ByVal Resto As Single,  _
                    ByVal TotaleSaldato As Decimal,  _
                    ByVal TotaleSaldoResiduo As Decimal,  _
                    ByVal Esportato As Boolean,  _
                    ByVal Acconto As Decimal,  _
                    ByVal Pagato As Boolean,  _
                    ByVal DescrizioneDoc As String,  _
                    ByVal StatoDocumento As String,  _
                    ByVal IDDocGenerato As Integer,  _
                    ByVal IDTipoDocGenerato As Integer,  _
                    ByVal NumFattFornitore As String,  _
                    ByVal DataFattFornitore As Date,  _
                    ByVal NumDDT As String,  _
                    ByVal DataDDT As Date,  _
                    ByVal RifOrdine As String,  _
                    ByVal Ora As String,  _
                    ByVal IDCassa As String,  _
                    ByVal ScontrinoEmesso As Boolean,  _
                    ByVal DataSaldoDoc As Date,  _
                    ByVal Evaso As Boolean,  _
                    ByVal IDcategoriaCliente As Integer,  _
                    ByVal IvaSospesa As Boolean,  _
                    ByVal IvaPerCassa As Boolean,  _
                    ByVal IDCentroDiCosto As Integer) As TabDocumentiRow
            Dim rowTabDocumentiRow As TabDocumentiRow = CType(Me.NewRow,TabDocumentiRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, IDAzienda, TipoDocumento, CodDocumento, IDAnagrafica, TipoContatto, IDTipologiaNominativo, RagSociale_Nominativo, Indirizzo, Città, Provincia, Cap, Nazione, Piva, CodiceFiscale, Denominazione_D2, Indirizzo_D2, Città_D2, Provincia_D2, Cap_D2, Nazione_D2, IDDestinazione, NumeroDocumento, NumSec, Numerazione, AnnoDocumento, DataDocumento, ModalitàPagamento, SpedizioneMezzo, CausaleTrasporto, Porto, Vettore, ColliAspetto, ColliNum, Sconto, TotaleImponibile, TotaleIVA, TotaleIvato, NettoAPagare, Peso, NoteGeneriche, DataTrasporto, OraTrasporto, IDModPagamento, IDUtente, IDAgente, IDSpesaDoc, DescrizioneSpesa, AliqIVASpesa, PrezzoSpesa, NotePieDiPagina, TotaleCosto, TotaleRicavo, percRitAcconto, percSuImponRitAcc, RitAcconto, Contante, Resto, TotaleSaldato, TotaleSaldoResiduo, Esportato, Acconto, Pagato, DescrizioneDoc, StatoDocumento, IDDocGenerato, IDTipoDocGenerato, NumFattFornitore, DataFattFornitore, NumDDT, DataDDT, RifOrdine, Ora, IDCassa, ScontrinoEmesso, DataSaldoDoc, Evaso, IDcategoriaCliente, IvaSospesa, IvaPerCassa, IDCentroDiCosto}
            rowTabDocumentiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTabDocumentiRow)
            Return rowTabDocumentiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByIDDocumento(ByVal IDDocumento As Integer) As TabDocumentiRow
            Return CType(Me.Rows.Find(New Object() {IDDocumento}),TabDocumentiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TabDocumentiDataTable = CType(MyBase.Clone,TabDocumentiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TabDocumentiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDDocumento = MyBase.Columns("IDDocumento")
            Me.columnIDAzienda = MyBase.Columns("IDAzienda")
            Me.columnTipoDocumento = MyBase.Columns("TipoDocumento")
            Me.columnCodDocumento = MyBase.Columns("CodDocumento")
            Me.columnIDAnagrafica = MyBase.Columns("IDAnagrafica")
            Me.columnTipoContatto = MyBase.Columns("TipoContatto")
            Me.columnIDTipologiaNominativo = MyBase.Columns("IDTipologiaNominativo")
            Me.columnRagSociale_Nominativo = MyBase.Columns("RagSociale_Nominativo")
            Me.columnIndirizzo = MyBase.Columns("Indirizzo")
            Me.columnCittà = MyBase.Columns("Città")
            Me.columnProvincia = MyBase.Columns("Provincia")
            Me.columnCap = MyBase.Columns("Cap")
            Me.columnNazione = MyBase.Columns("Nazione")
            Me.columnPiva = MyBase.Columns("Piva")
            Me.columnCodiceFiscale = MyBase.Columns("CodiceFiscale")
            Me.columnDenominazione_D2 = MyBase.Columns("Denominazione_D2")
            Me.columnIndirizzo_D2 = MyBase.Columns("Indirizzo_D2")
            Me.columnCittà_D2 = MyBase.Columns("Città_D2")
            Me.columnProvincia_D2 = MyBase.Columns("Provincia_D2")
            Me.columnCap_D2 = MyBase.Columns("Cap_D2")
            Me.columnNazione_D2 = MyBase.Columns("Nazione_D2")
            Me.columnIDDestinazione = MyBase.Columns("IDDestinazione")
            Me.columnNumeroDocumento = MyBase.Columns("NumeroDocumento")
            Me.columnNumSec = MyBase.Columns("NumSec")
            Me.columnNumerazione = MyBase.Columns("Numerazione")
            Me.columnAnnoDocumento = MyBase.Columns("AnnoDocumento")
            Me.columnDataDocumento = MyBase.Columns("DataDocumento")
            Me.columnModalitàPagamento = MyBase.Columns("ModalitàPagamento")
            Me.columnSpedizioneMezzo = MyBase.Columns("SpedizioneMezzo")
            Me.columnCausaleTrasporto = MyBase.Columns("CausaleTrasporto")
            Me.columnPorto = MyBase.Columns("Porto")
            Me.columnVettore = MyBase.Columns("Vettore")
            Me.columnColliAspetto = MyBase.Columns("ColliAspetto")
            Me.columnColliNum = MyBase.Columns("ColliNum")
            Me.columnSconto = MyBase.Columns("Sconto")
            Me.columnTotaleImponibile = MyBase.Columns("TotaleImponibile")
            Me.columnTotaleIVA = MyBase.Columns("TotaleIVA")
            Me.columnTotaleIvato = MyBase.Columns("TotaleIvato")
            Me.columnNettoAPagare = MyBase.Columns("NettoAPagare")
            Me.columnPeso = MyBase.Columns("Peso")
            Me.columnNoteGeneriche = MyBase.Columns("NoteGeneriche")
            Me.columnDataTrasporto = MyBase.Columns("DataTrasporto")
            Me.columnOraTrasporto = MyBase.Columns("OraTrasporto")
            Me.columnIDModPagamento = MyBase.Columns("IDModPagamento")
            Me.columnIDUtente = MyBase.Columns("IDUtente")
            Me.columnIDAgente = MyBase.Columns("IDAgente")
            Me.columnIDSpesaDoc = MyBase.Columns("IDSpesaDoc")
            Me.columnDescrizioneSpesa = MyBase.Columns("DescrizioneSpesa")
            Me.columnAliqIVASpesa = MyBase.Columns("AliqIVASpesa")
            Me.columnPrezzoSpesa = MyBase.Columns("PrezzoSpesa")
            Me.columnNotePieDiPagina = MyBase.Columns("NotePieDiPagina")
            Me.columnTotaleCosto = MyBase.Columns("TotaleCosto")
            Me.columnTotaleRicavo = MyBase.Columns("TotaleRicavo")
            Me.columnpercRitAcconto = MyBase.Columns("percRitAcconto")
            Me.columnpercSuImponRitAcc = MyBase.Columns("percSuImponRitAcc")
            Me.columnRitAcconto = MyBase.Columns("RitAcconto")
            Me.columnContante = MyBase.Columns("Contante")
            Me.columnResto = MyBase.Columns("Resto")
            Me.columnTotaleSaldato = MyBase.Columns("TotaleSaldato")
            Me.columnTotaleSaldoResiduo = MyBase.Columns("TotaleSaldoResiduo")
            Me.columnEsportato = MyBase.Columns("Esportato")
            Me.columnAcconto = MyBase.Columns("Acconto")
            Me.columnPagato = MyBase.Columns("Pagato")
            Me.columnDescrizioneDoc = MyBase.Columns("DescrizioneDoc")
            Me.columnStatoDocumento = MyBase.Columns("StatoDocumento")
            Me.columnIDDocGenerato = MyBase.Columns("IDDocGenerato")
            Me.columnIDTipoDocGenerato = MyBase.Columns("IDTipoDocGenerato")
            Me.columnNumFattFornitore = MyBase.Columns("NumFattFornitore")
            Me.columnDataFattFornitore = MyBase.Columns("DataFattFornitore")
            Me.columnNumDDT = MyBase.Columns("NumDDT")
            Me.columnDataDDT = MyBase.Columns("DataDDT")
            Me.columnRifOrdine = MyBase.Columns("RifOrdine")
            Me.columnOra = MyBase.Columns("Ora")
            Me.columnIDCassa = MyBase.Columns("IDCassa")
            Me.columnScontrinoEmesso = MyBase.Columns("ScontrinoEmesso")
            Me.columnDataSaldoDoc = MyBase.Columns("DataSaldoDoc")
            Me.columnEvaso = MyBase.Columns("Evaso")
            Me.columnIDcategoriaCliente = MyBase.Columns("IDcategoriaCliente")
            Me.columnIvaSospesa = MyBase.Columns("IvaSospesa")
            Me.columnIvaPerCassa = MyBase.Columns("IvaPerCassa")
            Me.columnIDCentroDiCosto = MyBase.Columns("IDCentroDiCosto")
        End Sub
        
    End Class
    
End Class
