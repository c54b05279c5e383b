Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ANAGRAFICADataTable
        Inherits Global.System.Data.TypedTableBase(Of ANAGRAFICARow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddANAGRAFICARow( _
                    ByVal Codice As String,  _
                    ByVal TipoContatto As Integer,  _
                    ByVal IDTipologia As Integer,  _
                    ByVal IDAzienda As Integer,  _
                    ByVal IDNaturaGiuridica As Integer,  _
                    ByVal DescrizioneNominativo As String,  _
                    ByVal RiferimentoPersona As String,  _
                    ByVal RagSociale As String,  _
                    ByVal Cognome As String,  _
                    ByVal Nome As String,  _
                    ByVal DataDiNascita As String,  _
                    ByVal ComuneNascita As String,  _
                    ByVal IDStatoCivile As String,  _
                    ByVal Piva As String,  _
                    ByVal CodiceFiscale As String,  _
                    ByVal Indirizzo As String,  _
                    ByVal Cap As String,  _
                    ByVal Città As String,  _
                    ByVal Provincia As String,  _
                    ByVal Telefono As String,  _
                    ByVal Telefono2 As String,  _
                    ByVal Cellulare As String,  _
                    ByVal Fax As String,  _
                    ByVal Email As String,  _
                    ByVal SitoWeb As String,  _
                    ByVal Listino As Integer,  _
                    ByVal IDCodiceIVA As Integer,  _
                    ByVal SelezionataIVA As Boolean,  _
                    ByVal DescrizioneIVA As String,  _
                    ByVal IDBanca As Integer,  _
                    ByVal Banca As String,  _
                    ByVal ABI As String,  _
                    ByVal CAB As String,  _
                    ByVal CCNum As String,  _
                    ByVal CIN As String,  _
                    ByVal IBAN As String,  _
                    ByVal IDModPagamento As Integer,  _
                    ByVal IDAgenteAssociato As Integer,  _
                    ByVal Provvigione As Decimal,  _
                    ByVal Affidabilita As String,  _
                    ByVal CreditoIniziale As Decimal,  _
                    ByVal TotaleFatturato As Decimal,  _
                    ByVal TotalePagato As Decimal,  _
                    ByVal TotaleDaPagare As Decimal,  _
                    ByVal Garsavia As Decimal,  _
                    ByVal Nazione As String,  _
                    ByVal Sconto As Decimal,  _
                    ByVal PasswordWeb As String,  _
                    ByVal Sconto1 As Decimal,  _
                    ByVal Sconto2 As Decimal,  _
                    ByVal Sconto3 As Decimal,  _
                    ByVal IDDestinazionePred As Integer,  _
                    ByVal IDSpedizionaAMezzo As Integer,  _
                    ByVal IDPorto As Integer,  _
                    ByVal IDVettore As Integer,  _
                    ByVal bitCliente As Boolean,  _
                    ByVal bitFornitore As Boolean,  _
                    ByVal ModDataProdLotto As Integer,  _
                    ByVal IDcategoriaCliente As Integer,  _
                    ByVal IvaSospesa As Boolean,  _
                    ByVal bitDisabilita As Boolean,  _
                    ByVal CodUfficioPA As String,  _
                    ByVal Note As String,  _
                    ByVal CodCentroDiCosto As String,  _
                    ByVal CodCategProvv As String,  _
                    ByVal TipoCalcoloProvv As String,  _
                    ByVal TargaVettore As String,  _
                    ByVal PEC As String,  _
                    ByVal bitClientePA As Boolean) As ANAGRAFICARow
            Dim rowANAGRAFICARow As ANAGRAFICARow = CType(Me.NewRow,ANAGRAFICARow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Codice, TipoContatto, IDTipologia, IDAzienda, IDNaturaGiuridica, DescrizioneNominativo, RiferimentoPersona, RagSociale, Cognome, Nome, DataDiNascita, ComuneNascita, IDStatoCivile, Piva, CodiceFiscale, Indirizzo, Cap, Città, Provincia, Telefono, Telefono2, Cellulare, Fax, Email, SitoWeb, Listino, IDCodiceIVA, SelezionataIVA, DescrizioneIVA, IDBanca, Banca, ABI, CAB, CCNum, CIN, IBAN, IDModPagamento, IDAgenteAssociato, Provvigione, Affidabilita, CreditoIniziale, TotaleFatturato, TotalePagato, TotaleDaPagare, Garsavia, Nazione, Sconto, PasswordWeb, Sconto1, Sconto2, Sconto3, IDDestinazionePred, IDSpedizionaAMezzo, IDPorto, IDVettore, bitCliente, bitFornitore, ModDataProdLotto, IDcategoriaCliente, IvaSospesa, bitDisabilita, CodUfficioPA, Note, CodCentroDiCosto, CodCategProvv, TipoCalcoloProvv, TargaVettore, PEC, bitClientePA}
            rowANAGRAFICARow.ItemArray = columnValuesArray
            Me.Rows.Add(rowANAGRAFICARow)
            Return rowANAGRAFICARow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByIDAnagrafica(ByVal IDAnagrafica As Integer) As ANAGRAFICARow
            Return CType(Me.Rows.Find(New Object() {IDAnagrafica}),ANAGRAFICARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ANAGRAFICADataTable = CType(MyBase.Clone,ANAGRAFICADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ANAGRAFICADataTable()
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
            Me.columnPEC = MyBase.Columns("PEC")
            Me.columnbitClientePA = MyBase.Columns("bitClientePA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDAnagrafica = New Global.System.Data.DataColumn("IDAnagrafica", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAnagrafica)
            Me.columnCodice = New Global.System.Data.DataColumn("Codice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodice)
            Me.columnTipoContatto = New Global.System.Data.DataColumn("TipoContatto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoContatto)
            Me.columnIDTipologia = New Global.System.Data.DataColumn("IDTipologia", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTipologia)
            Me.columnIDAzienda = New Global.System.Data.DataColumn("IDAzienda", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAzienda)
            Me.columnIDNaturaGiuridica = New Global.System.Data.DataColumn("IDNaturaGiuridica", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDNaturaGiuridica)
            Me.columnDescrizioneNominativo = New Global.System.Data.DataColumn("DescrizioneNominativo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizioneNominativo)
            Me.columnRiferimentoPersona = New Global.System.Data.DataColumn("RiferimentoPersona", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRiferimentoPersona)
            Me.columnRagSociale = New Global.System.Data.DataColumn("RagSociale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRagSociale)
            Me.columnCognome = New Global.System.Data.DataColumn("Cognome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCognome)
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            Me.columnDataDiNascita = New Global.System.Data.DataColumn("DataDiNascita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataDiNascita)
            Me.columnComuneNascita = New Global.System.Data.DataColumn("ComuneNascita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComuneNascita)
            Me.columnIDStatoCivile = New Global.System.Data.DataColumn("IDStatoCivile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDStatoCivile)
            Me.columnPiva = New Global.System.Data.DataColumn("Piva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPiva)
            Me.columnCodiceFiscale = New Global.System.Data.DataColumn("CodiceFiscale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceFiscale)
            Me.columnIndirizzo = New Global.System.Data.DataColumn("Indirizzo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndirizzo)
            Me.columnCap = New Global.System.Data.DataColumn("Cap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCap)
            Me.columnCittà = New Global.System.Data.DataColumn("Città", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCittà)
            Me.columnProvincia = New Global.System.Data.DataColumn("Provincia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvincia)
            Me.columnTelefono = New Global.System.Data.DataColumn("Telefono", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelefono)
            Me.columnTelefono2 = New Global.System.Data.DataColumn("Telefono2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelefono2)
            Me.columnCellulare = New Global.System.Data.DataColumn("Cellulare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCellulare)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnSitoWeb = New Global.System.Data.DataColumn("SitoWeb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSitoWeb)
            Me.columnListino = New Global.System.Data.DataColumn("Listino", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListino)
            Me.columnIDCodiceIVA = New Global.System.Data.DataColumn("IDCodiceIVA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCodiceIVA)
            Me.columnSelezionataIVA = New Global.System.Data.DataColumn("SelezionataIVA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelezionataIVA)
            Me.columnDescrizioneIVA = New Global.System.Data.DataColumn("DescrizioneIVA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizioneIVA)
            Me.columnIDBanca = New Global.System.Data.DataColumn("IDBanca", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDBanca)
            Me.columnBanca = New Global.System.Data.DataColumn("Banca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBanca)
            Me.columnABI = New Global.System.Data.DataColumn("ABI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnABI)
            Me.columnCAB = New Global.System.Data.DataColumn("CAB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAB)
            Me.columnCCNum = New Global.System.Data.DataColumn("CCNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCNum)
            Me.columnCIN = New Global.System.Data.DataColumn("CIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCIN)
            Me.columnIBAN = New Global.System.Data.DataColumn("IBAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBAN)
            Me.columnIDModPagamento = New Global.System.Data.DataColumn("IDModPagamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDModPagamento)
            Me.columnIDAgenteAssociato = New Global.System.Data.DataColumn("IDAgenteAssociato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAgenteAssociato)
            Me.columnProvvigione = New Global.System.Data.DataColumn("Provvigione", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvvigione)
            Me.columnAffidabilita = New Global.System.Data.DataColumn("Affidabilita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAffidabilita)
            Me.columnCreditoIniziale = New Global.System.Data.DataColumn("CreditoIniziale", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditoIniziale)
            Me.columnTotaleFatturato = New Global.System.Data.DataColumn("TotaleFatturato", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotaleFatturato)
            Me.columnTotalePagato = New Global.System.Data.DataColumn("TotalePagato", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalePagato)
            Me.columnTotaleDaPagare = New Global.System.Data.DataColumn("TotaleDaPagare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotaleDaPagare)
            Me.columnGarsavia = New Global.System.Data.DataColumn("Garsavia", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGarsavia)
            Me.columnNazione = New Global.System.Data.DataColumn("Nazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNazione)
            Me.columnSconto = New Global.System.Data.DataColumn("Sconto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto)
            Me.columnPasswordWeb = New Global.System.Data.DataColumn("PasswordWeb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPasswordWeb)
            Me.columnSconto1 = New Global.System.Data.DataColumn("Sconto1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto1)
            Me.columnSconto2 = New Global.System.Data.DataColumn("Sconto2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto2)
            Me.columnSconto3 = New Global.System.Data.DataColumn("Sconto3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto3)
            Me.columnIDDestinazionePred = New Global.System.Data.DataColumn("IDDestinazionePred", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDDestinazionePred)
            Me.columnIDSpedizionaAMezzo = New Global.System.Data.DataColumn("IDSpedizionaAMezzo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDSpedizionaAMezzo)
            Me.columnIDPorto = New Global.System.Data.DataColumn("IDPorto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDPorto)
            Me.columnIDVettore = New Global.System.Data.DataColumn("IDVettore", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDVettore)
            Me.columnbitCliente = New Global.System.Data.DataColumn("bitCliente", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbitCliente)
            Me.columnbitFornitore = New Global.System.Data.DataColumn("bitFornitore", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbitFornitore)
            Me.columnModDataProdLotto = New Global.System.Data.DataColumn("ModDataProdLotto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModDataProdLotto)
            Me.columnIDcategoriaCliente = New Global.System.Data.DataColumn("IDcategoriaCliente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDcategoriaCliente)
            Me.columnIvaSospesa = New Global.System.Data.DataColumn("IvaSospesa", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIvaSospesa)
            Me.columnbitDisabilita = New Global.System.Data.DataColumn("bitDisabilita", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbitDisabilita)
            Me.columnCodUfficioPA = New Global.System.Data.DataColumn("CodUfficioPA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodUfficioPA)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.columnCodCentroDiCosto = New Global.System.Data.DataColumn("CodCentroDiCosto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodCentroDiCosto)
            Me.columnCodCategProvv = New Global.System.Data.DataColumn("CodCategProvv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodCategProvv)
            Me.columnTipoCalcoloProvv = New Global.System.Data.DataColumn("TipoCalcoloProvv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoCalcoloProvv)
            Me.columnTargaVettore = New Global.System.Data.DataColumn("TargaVettore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTargaVettore)
            Me.columnPEC = New Global.System.Data.DataColumn("PEC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPEC)
            Me.columnbitClientePA = New Global.System.Data.DataColumn("bitClientePA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbitClientePA)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDAnagrafica}, true))
            Me.columnIDAnagrafica.AutoIncrement = true
            Me.columnIDAnagrafica.AutoIncrementSeed = -1
            Me.columnIDAnagrafica.AutoIncrementStep = -1
            Me.columnIDAnagrafica.AllowDBNull = false
            Me.columnIDAnagrafica.ReadOnly = true
            Me.columnIDAnagrafica.Unique = true
            Me.columnCodice.MaxLength = 50
            Me.columnDescrizioneNominativo.MaxLength = 500
            Me.columnRiferimentoPersona.MaxLength = 300
            Me.columnRagSociale.MaxLength = 255
            Me.columnCognome.MaxLength = 250
            Me.columnNome.MaxLength = 250
            Me.columnDataDiNascita.MaxLength = 10
            Me.columnComuneNascita.MaxLength = 300
            Me.columnIDStatoCivile.MaxLength = 50
            Me.columnPiva.MaxLength = 300
            Me.columnCodiceFiscale.MaxLength = 300
            Me.columnIndirizzo.MaxLength = 300
            Me.columnCap.MaxLength = 50
            Me.columnCittà.MaxLength = 300
            Me.columnProvincia.MaxLength = 50
            Me.columnTelefono.MaxLength = 300
            Me.columnTelefono2.MaxLength = 300
            Me.columnCellulare.MaxLength = 300
            Me.columnFax.MaxLength = 300
            Me.columnEmail.MaxLength = 300
            Me.columnSitoWeb.MaxLength = 300
            Me.columnDescrizioneIVA.MaxLength = 300
            Me.columnBanca.MaxLength = 300
            Me.columnABI.MaxLength = 10
            Me.columnCAB.MaxLength = 10
            Me.columnCCNum.MaxLength = 50
            Me.columnCIN.MaxLength = 10
            Me.columnIBAN.MaxLength = 50
            Me.columnAffidabilita.MaxLength = 300
            Me.columnNazione.MaxLength = 300
            Me.columnPasswordWeb.MaxLength = 50
            Me.columnCodUfficioPA.MaxLength = 20
            Me.columnNote.MaxLength = 500
            Me.columnCodCentroDiCosto.MaxLength = 30
            Me.columnCodCategProvv.MaxLength = 50
            Me.columnTipoCalcoloProvv.MaxLength = 50
            Me.columnTargaVettore.MaxLength = 20
            Me.columnPEC.MaxLength = 300
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewANAGRAFICARow() As ANAGRAFICARow
            Return CType(Me.NewRow,ANAGRAFICARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ANAGRAFICARow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ANAGRAFICARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ANAGRAFICARowChanged(Me, New ANAGRAFICARowChangeEvent(CType(e.Row,ANAGRAFICARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ANAGRAFICARowChanging(Me, New ANAGRAFICARowChangeEvent(CType(e.Row,ANAGRAFICARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ANAGRAFICARowDeleted(Me, New ANAGRAFICARowChangeEvent(CType(e.Row,ANAGRAFICARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ANAGRAFICARowDeleting(Me, New ANAGRAFICARowChangeEvent(CType(e.Row,ANAGRAFICARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveANAGRAFICARow(ByVal row As ANAGRAFICARow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ANAGRAFICADataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
