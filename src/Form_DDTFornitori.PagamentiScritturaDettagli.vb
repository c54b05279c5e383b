Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports GalsaNor.SQL_TabProvincie
Imports GalsaNor.VariabiliGlobali
Imports GalsaNor.Mod_TabCategorie
Imports GalsaNor.ModSQL_ARTICOLI
Imports GalsaNor.Mod_TabMagazzino
Imports GalsaNor.ModSQL_TabTipologiaArt
Imports GalsaNor.ModSQL_TabTipoMovimenti
Imports GalsaNor.Mod_TabCodiciIva
Imports GalsaNor.Modulo_AggQtaDisp
Imports GalsaNor.Mod_TabBeniEServizi
Imports GalsaNor.Mod_TabTipoConto


Imports GalsaNor.SQL_TabExtraPagamenti
Imports GalsaNor.SQL_TabMovimentiInMagazzino

Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the lines of a supplier document from the dgDettagli grid and turns them into
    ''' warehouse load movements, then refreshes stock and average cost and, if asked, purchase
    ''' prices. ScriviNeiDettagli walks the grid row by row and writes each detail record through
    ''' SQL_RegistraDettagliDoc. When the backup service is active it also inserts that row's
    ''' movement straight away. Otherwise procedAggMovimenti inserts all movements of the document
    ''' in one INSERT ... SELECT after the loop, reading back the detail rows that were just saved.
    ''' intTipoDocumento switches between type 11 and type 16 behaviour in both methods.
    ''' RicalcolaSaldoPagamenti fills the payment boxes, btnPagamento_Click refreshes the payment
    ''' list after the payment editor closes, and OrdinaCollection sorts a Collection in place.
    ''' </summary>
    Public Sub OrdinaCollection(ByRef COLLDAORDINARE As Collection)
        ' pippo is used from index 1, because ReDim with Count gives Count+1 slots and every loop
        ' starts at 1, so slot 0 stays Nothing.
        Dim pippo() As Object
        Dim app As Object
        'now dimension pippo as object array with
        'coll.Count as upper boundary
        ReDim pippo(COLLDAORDINARE.Count)

        'fill pippo with values from coll
        For i = 1 To COLLDAORDINARE.Count
            ' Collection indexes are 1-based, so i matches pippo's slots directly. An empty
            ' collection gives UBound 0 and every loop below is skipped.
            pippo(i) = COLLDAORDINARE(i)
        Next i

        'do simple bubble sort against pippo
        For i = 1 To UBound(pippo) - 1
            ' Pass i swaps the smallest remaining item into slot i, so after pass i slots 1..i are
            ' final. Example: 3,1,2 becomes 1,3,2 after i=1 and 1,2,3 after i=2.
            For j = i + 1 To UBound(pippo)
                ' The items are Object, so < is late-bound: numbers compare as numbers and strings
                ' as text, under VB's runtime conversion rules.
                If pippo(j) < pippo(i) Then
                    app = pippo(i)
                    pippo(i) = pippo(j)
                    pippo(j) = app
                End If
            Next j
        Next i

        'remove first item and add sorted
        'versions of all items
        For i = 1 To UBound(pippo)
            ' Each pass removes index 1 and appends one sorted item. After Count passes all
            ' original items have been drained and the collection holds only the sorted copies,
            ' added without keys.
            COLLDAORDINARE.Remove(1)
            COLLDAORDINARE.Add(pippo(i))
        Next
    End Sub

    Private Sub btnPagamento_Click(sender As Object, e As EventArgs) Handles btnPagamento.Click
        Try
            ' intElementoSel is the shared slot read after the payment form closes. Clearing it
            ' first means a value of 0 afterwards says nothing was chosen.
            intElementoSel = 0

            ' The current text is captured before PopolaModPagamenti rebuilds the combo, so it can
            ' be put back when no new payment is picked.
            Dim strDescPagamento As String = cmbPagamento.Text
            AperturaForm.visModPagamento(Me)
            PopolaModPagamenti()

            ' When nothing was picked, the previous text is restored, or cleared if it was empty.
            ' Otherwise the combo selects the chosen payment by its ID.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If VerificaLunghezzaNulla.Len2(strDescPagamento) = 0 Then

                    cmbPagamento.Text = Nothing
                Else
                    cmbPagamento.Text = strDescPagamento
                End If

            Else
                cmbPagamento.SelectedValue = intElementoSel
            End If


        Catch ex As Exception
            MessageBox.Show("Errore in btnPagamento_Click:" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub btnRicalcolaScadenza_Click(sender As Object, e As EventArgs) Handles btnRicalcolaScadenza.Click

        Call RicalcolaSaldoPagamenti()

    End Sub

    ''' <summary>
    ''' Fills the three payment boxes from txtTotIvato. The paid amount is always 0 here, so the
    ''' amount due equals the total. Example: a total of 1220 shows total 1.220,00, paid 0,00 and
    ''' due 1.220,00 under an Italian culture. Both the parsing and the N format follow the current
    ''' culture.
    ''' </summary>
    Public Sub RicalcolaSaldoPagamenti()
        Dim decTemRiemasti As Decimal
        Dim decTotScadenza As Decimal
        Dim decTotPagato As Decimal

        decTotScadenza = Convert.ToDecimal(txtTotIvato.Text)
        decTotPagato = 0

        decTemRiemasti = decTotScadenza - decTotPagato

        txtTotImportoPagamento.Text = String.Format("{0:N}", decTotScadenza)
        txtSaldato.Text = String.Format("{0:N}", decTotPagato)
        txtDaSaldare.Text = String.Format("{0:N}", decTemRiemasti)
    End Sub

    ''' <summary>
    ''' Saves every grid row as a detail record of document intIDFatt, creates the warehouse
    ''' movements, can update purchase prices, then refreshes stock and average cost. intIDFatt must
    ''' be the saved header's ID, because both the details and the movements are linked to it.
    ''' </summary>
    Public Sub ScriviNeiDettagli(ByVal intIDFatt As Integer)
        Dim intcheckQTA As Boolean
        Dim intNoInventario As Boolean
        Dim intImportaIVAreverse As Boolean
        Dim sngDaCaricare As Decimal
        Dim sngQtaScaricata As Single
        Dim sngQtaResa As Single
        Dim intrw As Integer
        Dim strCodArt As String
        Dim strDesc As String
        Dim NomeCategoria As String
        Dim strSottoCategoria As String
        Dim strMarca As String
        Dim strUnitaM As String
        Dim sngQta As Single
        Dim decPrezzoUnit_4dec As Decimal
        Dim sngSconto1 As Single
        Dim sngSconto2 As Single
        Dim sngSconto3 As Single
        Dim sngSconto4 As Single
        Dim sngSconto5 As Single
        Dim decImponibile As Decimal
        Dim decImposta As Decimal
        Dim intIDArt As Integer
        Dim intAnnoDocumento As Integer
        Dim intIDCategoria As Integer
        Dim intIDCodiceIva As Integer
        Dim sngIvaProd As Decimal
        Dim intIDMagazzino As Integer
        Dim intIDTipoConto As Integer

        Dim intIDDocumentoAbb As Integer
        Dim intIDTipoDocAbb As Integer

        Dim NumeroDocumento As String
        Dim strNomDocumento As String

        ' Collects the article IDs of loaded rows for the targeted shop refresh after the loop.
        ' The same ID appears more than once when an article is on several rows.
        Dim ArrART_ListinoUpdate As New ArrayList()

        ' The document number is the trimmed number followed by the trimmed suffix from cmbNr2.
        NumeroDocumento = Trim(txtNumDoc.Text) & Trim(cmbNr2.Text)

        ' The date comes from text by implicit conversion under the current culture. Text that
        ' does not parse throws here, before any row is saved.
        Dim datDataDocumento As Date = dteDataRegDoc.Text
        Dim datDataInserimento As String = dteDataDDT.Text

        Dim strNR As String = Trim(txtNumDDT.Text)
        Dim strTipoMagg As String = "CARICO"
        Dim IDFornitore As Integer
        Dim IDTipoContatto As Integer

        ' An empty or "0" supplier gives ID 0 and contact type 0, with no lookup.
        If VerificaLunghezzaNulla.Len2(txtIDFornitore.Text) = 0 Or txtIDFornitore.Text = "0" Then
            IDFornitore = 0
        Else
            IDFornitore = Convert.ToInt32(txtIDFornitore.Text)
        End If
        If IDFornitore = 0 Then
            IDTipoContatto = 0
        Else
            IDTipoContatto = SQL_RicavaTipoContatto(IDFornitore)
        End If

        Dim lngDescRifScadenza As Single = 0
        Dim intTipoPag As Integer = 0

        Dim strDestConv As String
        strDestConv = Trim(txtNomInModifica.Text)

        ' Type 16 is labelled with strNomeDocumento and the registration date. Other types are
        ' labelled with the DDT number, suffix and DDT date. This text becomes the Causale of
        ' every movement.
        If intTipoDocumento = TDocumento.DDT_VENDITA Then
            strNomDocumento = strNomeDocumento & " N° " & Trim(txtNumDoc.Text) & " del " & dteDataRegDoc.Text
        Else
            strNomDocumento = "Reg. D.D.T da Fornitore N° " & Trim(txtNumDDT.Text) & Trim(cmbNr2.Text) & " del " & dteDataDDT.Text
        End If

        Dim intIDUtenteCorrente As Integer = VariabiliGlobali.intIDUtenteConnesso

        Dim IDColore As Integer
        Dim IdTaglia As Integer

        Dim NomeColore As String
        Dim NomeTaglia As String


        Dim SerialeLotto As String
        Dim Scadenza As Date?
        Dim DataProduzioneLotto As Date?
        Dim intDatScadNulla As Date?

        Dim intGestioneDati As Boolean
        Dim intIDCentroDiCosto As Integer
        Dim intSpeditoAlCliente As Boolean

        Dim sngOmaggio As Single
        Dim sngInVisione As Single

        ' Stays 0 for both types 11 and 16. It is passed to the movement insert right after the
        ' quantity to load.
        Dim stubPriceAndQuantityUnchanged As Decimal

        Dim lngImportoTotaleXquantita As Decimal
        Dim sngValContributoRaee As Single

        ' Each cell is read on its own. When Len2 reports an empty or null value, the cell maps to
        ' 0, "" or False, so a blank cell gets a default instead of failing the conversion.
        For intrw = 0 To dgDettagli.RowCount - 1

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_CodArticolo, intrw).Value) = 0 Then
                strCodArt = ""
            Else
                strCodArt = dgDettagli.Item(nCol_CodArticolo, intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_categoria, intrw).Value) = 0 Then
                NomeCategoria = ""
            Else
                NomeCategoria = dgDettagli.Item(nCol_categoria, intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item("col_SottoCategoria", intrw).Value) = 0 Then
                strSottoCategoria = ""
            Else
                strSottoCategoria = dgDettagli.Item("col_SottoCategoria", intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item("col_Marca", intrw).Value) = 0 Then
                strMarca = ""
            Else
                strMarca = dgDettagli.Item("col_Marca", intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_Descrizione, intrw).Value) = 0 Then
                strDesc = ""
            Else
                strDesc = dgDettagli.Item(nCol_Descrizione, intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_UnitàM, intrw).Value) = 0 Then
                strUnitaM = ""
            Else
                strUnitaM = dgDettagli.Item(nCol_UnitàM, intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_Quantità, intrw).Value) = 0 Then
                sngQta = 0
            Else
                sngQta = dgDettagli.Item(nCol_Quantità, intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_PrzUnit4dec, intrw).Value) = 0 Then
                decPrezzoUnit_4dec = 0
            Else
                decPrezzoUnit_4dec = dgDettagli.Item(nCol_PrzUnit4dec, intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_Sconto1, intrw).Value) = 0 Then
                sngSconto1 = 0
            Else
                sngSconto1 = dgDettagli.Item(nCol_Sconto1, intrw).Value

            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_Sconto2, intrw).Value) = 0 Then
                sngSconto2 = 0
            Else
                sngSconto2 = dgDettagli.Item(nCol_Sconto2, intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_Sconto3, intrw).Value) = 0 Then
                sngSconto3 = 0
            Else
                sngSconto3 = dgDettagli.Item(nCol_Sconto3, intrw).Value
            End If
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item("Sconto4", intrw).Value) = 0 Then
                sngSconto4 = 0
            Else
                sngSconto4 = dgDettagli.Item("Sconto4", intrw).Value
            End If
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item("Sconto5", intrw).Value) = 0 Then
                sngSconto5 = 0
            Else
                sngSconto5 = dgDettagli.Item("Sconto5", intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_TotImponibile, intrw).Value) = 0 Then
                decImponibile = 0
            Else
                decImponibile = dgDettagli.Item(nCol_TotImponibile, intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_TotImposta, intrw).Value) = 0 Then
                decImposta = 0
            Else
                decImposta = dgDettagli.Item(nCol_TotImposta, intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_IDarticolo, intrw).Value) = 0 Then
                intIDArt = 0
            Else
                intIDArt = dgDettagli.Item(nCol_IDarticolo, intrw).Value
            End If

            ' The grid's year cell is overwritten with the form's year, so every saved line
            ' carries the document year.
            intAnnoDocumento = Me.intAnnoDocumento
            dgDettagli.Item(nCol_Anno, intrw).Value = Me.intAnnoDocumento

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_IDCategorie, intrw).Value) = 0 Then
                intIDCategoria = 0
            Else
                intIDCategoria = dgDettagli.Item(nCol_IDCategorie, intrw).Value
            End If

            ' The VAT rate is looked up from the VAT code ID, not taken from the grid.
            intIDCodiceIva = dgDettagli.Item(nCol_IDCodIva, intrw).Value
            sngIvaProd = SQL_RicavaAliqIva(intIDCodiceIva)


            If VerificaLunghezzaNulla.Len2(dgDettagli.Item("colIDMagazzino", intrw).Value) = 0 Then
                intIDMagazzino = 0
            Else
                intIDMagazzino = dgDettagli.Item("colIDMagazzino", intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_IDTipoConto, intrw).Value) = 0 Then
                intIDTipoConto = 0
            Else
                intIDTipoConto = dgDettagli.Item(nCol_IDTipoConto, intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_IDDocIncluso, intrw).Value) = 0 Then
                intIDDocumentoAbb = 0
            Else
                intIDDocumentoAbb = dgDettagli.Item(nCol_IDDocIncluso, intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_IDTipoDocIncluso, intrw).Value) = 0 Then
                intIDTipoDocAbb = 0
            Else
                intIDTipoDocAbb = dgDettagli.Item(nCol_IDTipoDocIncluso, intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_CaricaMagazzino, intrw).Value) = 0 Then
                intcheckQTA = False
            Else
                intcheckQTA = dgDettagli.Item(nCol_CaricaMagazzino, intrw).Value
            End If

            ' Only DBNull becomes Nothing here. ToNullableDate turns the lot expiry and production
            ' cells into Date? values.
            If IsDBNull(dgDettagli.Item(nCol_SerialeLotto, intrw).Value) = False Then
                SerialeLotto = dgDettagli.Item(nCol_SerialeLotto, intrw).Value
            Else
                SerialeLotto = Nothing
            End If
            Scadenza = ToNullableDate(dgDettagli.Item(ncol_DataScadLotto, intrw).Value)
            DataProduzioneLotto = ToNullableDate(dgDettagli.Item(nCol_DataProdLotto, intrw).Value)

            ' intDatScadNulla is always passed as Nothing.
            intDatScadNulla = Nothing


            Dim IdTipologiaArticolo As Integer
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_IDTipologiaArt, intrw).Value) = 0 Then
                IdTipologiaArticolo = 0
            Else
                IdTipologiaArticolo = dgDettagli.Item(nCol_IDTipologiaArt, intrw).Value
            End If

            ' The category name is read again from the category ID and replaces the grid text. A
            ' category that cannot be found gives "".
            NomeCategoria = SQL_RicavacategoriaXID(intIDCategoria)
            If NomeCategoria Is Nothing Then
                NomeCategoria = ""
            End If

            If Not IsDBNull(dgDettagli.Item(ncol_Taglia, intrw).Value) Then
                NomeTaglia = dgDettagli.Item(ncol_Taglia, intrw).Value
            Else
                NomeTaglia = ""
            End If

            If Not IsDBNull(dgDettagli.Item(ncol_Colore, intrw).Value) Then
                NomeColore = dgDettagli.Item(ncol_Colore, intrw).Value
            Else
                NomeColore = ""
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(ncol_IDTaglia, intrw).Value) = 0 Then
                IdTaglia = 0
            Else
                IdTaglia = dgDettagli.Item(ncol_IDTaglia, intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(ncol_IDColore, intrw).Value) = 0 Then
                IDColore = 0
            Else
                IDColore = dgDettagli.Item(ncol_IDColore, intrw).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(ncol_IDCentroDiCosto, intrw).Value) = 0 Then
                intIDCentroDiCosto = 0
            Else
                intIDCentroDiCosto = dgDettagli.Item(ncol_IDCentroDiCosto, intrw).Value
            End If

            ' Types 11 and 16 differ only in intSpeditoAlCliente. Both load the full row quantity
            ' and take intGestioneDati from the row's load check.
            If intTipoDocumento = TDocumento.DDT_ACQUISTO Then

                intGestioneDati = intcheckQTA
                intImportaIVAreverse = False

                intSpeditoAlCliente = False

                sngDaCaricare = sngQta

                stubPriceAndQuantityUnchanged = 0


            ElseIf intTipoDocumento = TDocumento.DDT_VENDITA Then

                intGestioneDati = intcheckQTA
                intImportaIVAreverse = False

                intSpeditoAlCliente = True

                sngDaCaricare = sngQta

                stubPriceAndQuantityUnchanged = 0
            End If


            Dim intIDFormato As Integer
            If Not IsDBNull(dgDettagli.Item("colIDFormato", intrw).Value) Then
                intIDFormato = dgDettagli.Item("colIDFormato", intrw).Value
            Else
                intIDFormato = 0
            End If

            Dim IDmaggServizio As Integer = 0
            Dim strTipoManodOpera As String = Nothing
            Dim sngQtaCompl As Integer = 0

            ' With a quantity of 1, this gives the per-unit amount after the five discounts. That
            ' value is used as the movement price and as the new purchase price.
            lngImportoTotaleXquantita = CalcImportXQtaESconti(decPrezzoUnit_4dec, 1, sngSconto1, sngSconto2, sngSconto3, sngSconto4, sngSconto5)

            Dim decAccontoPercIva As Decimal = 0

            ' Writes the detail row. procedAggMovimenti later reads these saved rows back, so this
            ' write has to come before the bulk insert. IDFornitore is passed in two positions.
            SQL_RegistraDettagliDoc(intIDFatt, Me.intTipoDocumento, NumeroDocumento, strCodArt, strDesc, NomeCategoria, strUnitaM, sngIvaProd, sngQta, intTipoPag, decPrezzoUnit_4dec, 0, sngSconto1, sngSconto2, sngSconto3, decImposta, decImponibile, intIDArt, intIDCodiceIva, intAnnoDocumento, intIDCategoria, sngQtaScaricata, lngImportoTotaleXquantita, sngQtaResa, intNoInventario, intIDMagazzino, intIDTipoConto, intIDDocumentoAbb, intIDTipoDocAbb, intImportaIVAreverse, intGestioneDati, SerialeLotto, Scadenza, IdTipologiaArticolo, 0, IdTaglia, IDColore, NomeTaglia, NomeColore, IDFornitore, strDestConv, DataProduzioneLotto, sngOmaggio, sngInVisione, intIDCentroDiCosto, intSpeditoAlCliente, sngValContributoRaee, 0, 0, False, False, decAccontoPercIva, sngSconto4, sngSconto5, IDFornitore, strMarca, strSottoCategoria, IDmaggServizio, strTipoManodOpera, intDatScadNulla, sngQtaCompl, 0, 0, 0, 0, 0, intIDFormato)


            ' With the backup service active, movements are inserted row by row here and the bulk
            ' insert after the loop is skipped. The article's colBACK bit decides whether clUSB or
            ' Modulo_AggQtaDisp does the work.
            If _Serv_Backup_Active = True AndAlso intGestioneDati = True AndAlso intIDArt <> 0 AndAlso IdTipologiaArticolo <> 5 Then
                Dim pippo = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo ='" & intIDArt & "'")
                Dim strDestConvert As String = Trim(txtNomInModifica.Text)
                Dim lngDaRetificare As Integer = 0

                ' The movement's warehouse text comes from the row's nCol_Magazzino cell. The
                ' account type name is looked up from its ID.
                Dim strTipoDocumento As String = dgDettagli.Item(nCol_Magazzino, intrw).Value
                Dim strTipoConto As String = SQL_RicavaTipologiaConto(intIDTipoConto)

                If pippo = True Then

                    clUSB.SQL_InserisciMovimentiInMagazzino(datDataDocumento, intIDCategoria, NomeCategoria, intIDArt, strCodArt, strDesc, IDFornitore, strDestConvert, sngDaCaricare, stubPriceAndQuantityUnchanged, lngImportoTotaleXquantita, strNomDocumento, intAnnoDocumento, lngDescRifScadenza, intTipoPag, intIDFatt, intTipoDocumento, lngDaRetificare, intIDMagazzino, intIDUtenteCorrente, intIDCodiceIva, sngIvaProd, intIDTipoConto, strTipoMagg, SerialeLotto, Scadenza, IdTipologiaArticolo, 0, 0, 0, 0, Nothing, Nothing, 0, strTipoDocumento, IDTipoContatto, strTipoConto, 0, IdTaglia, IDColore, NomeTaglia, NomeColore, IDFornitore, strDestConvert, DataProduzioneLotto, False, "", intIDFormato)


                    'qui la retifica
                    clUSB.SQL_AggiornaGiacenzaPerIDArticolo(intIDArt)


                    ' Stock and average cost for this article are recomputed right after its
                    ' movement, through the same target as the insert.
                    clUSB.SQL_AggiornaCostoMedio(intIDArt)


                Else

                    'Aggiornamento della tabella articoli.

                    Modulo_AggQtaDisp.SQL_InserisciMovimentiInMagazzino(datDataDocumento, intIDCategoria, NomeCategoria, intIDArt, strCodArt, strDesc, IDFornitore, strDestConvert, sngDaCaricare, stubPriceAndQuantityUnchanged, lngImportoTotaleXquantita, strNomDocumento, intAnnoDocumento, lngDescRifScadenza, intTipoPag, intIDFatt, intTipoDocumento, lngDaRetificare, intIDMagazzino, intIDUtenteCorrente, intIDCodiceIva, sngIvaProd, intIDTipoConto, strTipoMagg, SerialeLotto, Scadenza, IdTipologiaArticolo, 0, 0, 0, 0, Nothing, Nothing, 0, strTipoDocumento, IDTipoContatto, strTipoConto, 0, IdTaglia, IDColore, NomeTaglia, NomeColore, IDFornitore, strDestConvert, DataProduzioneLotto, False, "", intIDFormato)

                    ' Same refresh as the clUSB branch, done through the module routines.
                    SQL_AggiornaGiacenzaPerIDArticolo(intIDArt)
                    SQL_AggiornaCostoMedioInTabArticoli(intIDArt)

                End If

            End If

            ' Purchase prices change only with the option checked, and never for type 16.
            If opzAggPrzForn.Checked = True Then
                If intTipoDocumento <> TDocumento.DDT_VENDITA Then
                    Dim strCercaDataUscita As String
                    ' Finds the latest supplier invoice date among documents that loaded this
                    ' article.
                    strCercaDataUscita = "SELECT  MAX(TabDocumenti.DataFattFornitore) AS MAXData " &
                         "FROM TabDocumenti_Dettaglio INNER JOIN TabDocumenti ON TabDocumenti_Dettaglio.IDDocumento = TabDocumenti.IDDocumento " &
                         "WHERE (TabDocumenti_Dettaglio.Carica = 1) AND (IDarticolo = '" & intIDArt & "')"

                    Dim rstDataUScita As String = cl.sqlScalar_str(strCercaDataUscita)

                    Dim pippoe As Integer
                    Dim datMAx As Date


                    ' An empty result means the article was never loaded before, so pippoe is set
                    ' to 1 and the update goes ahead.
                    If rstDataUScita <> "" Then
                        datMAx = FormattaDataISO(rstDataUScita)

                        'casistica che s'è carciato prima di Quest'ultima data
                        pippoe = Date.Compare(FormattaDataISO(dteDataDDT.Text), datMAx)
                    Else
                        pippoe = 1
                    End If

                    ' Date.Compare returns -1 when this DDT is older than the latest load, so an
                    ' older document never overwrites a newer price. Example: a DDT of 10 March
                    ' against a latest load of 15 March gives -1 and is skipped; equal dates give
                    ' 0 and update.
                    If pippoe <> -1 Then
                        'verficare la data_fornitura con quella documento dell'ultimo prezzo

                        'Verificare se non ho messo check sul pezzo senno la istruzione table_record salta
                        If dgDettagli.Item("colCheckListino", intrw).Value = True Then

                            ' Runs the price-change check with the net unit cost, then clears the
                            ' row flag so a second save does not repeat it.
                            Call VerificaModificaPrezzo(intIDArt, lngImportoTotaleXquantita)

                            dgDettagli.Item("colCheckListino", intrw).Value = False
                        End If

                        ' Stores the net unit cost and the discounts as the article's purchase
                        ' data.
                        AggiornaPrzAcquisto(intIDArt, lngImportoTotaleXquantita, strCodArt, strDesc, intIDCategoria, IdTipologiaArticolo, sngSconto1, sngSconto2, sngSconto3, sngSconto4, sngSconto5)


                    End If

                End If
            End If


            ' With shop sync on, the article is marked for resync. Only rows with the load flag
            ' set and a nonzero article ID are queued for the refresh.
            If _ServAttivoPrestaShop = 1 Then

                ' ricimentare in lista di storno 
                ModSQL_ARTICOLI.ReimpStatoSincrPrestaShop(intIDArt)

                If intcheckQTA = True Then

                    If intIDArt <> 0 Then
                        ArrART_ListinoUpdate.Add(intIDArt)
                    End If
                End If

            End If

        Next intrw

        ' The bulk movement insert runs only without the backup service, which has already
        ' inserted each row inside the loop.
        If _Serv_Backup_Active = False Then
            procedAggMovimenti(intIDFatt, strTipoMagg, IDFornitore, strDestConv, strNomDocumento, intIDUtenteCorrente, IDTipoContatto, datDataDocumento)
        End If


        ' With shop sync on, only the queued articles are refreshed, and average cost is refreshed
        ' only when prices were updated. Without shop sync, a full-table recompute runs, but only
        ' when the backup service is off, since the per-row path already refreshed each article.
        If opzAggPrzForn.Checked = True Then
            If _ServAttivoPrestaShop = 1 Then

                SQL_AggiornaCostoMedioArticolo(ArrART_ListinoUpdate, _Serv_Backup_Active)
                SQL_AggiornaGiacenzaArticolo(ArrART_ListinoUpdate, _Serv_Backup_Active)
            Else
                If _Serv_Backup_Active = False Then
                    SQL_AggiornaGiacenzaECostoMedio()
                End If
            End If
        Else
            If _ServAttivoPrestaShop = 1 Then
                SQL_AggiornaGiacenzaArticolo(ArrART_ListinoUpdate, _Serv_Backup_Active)
            Else
                If _Serv_Backup_Active = False Then
                    SQL_AggiornaGiacenzaTotale()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the document's saved detail rows into MovimentazioneArticoli as load movements, in
    ''' one INSERT ... SELECT. Only rows with Carica = 1, a nonzero article ID and
    ''' IDTipologiaArticolo other than 5 are copied. Errors are shown together with the SQL text and
    ''' are not rethrown.
    ''' </summary>
    Public Sub procedAggMovimenti(ByVal intIDDOc As Integer,
                                ByVal strTipoMovimento As String,
                                ByVal intIDAnagrafica As Integer,
                                ByVal strRagSocCL As String,
                                ByVal strDescrizioneDoc As String,
                                ByVal intIDUtenteCorrente As Integer,
                                ByVal intIDTipoContatto As Integer,
                                ByVal dteDataOperazione As Date)

        Dim strSQL As String = "" ' = inizializzo stringa
        Try

            ' Always True, so only rows flagged for loading are copied.
            Dim bitMovimenta As Boolean = True

            'Registra in tabella principale.
            Dim coalesceDataDDTFornitore = ""
            Dim coalesceNumDDTFornitore = ""

            ' Type 16 leaves out the supplier DDT date and number. Both fragments are added or
            ' dropped together, and so are their parameters further down, so the column list and
            ' the SELECT list stay aligned.
            If intTipoDocumento <> TDocumento.DDT_VENDITA Then
                coalesceDataDDTFornitore = "[DataFattFornitore],[NumFattFornitore],"
                coalesceNumDDTFornitore = "@DataDDTFornitore, @NumDDTFornitore,"
            End If
            ' Dates earlier than 1 Jan 1753, the lower bound of SQL Server datetime, are stored as
            ' NULL. A default 0001-01-01 value therefore becomes NULL instead of breaking the
            ' insert.
            Dim coalesceScadenza = "CASE WHEN D.Scadenza IS NULL THEN NULL WHEN D.Scadenza < CONVERT(datetime, '17530101', 112) THEN NULL ELSE D.Scadenza END"
            Dim coalesceDataProduzioneLotto = "CASE WHEN D.DataProduzioneLotto IS NULL THEN NULL WHEN D.DataProduzioneLotto < CONVERT(datetime, '17530101', 112) THEN NULL ELSE D.DataProduzioneLotto END"
            ' Column order must match the SELECT order one to one. Caricato gets the quantity and
            ' Scaricato gets 0. PrzUnitarioIvato is price plus price times rate over 100: 10.00 at
            ' 22 gives 12.20. ImportoTotIvato is taxable amount plus tax. The warehouse and
            ' account type names come from subqueries and are NULL when no match exists.
            strSQL =
            "INSERT INTO MovimentazioneArticoli (" _
            & "[DataOperazione]," _
            & "[IDcategorie]," _
            & "[categoria]," _
            & "[IDArticolo]," _
            & "[CodiceArticolo]," _
            & "[Descrizione]," _
            & "[IDAnagrafica]," _
            & "[RagSociale_DescNominativo]," _
            & "[Caricato]," _
            & "[Scaricato]," _
            & "[PrezzoUnitario]," _
            & "[IDRegistro]," _
            & "[Causale]," _
            & "[AnnoDocumento]," _
            & "[percRicarico]," _
            & "[IDListino]," _
            & "[IDDocumento]," _
            & "[IDTipoDoc]," _
            & "[IDMagazzino]," _
            & "[IDArtAssemblato]," _
            & "[IDUtente]," _
            & "[IDAliqIva]," _
            & "[AliqIva]," _
            & "[IDAzienda]," _
            & "[TipoContatto]," _
            & "[QtaInArrivo]," _
            & "[PrzUnitarioIvato]," _
            & "[ImportoTotale]," _
            & "[ImportoTotIvato]," _
            & "[EcoContributo]," _
            & "[Sconto1]," _
            & "[Sconto2]," _
            & "[Sconto3]," _
            & "[Sconto4]," _
            & "[Sconto5]," _
            & "[IDDettDoc]," _
            & "[Magazzino]," _
            & "[IDTipoConto]," _
            & "[TipologiaConto]," _
            & "[TipoMovimento]," _
            & "[SerialeLotto]," _
            & "[Scadenza]," _
            & "[IDTipologiaArticolo]," _
            & coalesceDataDDTFornitore _
            & "[IDTaglia]," _
            & "[Taglia]," _
            & "[IDColore]," _
            & "[Colore]," _
            & "[IdFornitoreRiferimento]," _
            & "[NomeFornitoreRiferimento]," _
            & "[DataProduzioneLotto]," _
            & "[Reso]," _
            & "[InVisione]," _
            & "[OperazioneArtInVisione]," _
            & "[TotImponibileRicavo]," _
            & "[IDFormato])" _
            & " SELECT @DataOperazione," _
            & " D.IDcategorie," _
            & " D.categoria," _
            & " D.IDArticolo," _
            & " D.CodiceArticolo," _
            & " D.Descrizione," _
            & " @IDAnagrafica," _
            & " @RagSocCL," _
            & " D.Quantità," _
            & " 0," _
            & " D.PrezzoAcquisto," _
            & " 0," _
            & " @Causale," _
            & " D.AnnoDocumento," _
            & " D.percRicarico," _
            & " D.Listino," _
            & " D.IDDocumento," _
            & " D.IDTipoDocumento," _
            & " D.IDMagazzino," _
            & " 0," _
            & " @IDUtente," _
            & " D.IDCodiceIva," _
            & " D.AliquotaIVA," _
            & " @IDAzienda," _
            & " @TipoContatto," _
            & " 0," _
            & " D.PrezzoAcquisto + ((D.PrezzoAcquisto * D.AliquotaIva) / 100)," _
            & " D.TotaleImponibile," _
            & " D.TotaleImponibile + D.TotaleImposta," _
            & " D.EcoContributo," _
            & " D.Sconto1," _
            & " D.Sconto2," _
            & " D.Sconto3," _
            & " D.Sconto4," _
            & " D.Sconto5," _
            & " D.IDRiga," _
            & " (SELECT M.Magazzino FROM TabMagazzini M WHERE M.IDMagazzino = D.IDMagazzino)," _
            & " D.IDTipoConto," _
            & " (SELECT TC.Tipologia FROM Tab_TipoConto TC WHERE TC.IDTipoConto = D.IDTipoConto)," _
            & " @TipoMovimento," _
            & " D.SerialeLotto," _
            & " " & coalesceScadenza & "," _
            & " D.IDTipologiaArticolo, " _
            & coalesceNumDDTFornitore _
            & "D.IDTaglia," _
            & " D.Taglia," _
            & " D.IDColore," _
            & " D.Colore," _
            & " D.IdFornitoreRiferimento," _
            & " D.NomeFornitoreRiferimento," _
            & " " & coalesceDataProduzioneLotto & "," _
            & " D.Reso," _
            & " D.InVisione," _
            & " D.OperazioneArtInVisione," _
            & " D.TotImponibileRicavo," _
            & " D.IDFormato" _
            & " FROM TabDocumenti_Dettaglio D" _
            & " WHERE D.IDDocumento = @IDDocumento" _
            & " AND D.Carica = @Movimenta" _
            & " AND D.IDArticolo <> 0" _
            & " AND D.IDTipologiaArticolo <> 5"

            Using dbsMov As New SqlConnection(DB_connessione.GetConnectionString())
                Using dbcMov As New SqlCommand(strSQL, dbsMov)
                    ' .Date drops the time part, so every movement carries midnight of the
                    ' operation day.
                    dbcMov.Parameters.Add("@DataOperazione", SqlDbType.DateTime).Value = dteDataOperazione.Date
                    dbcMov.Parameters.Add("@IDAnagrafica", SqlDbType.Int).Value = intIDAnagrafica
                    ' Nothing becomes "" here, so the parameter always carries a string value.
                    dbcMov.Parameters.Add("@RagSocCL", SqlDbType.NVarChar).Value = If(strRagSocCL Is Nothing, "", strRagSocCL)
                    dbcMov.Parameters.Add("@Causale", SqlDbType.NVarChar).Value = If(strDescrizioneDoc Is Nothing, "", strDescrizioneDoc)
                    dbcMov.Parameters.Add("@IDUtente", SqlDbType.Int).Value = intIDUtenteCorrente
                    dbcMov.Parameters.Add("@IDAzienda", SqlDbType.Int).Value = intIDAziendaCorrente
                    dbcMov.Parameters.Add("@TipoContatto", SqlDbType.Int).Value = intIDTipoContatto
                    dbcMov.Parameters.Add("@TipoMovimento", SqlDbType.NVarChar).Value = strTipoMovimento
                    dbcMov.Parameters.Add("@IDDocumento", SqlDbType.Int).Value = intIDDOc
                    dbcMov.Parameters.Add("@Movimenta", SqlDbType.Bit).Value = bitMovimenta
                    If intTipoDocumento <> TDocumento.DDT_VENDITA Then
                        ' These two parameters exist only when the matching columns were added to
                        ' the SQL above.
                        dbcMov.Parameters.Add("@DataDDTFornitore", SqlDbType.DateTime).Value = dteDataDDT.Value.Date
                        dbcMov.Parameters.Add("@NumDDTFornitore", SqlDbType.NVarChar).Value = Trim(txtNumDDT.Text)
                    End If

                    ' The connection opens just before the single execute, and the Using blocks
                    ' close it even when the insert throws.
                    dbsMov.Open()
                    dbcMov.ExecuteNonQuery()
                End Using
            End Using

        Catch ex As Exception
            ' The error is shown but not rethrown, so ScriviNeiDettagli goes on to refresh stock
            ' even if no movements were written.
            MessageBox.Show("Errore in procedAggMovimenti:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & "SQL:" & vbCrLf & strSQL)
        End Try
    End Sub

End Class
