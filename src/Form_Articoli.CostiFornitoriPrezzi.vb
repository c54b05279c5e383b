Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Data.SqlTypes
Imports ClosedXML
Imports System.Web


Partial Public Class Form_Articoli
    Inherits Form

    ''' <summary>
    ''' Each GotFocus/LostFocus pair in this form calls YellowColor when the control gains focus and
    ''' WhiteColor when it loses it, so the control being edited stands out; the same pattern
    ''' repeats for the supplier combo, the price boxes and the eco-contribution box.
    ''' </summary>
    Private Sub btnFornitori_GotFocus(sender As Object, e As EventArgs) Handles btnFornitori.GotFocus
        YellowColor(btnFornitori)
    End Sub
    Private Sub btnFornitori_LostFocus(sender As Object, e As EventArgs) Handles btnFornitori.LostFocus
        WhiteColor(btnFornitori)
    End Sub

    Private Sub cmbFornitore_GotFocus(sender As Object, e As EventArgs) Handles cmbFornitore.GotFocus
        YellowColor(cmbFornitore)
    End Sub
    Private Sub cmbFornitore_LostFocus(sender As Object, e As EventArgs) Handles cmbFornitore.LostFocus
        WhiteColor(cmbFornitore)
    End Sub
    Private Sub cmbFornitore_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFornitore.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Both this handler and the TextChanged one below do nothing while AttivaFiltroInCmb is 0;
    ''' otherwise they refilter dgCostiFornitori, so picking an item and typing in the combo give
    ''' the same result. Any exception is caught and discarded, so a failed filter leaves the grid
    ''' as it was.
    ''' </summary>
    Private Sub cmbFornitore_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbFornitore.SelectionChangeCommitted
        Try
            If AttivaFiltroInCmb = 0 Then Exit Sub
            FiltraIn_dgCostiFornitori()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbFornitore_TextChanged(sender As Object, e As EventArgs) Handles cmbFornitore.TextChanged
        Try
            If AttivaFiltroInCmb = 0 Then Exit Sub
            FiltraIn_dgCostiFornitori()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The date-range options refilter the supplier cost grid straight away, with no
    ''' AttivaFiltroInCmb check, so a click always runs FiltraIn_dgCostiFornitori.
    ''' </summary>
    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click
        FiltraIn_dgCostiFornitori()
    End Sub
    Private Sub opzMeseCorrente_Click(sender As Object, e As EventArgs) Handles opzMeseCorrente.Click
        FiltraIn_dgCostiFornitori()
    End Sub


    ''' <summary>
    ''' Shows the barcode variants of one article whose Tipologia is 'StockArticoli', loading them
    ''' from BARCODE_VARIANTI through cl._DataSet.
    ''' </summary>
    Public Sub FiltraBarcodeAssociatiPerArticolo(intIDArt As Int32)

        '-----QUERY DATI DELLE VARIANTI ABBINATI ALL=IDARTICOLO
        Dim Str_sql As String = "SELECT * FROM BARCODE_VARIANTI WHERE IDArticolo = " & intIDArt & " AND Tipologia ='StockArticoli' "
        ' intIDArt is an Int32, so the text joined into the WHERE clause can only be a number.
        Dim DSBarcode As DataSet = cl._DataSet(Str_sql, "BARCODE_VARIANTI")
        ' With AutoGenerateColumns off, only the columns already defined on dgBarcodeAssociati are
        ' shown, bound by their property names; other fields in the table stay hidden.
        dgBarcodeAssociati.AutoGenerateColumns = False
        dgBarcodeAssociati.DataSource = DSBarcode
        ' DataMember has to match the table name given to _DataSet above, or the grid finds no
        ' table to bind to.
        dgBarcodeAssociati.DataMember = "BARCODE_VARIANTI"

    End Sub

    ''' <summary>
    ''' Fills the last, highest and lowest purchase-cost labels and their supplier labels for one
    ''' article, then always draws the cost trend through VisualizzaAndamentoCostoArt, whichever
    ''' branch runs. The movement count comes first, so articles with no 'Costo' movements are set
    ''' to zero without running the three cost queries.
    ''' </summary>
    Public Sub InfoCostiArticoloMaxEMIn(int_IDArticolo As Integer)
        'VERIFICO INSIEME AI CARICHI DI MAGAZZINO CLASSIFICATI IN COSTI LA LORO ESISTENTA,
        'O MENO, IN MOVIMENTAZIONE
        If ModSQL_MOvimentazione.SQL_ContaRecord_MovimentazioneArticoli(" AND IDArticolo = " & int_IDArticolo & _
                                                                        " AND TipologiaConto = 'Costo'") = 0 Then
            ' With no cost movements, every price label shows 0 at the configured price decimals
            ' and every supplier label is cleared.
            lblCostoUltimo.Text = FormatNumber(0, SQL_intNumDecPrz)
            lblInfoUPrezzo.Text = FormatNumber(0, SQL_intNumDecPrz)
            lblInfoUPrezzoF.Text = Nothing
            lblInfoPrezzoPiùBasso.Text = FormatNumber(0, SQL_intNumDecPrz)
            lblInfoPrezzoPiùBassoF.Text = Nothing
            lblInfoPrezzoPiùAlto.Text = FormatNumber(0, SQL_intNumDecPrz)
            lblInfoPrezzoPiùAltoF.Text = Nothing
        Else
            'PRWEZZO ULTIMO
            Dim strWHere As String = " AND IDArticolo = " & int_IDArticolo & _
                                     " AND IDAnagrafica <> 0 And TipologiaConto = 'Costo'"

            'PRWEZZO ULTIMO
            Dim strSTR_OrderBy As String = " ORDER BY DataOperazione DESC, IDMovArticoli DESC "
            ' Only movements with a supplier (IDAnagrafica not 0) count here, newest first by date
            ' and then by movement id.
            Dim ds_Costi As DataSet = _
                ModSQL_MOvimentazione.SQL_DS_CostiFornitore(strWHere, strSTR_OrderBy)

            ' Each row overwrites the same two labels, so they end up showing the final row of the
            ' result set. An empty result leaves them as they were before the call.
            For nR As Integer = 0 To ds_Costi.Tables(0).Rows.Count - 1
                If ds_Costi.Tables(0).Rows(nR)("PrezzoUnitario") Is DBNull.Value Then
                    ' A null PrezzoUnitario is shown as 0, and a null supplier name as an empty
                    ' label, so one bad row never stops the loop.
                    lblInfoUPrezzo.Text = FormatNumber(0, SQL_intNumDecPrz)
                Else

                    lblInfoUPrezzo.Text = FormatNumber(ds_Costi.Tables(0).Rows(nR)("PrezzoUnitario"), SQL_intNumDecPrz)

                End If

                If ds_Costi.Tables(0).Rows(nR)("RagSociale_DescNominativo") Is DBNull.Value Then
                    lblInfoUPrezzoF.Text = ""
                Else
                    lblInfoUPrezzoF.Text = ds_Costi.Tables(0).Rows(nR)("RagSociale_DescNominativo")
                End If
            Next
            ' Prende il record in lista per prezzo unitario alto
            strSTR_OrderBy = " ORDER BY MAX(PrezzoUnitario) DESC"
            ' Same filter as above, passed with the aggregate ordering on PrezzoUnitario. As in
            ' the first loop, the labels keep the values of the final row read.
            Dim ds_CostiAlto As DataSet = _
                ModSQL_MOvimentazione.SQL_DS_CostiFornitore(" AND IDArticolo = " & int_IDArticolo & _
                                                            " AND IDAnagrafica <> 0 And TipologiaConto = 'Costo'",
                                                            strSTR_OrderBy)
            For nR As Integer = 0 To ds_CostiAlto.Tables(0).Rows.Count - 1
                If ds_CostiAlto.Tables(0).Rows(nR)("PrezzoUnitario") Is DBNull.Value Then
                    lblInfoPrezzoPiùAlto.Text = FormatNumber(0, SQL_intNumDecPrz)
                Else
                    lblInfoPrezzoPiùAlto.Text = FormatNumber(ds_CostiAlto.Tables(0).Rows(nR)("PrezzoUnitario"),
                                                              SQL_intNumDecPrz)
                End If

                If ds_CostiAlto.Tables(0).Rows(nR)("RagSociale_DescNominativo") Is DBNull.Value Then
                    lblInfoPrezzoPiùAltoF.Text = ""
                Else
                    lblInfoPrezzoPiùAltoF.Text = ds_CostiAlto.Tables(0).Rows(nR)("RagSociale_DescNominativo")
                End If
            Next

            ' Prende il record in lista per prezzo unitario basso
            strSTR_OrderBy = " ORDER BY MIN(PrezzoUnitario) "

            ' Third query for the lowest price. Its WHERE text is the same as the two above, and
            ' only the ORDER BY differs.
            Dim ds_CostiBasso As DataSet = ModSQL_MOvimentazione.SQL_DS_CostiFornitore(" AND IDArticolo = " & int_IDArticolo _
                                                                           & " AND IDAnagrafica <> 0 And TipologiaConto = 'Costo'", strSTR_OrderBy)
            For nR As Integer = 0 To ds_CostiBasso.Tables(0).Rows.Count - 1

                If ds_CostiBasso.Tables(0).Rows(nR)("PrezzoUnitario") Is DBNull.Value Then
                    lblInfoPrezzoPiùBasso.Text = FormatNumber(0, SQL_intNumDecPrz)
                Else
                    lblInfoPrezzoPiùBasso.Text = FormatNumber(ds_CostiBasso.Tables(0).Rows(nR)("PrezzoUnitario"),
                                                              SQL_intNumDecPrz)
                End If

                If ds_CostiBasso.Tables(0).Rows(nR)("RagSociale_DescNominativo") Is DBNull.Value Then
                    lblInfoPrezzoPiùBassoF.Text = ""
                Else
                    lblInfoPrezzoPiùBassoF.Text = ds_CostiBasso.Tables(0).Rows(nR)("RagSociale_DescNominativo")
                End If
            Next
        End If

        ' Runs in both branches, so the trend view is refreshed even when the article has no cost
        ' movements.
        VisualizzaAndamentoCostoArt(int_IDArticolo)

    End Sub
    ''' <summary>
    ''' Lets through only the digits 0–9 (ASCII 48–57) and a few control keys below 48: backspace
    ''' (8), comma (44), period (46), Ctrl+C (3), Ctrl+V (22) and Ctrl+X (24). A rejected key
    ''' becomes character 0.
    ''' </summary>
    Private Sub txtPrezzoAcquisto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrezzoAcquisto.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And KeyAscii <> 44 _
                And KeyAscii <> 46 And KeyAscii <> 3 And KeyAscii <> 22 Then
            KeyAscii = 0
        Else
            ' This branch also sees the allowed control keys. They are all below 48, so only
            ' characters above '9' are rejected here.
            If KeyAscii > 57 Then
                KeyAscii = 0
            End If
        End If

        ' A period is turned into a comma, so either key types the decimal separator. A second
        ' comma is refused once the text already holds one; for example, typing '.' into "12,5" is
        ' dropped.
        If e.KeyChar = "." Then KeyAscii = 44
        If KeyAscii = 44 And txtPrezzoAcquisto.Text.IndexOf(",") >= 0 Then KeyAscii = 0
        ' Lettura elementi da appunti:  Rertituisce solo numeri
        If KeyAscii = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                KeyAscii = 0
            End If
        End If
        e.KeyChar = Chr(KeyAscii)
        ' The 4-decimal purchase price box is cleared on every key press, even a rejected one, so
        ' it never shows a value that no longer matches this field.
        txtPrzAcq4Dec.Text = Nothing
    End Sub
    Private Sub txtPrezzoAcquisto_GotFocus(sender As Object, e As EventArgs) Handles txtPrezzoAcquisto.GotFocus
        YellowColor(txtPrezzoAcquisto)
    End Sub
    Private Sub txtPrezzoAcquisto_LostFocus(sender As Object, e As EventArgs) Handles txtPrezzoAcquisto.LostFocus
        WhiteColor(txtPrezzoAcquisto)
    End Sub

    ''' <summary>
    ''' Same key filter as the net purchase price box: digits, one comma (a period is converted to a
    ''' comma), copy/cut/paste and backspace. It differs only in not clearing txtPrzAcq4Dec.
    ''' </summary>
    Private Sub txtPrzAcquistoIvato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrzAcquistoIvato.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And KeyAscii <> 44 _
            And KeyAscii <> 46 And KeyAscii <> 3 And KeyAscii <> 22 Then
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then
                KeyAscii = 0
            End If
        End If


        If e.KeyChar = "." Then KeyAscii = 44
        If KeyAscii = 44 And txtPrzAcquistoIvato.Text.IndexOf(",") >= 0 Then KeyAscii = 0
        ' Lettura elementi da appunti:  Rertituisce solo numeri
        If KeyAscii = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                KeyAscii = 0
            End If
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub
    Private Sub txtPrzAcquistoIvato_GotFocus(sender As Object, e As EventArgs) Handles txtPrzAcquistoIvato.GotFocus
        YellowColor(txtPrzAcquistoIvato)
    End Sub
    Private Sub txtPrzAcquistoIvato_LostFocus(sender As Object, e As EventArgs) Handles txtPrzAcquistoIvato.LostFocus
        WhiteColor(txtPrzAcquistoIvato)
    End Sub

    ''' <summary>
    ''' Unlike the two filters above, Ctrl+C, Ctrl+V and Ctrl+X (3, 22, 24) are not in the allowed
    ''' list, so they are rejected here. Period and comma are checked as characters rather than
    ''' codes.
    ''' </summary>
    Private Sub txtEcoContributo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEcoContributo.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then
                KeyAscii = 0
            End If
        End If
        If e.KeyChar = "." Then KeyAscii = 44
        ' A comma cannot be the first character. Example: in an empty box, '.' becomes 44 and is
        ' then dropped.
        If txtEcoContributo.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0
        ' IndexOf greater than 0 finds a comma anywhere after the first position; because of the
        ' rule above, that covers every comma typed into this box.
        If KeyAscii = 44 And txtEcoContributo.Text.IndexOf(",") > 0 Then KeyAscii = 0

        e.KeyChar = Chr(KeyAscii)
    End Sub
    Private Sub txtEcoContributo_GotFocus(sender As Object, e As EventArgs) Handles txtEcoContributo.GotFocus
        YellowColor(txtEcoContributo)
    End Sub

    Private Sub txtEcoContributo_LostFocus(sender As Object, e As EventArgs) Handles txtEcoContributo.LostFocus
        WhiteColor(txtEcoContributo)
    End Sub

    ''' <summary>
    ''' Recomputes the VAT-inclusive purchase price from the net price whenever the VAT code
    ''' changes, then pushes the rate to the price lists with AggiornaAliquotaInListini. This
    ''' handler and the TextChanged one below are skipped entirely while AttivaFiltroInCmb is 0.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCodiceIVA.SelectedIndexChanged
        Try

            Dim intIDCodiceIva As Integer
            If AttivaFiltroInCmb = 0 Then Exit Sub
            ' An empty combo text gives code 0 and skips SQL_RicavaAliqIva, so CalcoloIVA gets 0
            ' as the VAT code.
            If Len2(cmbCodiceIVA.Text) = 0 Then
                intIDCodiceIva = 0
            Else
                intIDCodiceIva = ValoreSelezionatoComboInteger(cmbCodiceIVA, 0)
                SQL_RicavaAliqIva(intIDCodiceIva)
            End If
            ' The net price text goes through DbDecimal and is then narrowed to Single before the
            ' VAT calculation; the result is formatted with the price decimal setting.
            Dim sngPrezzoAcquisto As Single = CSng(DbDecimal(txtPrezzoAcquisto.Text))
            txtPrzAcquistoIvato.Text = FormatNumber(CalcoloIVA _
                                     (sngPrezzoAcquisto, intIDCodiceIva), SQL_intNumDecPrz)

            AggiornaAliquotaInListini()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same calculation as SelectedIndexChanged, but it does not call AggiornaAliquotaInListini, so
    ''' typing in the combo updates only the VAT-inclusive box. Errors are discarded in both
    ''' handlers.
    ''' </summary>
    Private Sub cmbCodiceIVA_TextChanged(sender As Object, e As EventArgs) Handles cmbCodiceIVA.TextChanged
        Try
            Dim intIDCodiceIva As Integer
            If AttivaFiltroInCmb = 0 Then Exit Sub
            If Len2(cmbCodiceIVA.Text) = 0 Then
                intIDCodiceIva = 0
            Else
                intIDCodiceIva = ValoreSelezionatoComboInteger(cmbCodiceIVA, 0)
                SQL_RicavaAliqIva(intIDCodiceIva)
            End If
            Dim sngPrezzoAcquisto As Single = CSng(DbDecimal(txtPrezzoAcquisto.Text))
            txtPrzAcquistoIvato.Text = FormatNumber(CalcoloIVA _
                                     (sngPrezzoAcquisto, intIDCodiceIva), SQL_intNumDecPrz)
        Catch ex As Exception
        End Try
    End Sub

    '-----------------------------------------------------------------------
    ' MODIFICA I CODICI IVA
    '-----------------------------------------------------------------------
    Private Sub btnDescIVA_Click(sender As Object, e As EventArgs) Handles btnDescIVA.Click
        Try
            ' intElementoSel is cleared first so a value left over from an earlier call cannot be
            ' read as a fresh choice made in the VAT code window.
            intElementoSel = 0
            Dim strCodiceIva As String = cmbCodiceIVA.Text
            visCodiciIva(Me)
            ' Repopulating the combo can drop its text and selection, which is why the previous
            ' text was saved before opening the window.
            PopolaCmbIva()
            If intElementoSel = 0 Or intElementoSel = 0 Then

                ' If nothing new was chosen in the window, the earlier text is put back, and an
                ' empty text stays empty.
                If Len2(strCodiceIva) = 0 Then
                    cmbCodiceIVA.Text = Nothing
                Else
                    cmbCodiceIVA.Text = strCodiceIva
                End If
            Else

                ' A chosen code is selected by its value, which re-raises the VAT combo events and
                ' so recomputes the VAT-inclusive price when the gate is open.
                cmbCodiceIVA.SelectedValue = (intElementoSel)

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sets up balloon-style info tooltips titled "Help" for the article list button and the search
    ''' box; the search tip tells the user to press Enter or click Conferma.
    ''' </summary>
    Private Sub init_tooltip()

        ToolTip1.IsBalloon = True
        ToolTip1.ToolTipIcon = ToolTipIcon.Info
        ToolTip1.ToolTipTitle = "Help"
        ToolTip1.SetToolTip(btnSelArticoli, "Visualizza l'Elenco degli Articoli registrati in Anagrafica")
        ToolTip1.SetToolTip(txtRicerca, "Dopo aver inserito il testo da cercare premere INVIO o fare " _
                            & "clic su Conferma")

        ToolTip1.Active = True

    End Sub
    Private Sub LinkAnnulla_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        cmbMagazzino.Text = Nothing

    End Sub
    ''' <summary>
    ''' This handler and the three option handlers below do nothing while the article id box is
    ''' empty; otherwise they reload the sales/purchase report for the article held in
    ''' intIDArticolo.
    ''' </summary>
    Private Sub chkMostraIvatiSkVenditeEAcq_Click(sender As Object, e As EventArgs) Handles chkMostraIvatiSkVenditeEAcq.Click
        If Len2(txtIDArticolo.Text) = 0 Then Exit Sub
        FiltraRapportoVenditeAcqXIDArt(intIDArticolo)

    End Sub
    ''' <summary>
    ''' Totals bought and sold quantities and amounts from the movement rows by pairing
    ''' TipologiaConto with TipoMovimento; rows with any other pair are ignored. Example: a
    ''' Costo/CARICO row with Caricato 10 and ImportoTotale 50, plus a Ricavo/SCARICO row with
    ''' Scaricato 4 and ImportoTotale 30, give 10 bought, 4 sold, 50 purchase amount and 30 sales
    ''' amount.
    ''' </summary>
    Public Sub SommaTotali_VenditaEAcquisti(ByVal DSFiltraMovimenti As DataSet)

        Dim decTotAcquistato As Decimal
        Dim decTotvenduto As Decimal
        Dim decTotImpVend As Decimal         ' Importo venduto
        Dim decTotImportoAcq As Decimal      ' Importo acquistato
        Dim decTotImpVendIvato As Decimal
        Dim decTotImportoAcqIvato As Decimal

        Dim strDescConto As String
        Dim strTipoMovimento As String

        ' Both the net and the VAT-inclusive sums are always built; the checkbox only decides at
        ' the end which pair is shown.
        For nR As Integer = 0 To DSFiltraMovimenti.Tables(0).Rows.Count - 1

            strDescConto = DSFiltraMovimenti.Tables(0).Rows(nR)("TipologiaConto").ToString
            strTipoMovimento = DSFiltraMovimenti.Tables(0).Rows(nR)("TipoMovimento").ToString
            'Acquisti
            If strDescConto = "Costo" And strTipoMovimento = "CARICO" Then

                decTotAcquistato += DSFiltraMovimenti.Tables(0).Rows(nR)("Caricato")
                decTotImportoAcq += DSFiltraMovimenti.Tables(0).Rows(nR)("ImportoTotale")
                decTotImportoAcqIvato += DSFiltraMovimenti.Tables(0).Rows(nR)("ImportoTotIvato")

            ElseIf strDescConto = "Ricavo" And strTipoMovimento = "SCARICO" Then

                decTotvenduto += DSFiltraMovimenti.Tables(0).Rows(nR)("Scaricato")
                decTotImpVend += DSFiltraMovimenti.Tables(0).Rows(nR)("ImportoTotale")
                decTotImpVendIvato += DSFiltraMovimenti.Tables(0).Rows(nR)("ImportoTotIvato")

            ElseIf strDescConto = "Costo" And strTipoMovimento = "SCARICO" Then

                decTotvenduto += DSFiltraMovimenti.Tables(0).Rows(nR)("Scaricato")
                decTotImportoAcq += DSFiltraMovimenti.Tables(0).Rows(nR)("ImportoTotale")
                decTotImportoAcqIvato += DSFiltraMovimenti.Tables(0).Rows(nR)("ImportoTotIvato")

            ElseIf strDescConto = "Ricavo" And strTipoMovimento = "CARICO" Then

                decTotAcquistato += DSFiltraMovimenti.Tables(0).Rows(nR)("Caricato")
                decTotImpVend += DSFiltraMovimenti.Tables(0).Rows(nR)("ImportoTotale")
                decTotImpVendIvato += DSFiltraMovimenti.Tables(0).Rows(nR)("ImportoTotIvato")

            End If
        Next

        ' Quantities use the quantity decimal setting, while the amounts below use the
        ' document-total decimals and the currency format from RicavaFormattazioneNumeri.
        txtTotAcquistato.Text = FormatNumber(decTotAcquistato, SQL_intNumDecQta)
        txtTotvenduto.Text = FormatNumber(decTotvenduto, SQL_intNumDecQta)
        If chkMostraIvatiSkVenditeEAcq.Checked = False Then
            txtTotImpVend.Text = Format(decTotImpVend, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta()))
            txtTotImportoAcq.Text = Format(decTotImportoAcq, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta()))
        Else
            txtTotImpVend.Text = Format(decTotImpVendIvato, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta()))
            txtTotImportoAcq.Text = Format(decTotImportoAcqIvato, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta()))
        End If


    End Sub
    Private Sub opzVenduto_Click(sender As Object, e As EventArgs) Handles opzVenduto.Click

        If Len2(txtIDArticolo.Text) = 0 Then Exit Sub
        FiltraRapportoVenditeAcqXIDArt(intIDArticolo)

    End Sub
    Private Sub opzAcquistato_Click(sender As Object, e As EventArgs) Handles opzAcquistato.Click
        If Len2(txtIDArticolo.Text) = 0 Then Exit Sub
        FiltraRapportoVenditeAcqXIDArt(intIDArticolo)

    End Sub
    Private Sub opzTutto_Click(sender As Object, e As EventArgs) Handles opzTutto.Click
        If Len2(txtIDArticolo.Text) = 0 Then Exit Sub
        FiltraRapportoVenditeAcqXIDArt(intIDArticolo)

    End Sub

    ''' <summary>
    ''' Lists the components of an assembled article in dgElementiArtAss, one row per ARTICOLI_PROD
    ''' record whose parent is intIDArt, and exits at once if the article has none. Rows are
    ''' appended after any rows already in the grid, since nothing here clears it. Price/quantity
    ''' formatting and the detail totals run once, after all rows are in.
    ''' </summary>
    Public Sub FiltraArtAssemblXIDArticolo(intIDArt As Integer)
        Dim intCount As Integer, IDAssembl As Integer, intIDArtProd As Integer,
            sngQtàDispArtProd As Single, strUltimoFornitore As String, strCodArtProd As String, strDescProd As String, intIDCodiceIva As Integer, IDMovArticoli As Integer,
            intIDTipoConto As Integer, sngQta As Single, intIDCategoriaProd As Integer, intIDTipologia As Integer,
            SngQtàADisposizione As Single, DecPrezzoUnAcq As Decimal

        Dim strQuery As String

        If ModSQL_TabArticoli_Prod.SQL_VerifEsistIDArtInARTICOLI_PROD(intIDArt) = False Then Exit Sub
        intCount = 0

        strQuery = String.Format(" WHERE ARTICOLI_PROD.IDArticolo = {0}", intIDArt)

        Dim DSTabARTICOLI_PROD As DataSet = ModSQL_TabArticoli_Prod.SQL_DSTabARTICOLI_PROD(strQuery, Nothing)

        For r As Integer = 0 To DSTabARTICOLI_PROD.Tables(0).Rows.Count - 1

            ' ID, IDArtProd, codes, description, Quantità, PrezzoFornitore, IDCodiceIva,
            ' IDMovArticoli and IDTipoConto are read without a null check, so they must be
            ' non-null; a DBNull in any of them throws on conversion.
            IDAssembl = DSTabARTICOLI_PROD.Tables(0).Rows(r)("ID")

            ' Articolo prodotto (Figlio)
            intIDArtProd = DSTabARTICOLI_PROD.Tables(0).Rows(r)("IDArtProd")
            strCodArtProd = DSTabARTICOLI_PROD.Tables(0).Rows(r)("CodArticoloProd")
            strDescProd = DSTabARTICOLI_PROD.Tables(0).Rows(r)("DescrizioneProd")
            sngQta = DSTabARTICOLI_PROD.Tables(0).Rows(r)("Quantità")
            DecPrezzoUnAcq = DSTabARTICOLI_PROD.Tables(0).Rows(r)("PrezzoFornitore")
            intIDCodiceIva = DSTabARTICOLI_PROD.Tables(0).Rows(r)("IDCodiceIva")
            IDMovArticoli = DSTabARTICOLI_PROD.Tables(0).Rows(r)("IDMovArticoli")
            intIDTipoConto = DSTabARTICOLI_PROD.Tables(0).Rows(r)("IDTipoConto")

            ' The optional fields fall back to 0 (available quantity, category, typology) or
            ' Nothing (last supplier) when null.
            If DSTabARTICOLI_PROD.Tables(0).Rows(r)("QtàDisponibile") Is DBNull.Value Then
                sngQtàDispArtProd = 0
            Else
                sngQtàDispArtProd = DSTabARTICOLI_PROD.Tables(0).Rows(r)("QtàDisponibile")
            End If

            If DSTabARTICOLI_PROD.Tables(0).Rows(r)("IDCategoriaProd") Is DBNull.Value Then
                intIDCategoriaProd = 0
            Else
                intIDCategoriaProd = DSTabARTICOLI_PROD.Tables(0).Rows(r)("IDCategoriaProd")
            End If

            If DSTabARTICOLI_PROD.Tables(0).Rows(r)("UltimoFornitore") Is DBNull.Value Then
                strUltimoFornitore = Nothing
            Else
                strUltimoFornitore = DSTabARTICOLI_PROD.Tables(0).Rows(r)("UltimoFornitore")
            End If
            If DSTabARTICOLI_PROD.Tables(0).Rows(r)("IDTipologia") Is DBNull.Value Then
                intIDTipologia = 0
            Else
                intIDTipologia = DSTabARTICOLI_PROD.Tables(0).Rows(r)("IDTipologia")
            End If

            ' RowCount read before Rows.Add is the index of the row about to be added, so the
            ' cells below fill the new row.
            intCount = dgElementiArtAss.RowCount

            dgElementiArtAss.Rows.Add()

            dgElementiArtAss.Item(0, intCount).Value = IDAssembl
            ' Column 1 holds the parent article id, and column 2 the component's own id.
            dgElementiArtAss.Item(1, intCount).Value = intIDArt    ' tenere attento che qui bisogna inserire il padre
            dgElementiArtAss.Item(2, intCount).Value = intIDArtProd
            dgElementiArtAss.Item(3, intCount).Value = strCodArtProd
            dgElementiArtAss.Item(4, intCount).Value = strDescProd
            dgElementiArtAss.Item(5, intCount).Value = sngQta

            dgElementiArtAss.Item(6, intCount).Value = DecPrezzoUnAcq
            ' Column 7 holds the purchase price after CalcoloIVA with the component's VAT code,
            ' next to the net price in column 6.
            dgElementiArtAss.Item(7, intCount).Value = CalcoloIVA(DecPrezzoUnAcq, intIDCodiceIva)
            dgElementiArtAss.Item(8, intCount).Value = intIDCodiceIva
            dgElementiArtAss.Item(9, intCount).Value = intIDTipoConto
            dgElementiArtAss.Item(10, intCount).Value = sngQtàDispArtProd
            dgElementiArtAss.Item(12, intCount).Value = intIDCategoriaProd
            dgElementiArtAss.Item(13, intCount).Value = intIDTipologia
            dgElementiArtAss.Item(14, intCount).Value = strUltimoFornitore

            ' Column 11 holds the shortfall: how much of the required quantity is not covered by
            ' stock. Example: Quantità 5 with QtàDisponibile 2 gives 3; with 7 available it gives
            ' 0. A component id of 0 always gives 0.
            If intIDArtProd = 0 Then
                SngQtàADisposizione = 0
            Else
                If sngQtàDispArtProd < sngQta Then
                    SngQtàADisposizione = sngQta - sngQtàDispArtProd
                Else
                    SngQtàADisposizione = 0
                End If
            End If

            dgElementiArtAss.Item(11, intCount).Value = SngQtàADisposizione
            ' This increment has no effect on later rows, since intCount is read again from
            ' RowCount at the top of each pass.
            intCount += 1

        Next

        ' Formatting and totals come after the loop so that they cover every component row at
        ' once.
        FormattaCellaPrezziEQta()
        CalcolaTotaliDett()

    End Sub

    Private Sub Form_Articoli_Load(sender As Object, e As EventArgs) Handles Me.Load
        Icon = IconaProgramma()
        init_tooltip()
    End Sub

    Private Sub btnNuovoArt_Click(sender As Object, e As EventArgs) Handles btnNuovoArt.Click
        PulisciCampi()
        NuovoArticolo()
    End Sub

    Private Sub btnReimpostaSchede_Click(sender As Object, e As EventArgs) Handles btnReimpostaSchede.Click
        SelezionaTipologiaArticolo(RIcavaIDTipologiaArt(cmbTipologiaArticolo.Text))
    End Sub
End Class
