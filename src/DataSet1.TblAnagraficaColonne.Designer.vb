Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TblAnagraficaDataTable
        Inherits Global.System.Data.TypedTableBase(Of TblAnagraficaRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TotaleFatturatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotaleFatturato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TotalePagatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalePagato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TotaleDaPagareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotaleDaPagare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GarsaviaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGarsavia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ScontoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSconto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PasswordWebColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPasswordWeb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Sconto1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSconto1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Sconto2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSconto2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Sconto3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSconto3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDDestinazionePredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDDestinazionePred
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDSpedizionaAMezzoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDSpedizionaAMezzo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDPortoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDPorto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDVettoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDVettore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property bitClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbitCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property bitFornitoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbitFornitore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ModDataProdLottoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModDataProdLotto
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
        Public ReadOnly Property bitDisabilitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbitDisabilita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodUfficioPAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodUfficioPA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodCentroDiCostoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCentroDiCosto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodCategProvvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCategProvv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TipoCalcoloProvvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoCalcoloProvv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TargaVettoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTargaVettore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TipoPagamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoPagamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AgenteAssociatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgenteAssociato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataUltimoDocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataUltimoDoc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As TblAnagraficaRow
            Get
                Return CType(Me.Rows(index),TblAnagraficaRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddTblAnagraficaRow(ByVal row As TblAnagraficaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddTblAnagraficaRow(ByVal Codice As String, ByVal TipoContatto As Integer, ByVal IDTipologia As Integer, ByVal IDAzienda As Integer, ByVal IDNaturaGiuridica As Integer, ByVal DescrizioneNominativo As String, ByVal RiferimentoPersona As String, ByVal RagSociale As String, ByVal Cognome As String, ByVal Nome As String, ByVal DataDiNascita As String, ByVal ComuneNascita As String, ByVal IDStatoCivile As String, ByVal Piva As String, ByVal CodiceFiscale As String, ByVal Indirizzo As String, ByVal Cap As String, ByVal Città As String, ByVal Provincia As String, ByVal Telefono As String, ByVal Telefono2 As String, ByVal Cellulare As String, ByVal Fax As String, ByVal Email As String, ByVal SitoWeb As String, ByVal Listino As Integer, ByVal IDCodiceIVA As Integer, ByVal SelezionataIVA As Boolean, ByVal DescrizioneIVA As String, ByVal IDBanca As Integer, ByVal Banca As String, ByVal ABI As String, ByVal CAB As String, ByVal CCNum As String, ByVal CIN As String, ByVal IBAN As String, ByVal IDModPagamento As Integer, ByVal IDAgenteAssociato As Integer, ByVal Provvigione As Single, ByVal Affidabilita As String, ByVal CreditoIniziale As Decimal, ByVal TotaleFatturato As Decimal, ByVal TotalePagato As Decimal, ByVal TotaleDaPagare As Decimal, ByVal Garsavia As Decimal, ByVal Nazione As String, ByVal Sconto As Single, ByVal PasswordWeb As String, ByVal Sconto1 As Single, ByVal Sconto2 As Single, ByVal Sconto3 As Single, ByVal IDDestinazionePred As Integer, ByVal IDSpedizionaAMezzo As Integer, ByVal IDPorto As Integer, ByVal IDVettore As Integer, ByVal bitCliente As Boolean, ByVal bitFornitore As Boolean, ByVal ModDataProdLotto As Integer, ByVal IDcategoriaCliente As Integer, ByVal IvaSospesa As Boolean, ByVal bitDisabilita As Boolean, ByVal CodUfficioPA As String, ByVal Note As String, ByVal CodCentroDiCosto As String, ByVal CodCategProvv As String, ByVal TipoCalcoloProvv As String, ByVal TargaVettore As String, ByVal TipoPagamento As String, ByVal AgenteAssociato As String, ByVal DataUltimoDoc As String) As TblAnagraficaRow
            Dim rowTblAnagraficaRow As TblAnagraficaRow = CType(Me.NewRow,TblAnagraficaRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Codice, TipoContatto, IDTipologia, IDAzienda, IDNaturaGiuridica, DescrizioneNominativo, RiferimentoPersona, RagSociale, Cognome, Nome, DataDiNascita, ComuneNascita, IDStatoCivile, Piva, CodiceFiscale, Indirizzo, Cap, Città, Provincia, Telefono, Telefono2, Cellulare, Fax, Email, SitoWeb, Listino, IDCodiceIVA, SelezionataIVA, DescrizioneIVA, IDBanca, Banca, ABI, CAB, CCNum, CIN, IBAN, IDModPagamento, IDAgenteAssociato, Provvigione, Affidabilita, CreditoIniziale, TotaleFatturato, TotalePagato, TotaleDaPagare, Garsavia, Nazione, Sconto, PasswordWeb, Sconto1, Sconto2, Sconto3, IDDestinazionePred, IDSpedizionaAMezzo, IDPorto, IDVettore, bitCliente, bitFornitore, ModDataProdLotto, IDcategoriaCliente, IvaSospesa, bitDisabilita, CodUfficioPA, Note, CodCentroDiCosto, CodCategProvv, TipoCalcoloProvv, TargaVettore, TipoPagamento, AgenteAssociato, DataUltimoDoc}
            rowTblAnagraficaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTblAnagraficaRow)
            Return rowTblAnagraficaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByIDAnagrafica(ByVal IDAnagrafica As Integer) As TblAnagraficaRow
            Return CType(Me.Rows.Find(New Object() {IDAnagrafica}),TblAnagraficaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TblAnagraficaDataTable = CType(MyBase.Clone,TblAnagraficaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TblAnagraficaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDAnagrafica = MyBase.Columns("IDAnagrafica")
            Me.columnCodice = MyBase.Columns("Codice")
            Me.columnTipoContatto = MyBase.Columns("TipoContatto")
            Me.columnIDTipologia = MyBase.Columns("IDTipologia")
            Me.columnIDAzienda = MyBase.Columns("IDAzienda")
            Me.columnIDNaturaGiuridica = MyBase.Columns("IDNaturaGiuridica")
            Me.columnDescrizioneNominativo = MyBase.Columns("DescrizioneNominativo")
            Me.columnRiferimentoPersona = MyBase.Columns("RiferimentoPersona")
            Me.columnRagSociale = MyBase.Columns("RagSociale")
            Me.columnCognome = MyBase.Columns("Cognome")
            Me.columnNome = MyBase.Columns("Nome")
            Me.columnDataDiNascita = MyBase.Columns("DataDiNascita")
            Me.columnComuneNascita = MyBase.Columns("ComuneNascita")
            Me.columnIDStatoCivile = MyBase.Columns("IDStatoCivile")
            Me.columnPiva = MyBase.Columns("Piva")
            Me.columnCodiceFiscale = MyBase.Columns("CodiceFiscale")
            Me.columnIndirizzo = MyBase.Columns("Indirizzo")
            Me.columnCap = MyBase.Columns("Cap")
            Me.columnCittà = MyBase.Columns("Città")
            Me.columnProvincia = MyBase.Columns("Provincia")
            Me.columnTelefono = MyBase.Columns("Telefono")
            Me.columnTelefono2 = MyBase.Columns("Telefono2")
            Me.columnCellulare = MyBase.Columns("Cellulare")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnSitoWeb = MyBase.Columns("SitoWeb")
            Me.columnListino = MyBase.Columns("Listino")
            Me.columnIDCodiceIVA = MyBase.Columns("IDCodiceIVA")
            Me.columnSelezionataIVA = MyBase.Columns("SelezionataIVA")
            Me.columnDescrizioneIVA = MyBase.Columns("DescrizioneIVA")
            Me.columnIDBanca = MyBase.Columns("IDBanca")
            Me.columnBanca = MyBase.Columns("Banca")
            Me.columnABI = MyBase.Columns("ABI")
            Me.columnCAB = MyBase.Columns("CAB")
            Me.columnCCNum = MyBase.Columns("CCNum")
            Me.columnCIN = MyBase.Columns("CIN")
            Me.columnIBAN = MyBase.Columns("IBAN")
            Me.columnIDModPagamento = MyBase.Columns("IDModPagamento")
            Me.columnIDAgenteAssociato = MyBase.Columns("IDAgenteAssociato")
            Me.columnProvvigione = MyBase.Columns("Provvigione")
            Me.columnAffidabilita = MyBase.Columns("Affidabilita")
            Me.columnCreditoIniziale = MyBase.Columns("CreditoIniziale")
            Me.columnTotaleFatturato = MyBase.Columns("TotaleFatturato")
            Me.columnTotalePagato = MyBase.Columns("TotalePagato")
            Me.columnTotaleDaPagare = MyBase.Columns("TotaleDaPagare")
            Me.columnGarsavia = MyBase.Columns("Garsavia")
            Me.columnNazione = MyBase.Columns("Nazione")
            Me.columnSconto = MyBase.Columns("Sconto")
            Me.columnPasswordWeb = MyBase.Columns("PasswordWeb")
            Me.columnSconto1 = MyBase.Columns("Sconto1")
            Me.columnSconto2 = MyBase.Columns("Sconto2")
            Me.columnSconto3 = MyBase.Columns("Sconto3")
            Me.columnIDDestinazionePred = MyBase.Columns("IDDestinazionePred")
            Me.columnIDSpedizionaAMezzo = MyBase.Columns("IDSpedizionaAMezzo")
            Me.columnIDPorto = MyBase.Columns("IDPorto")
            Me.columnIDVettore = MyBase.Columns("IDVettore")
            Me.columnbitCliente = MyBase.Columns("bitCliente")
            Me.columnbitFornitore = MyBase.Columns("bitFornitore")
            Me.columnModDataProdLotto = MyBase.Columns("ModDataProdLotto")
            Me.columnIDcategoriaCliente = MyBase.Columns("IDcategoriaCliente")
            Me.columnIvaSospesa = MyBase.Columns("IvaSospesa")
            Me.columnbitDisabilita = MyBase.Columns("bitDisabilita")
            Me.columnCodUfficioPA = MyBase.Columns("CodUfficioPA")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnCodCentroDiCosto = MyBase.Columns("CodCentroDiCosto")
            Me.columnCodCategProvv = MyBase.Columns("CodCategProvv")
            Me.columnTipoCalcoloProvv = MyBase.Columns("TipoCalcoloProvv")
            Me.columnTargaVettore = MyBase.Columns("TargaVettore")
            Me.columnTipoPagamento = MyBase.Columns("TipoPagamento")
            Me.columnAgenteAssociato = MyBase.Columns("AgenteAssociato")
            Me.columnDataUltimoDoc = MyBase.Columns("DataUltimoDoc")
        End Sub
        
    End Class
    
End Class
