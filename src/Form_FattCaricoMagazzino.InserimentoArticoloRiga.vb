Imports System.Data.SqlClient

Partial Public Class Form_FattCaricoMagazzino
    Inherits Form

    ''' <summary>
    ''' Names of ARTICOLI columns that are spliced into the SELECT lists of both insertion paths and
    ''' then used again as reader keys, so each must name a column that query can return. They
    ''' supply the quantity, net price, gross price and first three discounts that replace the
    ''' computed values when chkInsValoriInCella is ticked.
    ''' </summary>
    Private Col_InsQtà As String
    Private Col_InsPrzImp As String
    Private Col_InsPrzIvato As String
    Private Col_InsSc1 As String
    Private Col_InsSc2 As String
    Private Col_InsSc3 As String
    Private strCodHD As String
    Private Col_seleziona As String
    Private intIDArticolo As Integer
    Private bitMostraGiacenza As Boolean
    Private _campiConversioneScaricoMagazzinoVerificati As Boolean
    Private _Serv_Backup_Active As Boolean
    ''' <summary>
    ''' When True, InserisciArticoloInRiga rewrites row numRIgaDaMdificare instead of appending a
    ''' row. In that mode it also resets the prices to the article's PrezzoFornitore and
    ''' PrezzoFornitoreIvato columns.
    ''' </summary>
    Public bitmodificaInRiga As Boolean
    Public numRIgaDaMdificare As Integer
    ''' <summary>
    ''' When True, the manual prices held in valPrz4decManuale_textBox and valPrzManualeIvato
    ''' replace the prices that ClassUltimoPrezzo found. Edit mode still overwrites them afterwards
    ''' with the stored supplier prices.
    ''' </summary>
    Private insPrzManuale As Boolean
    Private nCol_categoria As Integer
    Private ncol_PrzIvaEscl As Integer
    Private ncol_PrzIvaIncl As Integer
    Private nCol_Sconto4 As Integer
    Private nCol_Sconto5 As Integer
    Private nCol_Anno As Integer
    Private ncol_TipoConto As Integer
    Private nCol_CaricaMagazzino As Integer
    Private nCol_SerialeLotto As Integer
    Private ncol_DataScadLotto As Integer
    Private ncol_Giacenza As Integer
    Private ncol_Taglia As Integer
    Private ncol_Colore As Integer
    Private ncol_IDTaglia As Integer
    Private ncol_IDColore As Integer
    Private nCol_DataProdLotto As Integer
    Private ncol_IDCentroDiCosto As Integer
    Private ncol_CentroDiCosto As Integer

    ''' <summary>
    ''' Looks the article up by ID and resolves its description and format, category, subcategory,
    ''' brand, account, VAT code, warehouse, prices and discounts. It then writes them into a new or
    ''' existing grid row, adds stock on hand and runs CalcoliInDettagli on that row. Every
    ''' exception is caught and shown in a message box, so callers never receive one.
    ''' </summary>
    Public Sub InserisciArticoloInRiga(ByVal QtaInsArticolo As Decimal, ByVal intIDMagazzino As Integer, ByVal intIDArt As Integer, ByVal strSerialeLotto As String, ByVal dataScadLotto As Date?, ByVal intIDTaglia As Integer, ByVal intIDColore As Integer, ByVal strColore As String, _
                                       ByVal strTaglia As String, ByVal ValintIDFornRif As Integer, ByVal ValstrFornRif As String, ByVal dataProdLotto As Date?)
        Try
            Dim percSconto1 As Decimal = 0
            Dim percSconto2 As Decimal = 0
            Dim percSconto3 As Decimal = 0
            Dim percSconto4 As Decimal = 0
            Dim percSconto5 As Decimal = 0
            Dim NumRiga As Integer = 0
            Dim valIDCodIVA As Integer = 0
            Dim valintCodListino As Integer = 0
            Dim valintTipologiaSAP As Integer = 0
            Dim valintIDCategoria As Integer = 0
            Dim valstrNumDoc As String = ""
            Dim valstrCodiceArticolo As String = ""
            Dim valstrDescrizione As String = ""
            Dim valstrUM As String = ""
            Dim valstrCategoria As String = ""
            Dim valstrSottoCategoria As String = ""
            Dim valstrMarca As String = ""
            Dim valintIDFornitore As Integer
            Dim valintContoAcq As Integer
            Dim valintIDMag As Integer
            Dim valintIDCentroDiCosto As Integer
            Dim ValprzUnit As Decimal = 0
            Dim ValprzUnitIvato As Decimal = 0
            Dim valintIDFormato As Integer
            strSerialeLotto = SafeText(strSerialeLotto)
            strColore = SafeText(strColore)
            strTaglia = SafeText(strTaglia)
            ValstrFornRif = SafeText(ValstrFornRif)
            valstrNumDoc = Trim(txtNumDoc.Text) & Trim(cmbNr2.Text)
            ' Converters that turn Nothing or DBNull into 0, 0D or "" so nullable article columns
            ' can be read without checks; objStr also trims the text.
            Dim objInt As Func(Of Object, Integer) = Function(v) If(v Is Nothing OrElse v Is DBNull.Value, 0, Convert.ToInt32(v))
            Dim objDec As Func(Of Object, Decimal) = Function(v) If(v Is Nothing OrElse v Is DBNull.Value, 0D, Convert.ToDecimal(v))
            Dim objStr As Func(Of Object, String) = Function(v) If(v Is Nothing OrElse v Is DBNull.Value, "", Convert.ToString(v).Trim())
            ' An empty supplier box gives ID 0. Non-numeric text makes Convert.ToInt32 throw,
            ' which the outer handler reports in its message box.
            If Len2(txtIDFornitore.Text) = 0 Then
                valintIDFornitore = 0
            Else
                valintIDFornitore = Convert.ToInt32(txtIDFornitore.Text)
            End If
            ' With no cost centre selected the ID stays 0, which later shows the "Centri di Costo
            ' (Apri...)" prompt instead of a description.
            If cmbCentriDiCosto.SelectedValue Is Nothing OrElse cmbCentriDiCosto.SelectedValue Is DBNull.Value Then valintIDCentroDiCosto = 0 Else valintIDCentroDiCosto = Convert.ToInt32(cmbCentriDiCosto.SelectedValue)
            DataDocumento = dteDataRegDoc.Value.Date
            intAnnoDocumento = DataDocumento.Year
            ' The article ID is sent as a parameter. The six configured column names are appended
            ' to the fixed column list, so their values are available later in the same reader.
            Dim strSQL4 As String = "SELECT IDTipologiaArticolo, IDMagazzinoAssociato, CodiceArticolo, SoggDetrFiscale, PercDetrFiscale, Descrizione, UM, IDcategorie, Marca, IDSottocategoria, IDContoAcquisti, IDContoVendita, IDAnagraficaFornitore, Sc1Art, Sc2Art, Sc3Art, PrezzoFornitore, PrezzoFornitoreIvato, " & Col_InsQtà & ", " & Col_InsPrzImp & ", " & Col_InsPrzIvato & ", " & Col_InsSc1 & ", " & Col_InsSc2 & ", " & Col_InsSc3 & " FROM ARTICOLI WHERE IDArticolo = @IDArticolo"
            Using connN = New SqlConnection(DB_connessione.GetConnectionString())
                Using cmdN = New SqlCommand(strSQL4, connN)
                    cmdN.Parameters.Add("@IDArticolo", SqlDbType.Int).Value = intIDArt
                    connN.Open()
                    Using readCatalogo As SqlDataReader = cmdN.ExecuteReader()
                        ' Each row the reader returns fills one grid line. When no article has
                        ' this ID the body never runs and the grid is left unchanged.
                        While (readCatalogo.Read)
                            valintTipologiaSAP = objInt(readCatalogo("IDTipologiaArticolo"))
                            valintIDMag = objInt(readCatalogo("IDMagazzinoAssociato"))
                            valstrCodiceArticolo = objStr(readCatalogo("CodiceArticolo"))
                            valstrDescrizione = objStr(readCatalogo("Descrizione"))
                            ' ClassFormati can rewrite the description and supplies the IDFormato
                            ' that is stored in colIDFormato at the end of the row.
                            Dim _formatoB As New ClassFormati With {.IDArticolo = intIDArt, .Descrizione = valstrDescrizione}
                            _formatoB.SelezionaFormato(Me)
                            valstrDescrizione = _formatoB.Descrizione
                            valintIDFormato = _formatoB.IDFormato
                            valstrUM = objStr(readCatalogo("UM"))
                            valintIDCategoria = objInt(readCatalogo("IDcategorie"))
                            valstrCategoria = SQL_RicavacategoriaXID(valintIDCategoria)
                            ' The subcategory name is fetched on its own connection because connN
                            ' still has readCatalogo open. Any failure of that lookup just leaves
                            ' the subcategory blank instead of aborting the insertion.
                            Dim _sottoCatID As Integer = objInt(readCatalogo("IDSottocategoria"))
                            valstrSottoCategoria = ""
                            If _sottoCatID <> 0 Then
                                Try
                                    Using _cnSC = New SqlConnection(DB_connessione.GetConnectionString())
                                        Using _cmSC = New SqlCommand("SELECT SottoCategoria FROM SOTTOCATEGORIE WHERE IDSottoCategoria = @IDSottoCategoria", _cnSC)
                                            _cmSC.Parameters.Add("@IDSottoCategoria", SqlDbType.Int).Value = _sottoCatID
                                            _cnSC.Open()
                                            Dim _scVal = _cmSC.ExecuteScalar()
                                            If _scVal IsNot Nothing AndAlso _scVal IsNot DBNull.Value Then valstrSottoCategoria = _scVal.ToString().Trim()
                                        End Using
                                    End Using
                                Catch ex As Exception
                                    valstrSottoCategoria = ""
                                End Try
                            End If
                            valstrMarca = objStr(readCatalogo("Marca"))
                            ' An article with no purchase account falls back to IDContoAcq from
                            ' TAB_PARAMETRI.
                            If objInt(readCatalogo("IDContoAcquisti")) = 0 Then
                                valintContoAcq = VariabiliGlobali.cl._sqlScalar_int("SELECT IDContoAcq FROM TAB_PARAMETRI", Nothing)
                            Else
                                valintContoAcq = objInt(readCatalogo("IDContoAcquisti"))
                            End If

                            ' For document type 21 the same variable is overwritten with the sales
                            ' account, with IDContoVend as the fallback. Either way it feeds the
                            ' Tipo di Conto cell and nCol_IDTipoConto.
                            If intTipoDocumento = Enumeratore.DDT_Carico Then
                                If objInt(readCatalogo("IDContoVendita")) = 0 Then
                                    valintContoAcq = VariabiliGlobali.cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)
                                Else
                                    valintContoAcq = objInt(readCatalogo("IDContoVendita"))
                                End If
                            End If

                            objInt.Invoke(readCatalogo("IDAnagraficaFornitore"))
                            ' When SQL_VerifIvaPredefNominativo reports a default VAT code for the
                            ' supplier, that code is used. Otherwise the article's own IDCodiceIva
                            ' is used.
                            Dim bitVerificaIVAPredefNominativo As Boolean = SQL_VerifIvaPredefNominativo(valintIDFornitore)

                            If bitVerificaIVAPredefNominativo = True Then
                                valIDCodIVA = VariabiliGlobali.cl._sqlScalar_int("SELECT IDCodiceIva FROM ANAGRAFICA WHERE IDAnagrafica = '" & valintIDFornitore & "'", Nothing)
                            Else
                                valIDCodIVA = VariabiliGlobali.cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'", Nothing)
                            End If

                            ' ClassUltimoPrezzo gets the document context and the open reader and
                            ' returns prices, five discounts, description and VAT code. The
                            ' supplier ID is passed both as client and as supplier. The price list
                            ' stays 0 because valintCodListino is never reassigned.
                            Dim _uPrz As New ClassUltimoPrezzo
                            _uPrz.IntTipoDocumento = intTipoDocumento
                            _uPrz.IntIDCliente = valintIDFornitore
                            _uPrz.IntIDFornitore = valintIDFornitore
                            _uPrz.IntIDArticolo = intIDArt
                            _uPrz.BitIVAPredefinita = bitVerificaIVAPredefNominativo
                            _uPrz.IntIDCIva = valIDCodIVA
                            _uPrz.IntIDListino = valintCodListino
                            _uPrz.StrDescrizione = valstrDescrizione
                            _uPrz.ValorizzaPrezzi(readCatalogo)
                            ValprzUnit = _uPrz.ValprzUnit
                            ValprzUnitIvato = _uPrz.ValprzUnitIvato
                            percSconto1 = _uPrz.Valsconto1
                            percSconto2 = _uPrz.Valsconto2
                            percSconto3 = _uPrz.Valsconto3
                            percSconto4 = _uPrz.Valsconto4
                            percSconto5 = _uPrz.Valsconto5
                            valstrDescrizione = _uPrz.StrDescrizione
                            ' The VAT code returned by the price lookup replaces the earlier one
                            ' only when the supplier has no default code, so a supplier default
                            ' always wins.
                            If bitVerificaIVAPredefNominativo = False Then valIDCodIVA = _uPrz.IntIDCIva

                            ' Manual prices override the looked-up ones. For example, txtPrezzo
                            ' "12,5" with valPrz4decManuale_textBox 12.5 gives a net price of
                            ' 12.5, while an empty txtPrezzoIvato gives a gross price of 0.
                            If insPrzManuale = True Then
                                If Len2(txtPrezzo.Text) = 0 Then
                                    ValprzUnit = 0
                                ElseIf valPrz4decManuale_textBox = 0 Then
                                    ValprzUnit = 0
                                Else
                                    ValprzUnit = Convert.ToDecimal(valPrz4decManuale_textBox)
                                End If
                                If Len2(txtPrezzoIvato.Text) = 0 Then
                                    ValprzUnitIvato = 0
                                Else
                                    ValprzUnitIvato = Convert.ToDecimal(valPrzManualeIvato)
                                End If
                            End If

                            SQL_RicavaAliqIva(valIDCodIVA)
                            valstrCategoria = SQL_RicavacategoriaXID(valintIDCategoria)

                            ' NumRiga takes RowCount before Rows.Add; both branches of the count
                            ' test give the same value. In edit mode the target row is reused and
                            ' the prices found so far are replaced by the article's stored
                            ' supplier prices.
                            If bitmodificaInRiga = False Then
                                If CollectionArtInDoc.Count = 0 Then
                                    NumRiga = dgDettagli.RowCount
                                Else
                                    NumRiga = dgDettagli.RowCount
                                End If
                                dgDettagli.Rows.Add()
                            Else
                                NumRiga = numRIgaDaMdificare
                                ValprzUnit = objDec(readCatalogo("PrezzoFornitore"))
                                ValprzUnitIvato = objDec(readCatalogo("PrezzoFornitoreIvato"))
                            End If


                            ' The identifying and descriptive cells are written first. Numeric
                            ' values are written after the optional catalogue-column override
                            ' further down.
                            dgDettagli.Item("IDFattura", NumRiga).Value = intIDFattura
                            dgDettagli.Item(nCol_NumDoc, NumRiga).Value = valstrNumDoc
                            dgDettagli.Item(nCol_CodArticolo, NumRiga).Value = valstrCodiceArticolo
                            dgDettagli.Item(nCol_categoria, NumRiga).Value = valstrCategoria
                            dgDettagli.Item("col_SottoCategoria", NumRiga).Value = valstrSottoCategoria
                            dgDettagli.Item("col_Marca", NumRiga).Value = valstrMarca
                            dgDettagli.Item(nCol_Descrizione, NumRiga).Value = valstrDescrizione
                            dgDettagli.Item(nCol_UnitàM, NumRiga).Value = valstrUM
                            ' The disabled edit icon is shown when intIDArt is 0 and the type is
                            ' 99 or 0. Every other combination, including any real article, gets
                            ' the editable icon.
                            If intIDArt = 0 AndAlso valintTipologiaSAP = 5 Then
                                dgDettagli.Item("col_ModArticolo", NumRiga).Value = My.Resources.edita_InRiga
                            ElseIf intIDArt = 0 AndAlso valintTipologiaSAP = 99 Then
                                dgDettagli.Item("col_ModArticolo", NumRiga).Value = My.Resources.edita_InRigaDIsabled
                            ElseIf intIDArt = 0 AndAlso valintTipologiaSAP = 0 Then
                                dgDettagli.Item("col_ModArticolo", NumRiga).Value = My.Resources.edita_InRigaDIsabled
                            Else
                                dgDettagli.Item("col_ModArticolo", NumRiga).Value = My.Resources.edita_InRiga
                            End If

                            ' For any type other than 99, the VAT, cost-centre and account cells
                            ' show a description followed by "(Apri...)", or a prompt when the ID
                            ' is 0. If the VAT code is still 0 it is read once more from the
                            ' article. Type 99 leaves all three cells blank.
                            If valintTipologiaSAP <> 99 Then
                                If valIDCodIVA = 0 Then valIDCodIVA = VariabiliGlobali.cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "' ", Nothing)
                                If valIDCodIVA = 0 Then
                                    dgDettagli.Item(nCol_AliquotaIVA, NumRiga).Value = "Selezionare Aliquota"
                                Else
                                    dgDettagli.Item(nCol_AliquotaIVA, NumRiga).Value = SQL_RicavaDescrIva(valIDCodIVA).ToString & "  (Apri...)"
                                End If
                                If valintIDCentroDiCosto = 0 Then
                                    dgDettagli.Item(ncol_CentroDiCosto, NumRiga).Value = "Centri di Costo  (Apri...)"
                                Else
                                    Dim valstrCentroDiCosto As String = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID ='" & valintIDCentroDiCosto & "'"))
                                    dgDettagli.Item(ncol_CentroDiCosto, NumRiga).Value = valstrCentroDiCosto & "  (Apri...)"

                                End If

                                If valintContoAcq = 0 Then
                                    dgDettagli.Item(ncol_TipoConto, NumRiga).Value = "Tipo di Conto  (Apri...)"
                                Else
                                    Dim valstrTipoConto As String = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto ='" & valintContoAcq & "'"))
                                    dgDettagli.Item(ncol_TipoConto, NumRiga).Value = valstrTipoConto & "  (Apri...)"
                                End If
                            Else
                                dgDettagli.Item(nCol_AliquotaIVA, NumRiga).Value = ""
                                dgDettagli.Item(ncol_CentroDiCosto, NumRiga).Value = ""
                                dgDettagli.Item(ncol_TipoConto, NumRiga).Value = ""
                            End If

                            ' Warehouse precedence: the article's associated warehouse overrides
                            ' the caller's value, then the TAB_PARAMETRI default applies, then 1.
                            ' For example, a caller value of 3 with an article value of 0 stays 3;
                            ' an article value of 7 gives 7; all zeros give 1.
                            If intIDArt <> 0 Then
                                If valintIDMag <> 0 Then
                                    intIDMagazzino = valintIDMag
                                End If
                                If intIDMagazzino = 0 Then
                                    Dim _idMagPredefinito As Integer = VariabiliGlobali.cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
                                    If _idMagPredefinito <> 0 Then
                                        intIDMagazzino = _idMagPredefinito
                                    Else
                                        intIDMagazzino = 1
                                    End If
                                End If
                                Dim valstrMagazzino As String = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino ='" & intIDMagazzino & "'"))
                                dgDettagli.Item(nCol_Magazzino, NumRiga).Value = valstrMagazzino & "  (Apri...)"
                                dgDettagli.Item(nCol_StoricoPrz, NumRiga).Value = "Storico Prezzi"
                            Else
                                dgDettagli.Item(nCol_StoricoPrz, NumRiga).Value = ""
                                dgDettagli.Item(nCol_Magazzino, NumRiga).Value = ""
                            End If

                            ' Hidden ID columns that later calculations and RilevaNumRigaArtIns
                            ' read back. colIDMagazzino receives the warehouse as resolved above,
                            ' not necessarily the caller's value.
                            dgDettagli.Item(ncol_IDCentroDiCosto, NumRiga).Value = valintIDCentroDiCosto
                            dgDettagli.Item("colIDMagazzino", NumRiga).Value = intIDMagazzino
                            dgDettagli.Item(nCol_IDTipoConto, NumRiga).Value = Convert.ToInt32(valintContoAcq)
                            ' The quantity is written here and again below, because the
                            ' catalogue-column option can still replace it.
                            dgDettagli.Item(nCol_Quantità, NumRiga).Value = QtaInsArticolo

                            ' When chkInsValoriInCella is ticked, each non-zero configured column
                            ' replaces its computed value and zeros leave it alone. For example, a
                            ' configured quantity of 6 with a configured price of 0 gives quantity
                            ' 6 and keeps the looked-up price.
                            Dim insValArtoDaAmazinArt As Boolean = _VisStatoCheckBox("chkInsValoriInCella", "selezionaArt")

                            If insValArtoDaAmazinArt = True Then
                                Dim _qtaCatalogo As Decimal = objDec(readCatalogo(Col_InsQtà))
                                Dim _przImpCatalogo As Decimal = objDec(readCatalogo(Col_InsPrzImp))
                                Dim _przIvatoCatalogo As Decimal = objDec(readCatalogo(Col_InsPrzIvato))
                                Dim _sconto1Catalogo As Decimal = objDec(readCatalogo(Col_InsSc1))
                                Dim _sconto2Catalogo As Decimal = objDec(readCatalogo(Col_InsSc2))
                                Dim _sconto3Catalogo As Decimal = objDec(readCatalogo(Col_InsSc3))
                                If _qtaCatalogo <> 0 Then QtaInsArticolo = _qtaCatalogo
                                If _przImpCatalogo <> 0 Then ValprzUnit = _przImpCatalogo
                                If _przIvatoCatalogo <> 0 Then ValprzUnitIvato = _przIvatoCatalogo
                                If _sconto1Catalogo <> 0 Then percSconto1 = _sconto1Catalogo
                                If _sconto2Catalogo <> 0 Then percSconto2 = _sconto2Catalogo
                                If _sconto3Catalogo <> 0 Then percSconto3 = _sconto3Catalogo
                            End If

                            ' colCheckListino is ticked when the price came from manual entry or
                            ' catalogue columns. This applies only to rows with a real article ID.
                            If insPrzManuale = True OrElse insValArtoDaAmazinArt = True Then
                                If intIDArt <> 0 Then dgDettagli.Item("colCheckListino", NumRiga).Value = True
                            End If

                            dgDettagli.Item(nCol_Quantità, NumRiga).Value = QtaInsArticolo
                            ' The same net price fills both the four-decimal unit price and the
                            ' VAT-excluded price column.
                            dgDettagli.Item(nCol_PrzUnit4dec, NumRiga).Value = ValprzUnit
                            dgDettagli.Item(ncol_PrzIvaEscl, NumRiga).Value = ValprzUnit
                            dgDettagli.Item(ncol_PrzIvaIncl, NumRiga).Value = ValprzUnitIvato
                            dgDettagli.Item(nCol_Sconto1, NumRiga).Value = percSconto1
                            dgDettagli.Item(nCol_Sconto2, NumRiga).Value = percSconto2
                            dgDettagli.Item(nCol_Sconto3, NumRiga).Value = percSconto3
                            dgDettagli.Item(nCol_Sconto4, NumRiga).Value = percSconto4
                            dgDettagli.Item(nCol_Sconto5, NumRiga).Value = percSconto5
                            dgDettagli.Item(nCol_IDarticolo, NumRiga).Value = intIDArt
                            dgDettagli.Item(nCol_IDCodIva, NumRiga).Value = valIDCodIVA
                            dgDettagli.Item(nCol_Anno, NumRiga).Value = intAnnoDocumento
                            dgDettagli.Item(nCol_IDCategorie, NumRiga).Value = valintIDCategoria
                            ' The stock-movement flag mirrors opzMovimentaMagazzino at the moment
                            ' of insertion; later changes to the checkbox do not touch existing
                            ' rows.
                            If opzMovimentaMagazzino.Checked Then
                                dgDettagli.Item(nCol_CaricaMagazzino, NumRiga).Value = True
                            Else
                                dgDettagli.Item(nCol_CaricaMagazzino, NumRiga).Value = False
                            End If
                            ' Lot and price cells are formatted for this article type before the
                            ' lot values below are written into them.
                            FormattaCellaLottiEScadenze(NumRiga, valintTipologiaSAP)
                            FormattaCellaPrezziEImporti(NumRiga)

                            dgDettagli.Item(nCol_SerialeLotto, NumRiga).Value = strSerialeLotto
                            ' Only the date part of the lot dates is stored, and a missing date
                            ' leaves the cell empty.
                            If dataScadLotto.HasValue Then
                                dgDettagli.Item(ncol_DataScadLotto, NumRiga).Value = dataScadLotto.Value.Date
                            Else
                                dgDettagli.Item(ncol_DataScadLotto, NumRiga).Value = Nothing
                            End If
                            If dataProdLotto.HasValue Then
                                dgDettagli.Item(nCol_DataProdLotto, NumRiga).Value = dataProdLotto.Value.Date
                            Else
                                dgDettagli.Item(nCol_DataProdLotto, NumRiga).Value = Nothing
                            End If

                            dgDettagli.Item(nCol_IDTipologiaArt, NumRiga).Value = valintTipologiaSAP
                            dgDettagli.Item(ncol_IDTaglia, NumRiga).Value = intIDTaglia
                            dgDettagli.Item(ncol_IDColore, NumRiga).Value = intIDColore
                            dgDettagli.Item(ncol_Colore, NumRiga).Value = strColore
                            dgDettagli.Item(ncol_Taglia, NumRiga).Value = strTaglia

                            ' Stock on hand is computed for this article, the resolved warehouse,
                            ' size, colour and supplier.
                            dgDettagli.Item(ncol_Giacenza, NumRiga).Value = SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDArt, intIDMagazzino, valintTipologiaSAP, strTaglia, strColore, Nothing, Nothing, Nothing, valintIDFornitore, 0)
                            dgDettagli.Item("colIDFormato", NumRiga).Value = valintIDFormato

                            ' CalcoliInDettagli runs after every price, discount and quantity cell
                            ' is set, so the row totals reflect the final values; the row is then
                            ' selected.
                            CalcoliInDettagli(NumRiga)

                            SelezionaRigaInserita(NumRiga)
                            ' The increment matters only for a further reader row in edit mode,
                            ' because append mode recomputes NumRiga from RowCount on each pass.
                            If CollectionArtInDoc.Count > 0 Then NumRiga = NumRiga + 1
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Any failure ends the insertion here. Cells already written stay in the grid.
            MessageBox.Show("Errore durante l'inserimento dell'articolo in riga." & vbCrLf & ex.Message, "Inserimento articolo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Adds qtaDaInserire to an existing row for the same article and warehouse. If no such row
    ''' exists, InserisciArticoloInRiga creates one without lot, size or colour data. When the
    ''' existing row is updated, the catalogue-column option is applied again and the row is
    ''' recalculated.
    ''' </summary>
    Public Sub VerificaArticoloInDatagrid(ByVal intIDArt As Integer, ByVal qtaDaInserire As Single, ByVal intIDMag As Integer)
        Dim insValArtoDaAmazinArt As Boolean = _VisStatoCheckBox("chkInsValoriInCella", "selezionaArt")
        Dim NumRiga As Integer = 0
        Dim IDTipoOrdine As Integer = Convert.ToInt32(SQL_RicavaIDTipologiaArticolo(intIDArt))
        Dim qta As Single
        'recupero il  valore della riga  dove risulta presente l'elemento  che desidero inserire
        NumRiga = RilevaNumRigaArtIns(intIDArt, intIDMag)
        'recupero gli ID presenti  nei dettagli del documento
        Dim intIDinseritoInGriglia As Integer = dgDettagli.Item(nCol_IDarticolo, NumRiga).Value
        ' The current prices and discounts are read from the matched row, so they are kept unless
        ' a non-zero catalogue column replaces them.
        Dim IDMagInseritoInGriglia As Integer = dgDettagli.Item("colIDMagazzino", NumRiga).Value
        Dim intprezzoInserito As Decimal = dgDettagli.Item(nCol_PrzUnit4dec, NumRiga).Value
        Dim intprezzoIvatoInserito As Decimal = dgDettagli.Item(ncol_PrzIvaIncl, NumRiga).Value
        Dim _sc1Inserito As Decimal = dgDettagli.Item(nCol_Sconto1, NumRiga).Value
        Dim _sc2Inserito As Decimal = dgDettagli.Item(nCol_Sconto2, NumRiga).Value
        Dim _sc3Inserito As Decimal = dgDettagli.Item(nCol_Sconto3, NumRiga).Value
        'eseguo i calcoli  in quanto l'articolo è già inserito nel documento
        If intIDArt = intIDinseritoInGriglia And intIDMag = IDMagInseritoInGriglia Then
            ' The quantities are summed as Single; for example, 2 already on the row plus 3 gives
            ' 5.
            qta = dgDettagli.Item(nCol_Quantità, NumRiga).Value
            qta = qta + qtaDaInserire
            dgDettagli.Item(nCol_Quantità, NumRiga).Value = qta
            ' The stock-movement flag is refreshed from the checkbox on every added quantity.
            If opzMovimentaMagazzino.Checked Then
                dgDettagli.Item(nCol_CaricaMagazzino, NumRiga).Value = True
            Else
                dgDettagli.Item(nCol_CaricaMagazzino, NumRiga).Value = False
            End If
            Dim strSQt As String = ""

            ' Only the six configured columns are read again, because the descriptive cells of the
            ' existing row are left as they are.
            strSQt = "SELECT " & Col_InsQtà & ", " & Col_InsPrzImp & ", " & Col_InsPrzIvato & ", " & Col_InsSc1 & ", " & Col_InsSc2 & ", " & Col_InsSc3 & " FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'"

            Dim readerArt As SqlClient.SqlDataReader
            ' CommandBehavior.CloseConnection makes readerArt.Close also close the connection
            ' opened for the command.
            readerArt = VariabiliGlobali.cl._command_for_SqlDataReader(strSQt, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)

            While readerArt.Read()
                ' A non-zero configured quantity replaces the added quantity. For example, a row
                ' of 2 plus 3 with a configured quantity of 6 ends at 8, not 5.
                If insValArtoDaAmazinArt = True Then
                    Dim _qtaCatalogo As Decimal = If(readerArt(Col_InsQtà) Is DBNull.Value, 0D, CDec(readerArt(Col_InsQtà)))
                    If _qtaCatalogo <> 0 Then qta = qta - qtaDaInserire + Convert.ToSingle(_qtaCatalogo)
                    Dim _przImpCatalogo As Decimal = If(readerArt(Col_InsPrzImp) Is DBNull.Value, 0D, CDec(readerArt(Col_InsPrzImp)))
                    If _przImpCatalogo <> 0 Then intprezzoInserito = _przImpCatalogo
                    Dim _przIvatoCatalogo As Decimal = If(readerArt(Col_InsPrzIvato) Is DBNull.Value, 0D, CDec(readerArt(Col_InsPrzIvato)))
                    If _przIvatoCatalogo <> 0 Then intprezzoIvatoInserito = _przIvatoCatalogo
                    Dim _sc1Catalogo As Decimal = If(readerArt(Col_InsSc1) Is DBNull.Value, 0D, CDec(readerArt(Col_InsSc1)))
                    If _sc1Catalogo <> 0 Then _sc1Inserito = _sc1Catalogo
                    Dim _sc2Catalogo As Decimal = If(readerArt(Col_InsSc2) Is DBNull.Value, 0D, CDec(readerArt(Col_InsSc2)))
                    If _sc2Catalogo <> 0 Then _sc2Inserito = _sc2Catalogo
                    Dim _sc3Catalogo As Decimal = If(readerArt(Col_InsSc3) Is DBNull.Value, 0D, CDec(readerArt(Col_InsSc3)))
                    If _sc3Catalogo <> 0 Then _sc3Inserito = _sc3Catalogo
                End If

                ' The cells are rewritten on each read even when the option is off, which just
                ' stores the same values again; the quantity goes back as text.
                dgDettagli.Item(nCol_Quantità, NumRiga).Value = Convert.ToString(qta)
                dgDettagli.Item(nCol_PrzUnit4dec, NumRiga).Value = intprezzoInserito
                dgDettagli.Item(ncol_PrzIvaEscl, NumRiga).Value = intprezzoInserito
                dgDettagli.Item(ncol_PrzIvaIncl, NumRiga).Value = intprezzoIvatoInserito

                dgDettagli.Item(nCol_Sconto1, NumRiga).Value = _sc1Inserito
                dgDettagli.Item(nCol_Sconto2, NumRiga).Value = _sc2Inserito
                dgDettagli.Item(nCol_Sconto3, NumRiga).Value = _sc3Inserito
            End While
            readerArt.Close()
            ' The row is recalculated after the quantity and prices change, then selected.
            CalcoliInDettagli(NumRiga)
            SelezionaRigaInserita(NumRiga)
        Else
            ' No row matches, so a new row is built with the caller's quantity and warehouse and
            ' no lot, size, colour or reference-supplier data.
            InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, Nothing, Nothing, 0, 0, Nothing, Nothing, 0, Nothing, Nothing)

        End If

    End Sub
    ''' <summary>
    ''' Scans every grid row for the article and warehouse pair. It returns the index of the last
    ''' match, or 0 when none matches, so the caller must check the row's IDs again. With no As
    ''' clause the result is typed Object.
    ''' </summary>
    Public Function RilevaNumRigaArtIns(ByVal intArt As Integer, ByVal intIDMag As Integer)
        Dim NumRigaArtIns As Integer = 0
        Dim IDartInseritoInGriglia As Integer = 0
        Dim IDMagInseritoInGriglia As Integer = 0
        Dim i As Integer = 0

        'cerco il numero di riga in cui è inserito l'articolo
        Do Until i = dgDettagli.RowCount
            'recupero gli ID presenti  nei dettagli del documento
            IDartInseritoInGriglia = Convert.ToInt32(dgDettagli.Item(nCol_IDarticolo, i).Value)
            IDMagInseritoInGriglia = Convert.ToInt32(dgDettagli.Item("colIDMagazzino", i).Value)
            'se ID arituicolo selezionato è compreso in griglia passo a vedere se è la riga corretta dell'articolo 
            'da verificare in base al magazzino
            If intArt = IDartInseritoInGriglia And intIDMag = IDMagInseritoInGriglia Then
                NumRigaArtIns = i
            End If
            i = i + 1
        Loop
        Return NumRigaArtIns
    End Function
End Class
