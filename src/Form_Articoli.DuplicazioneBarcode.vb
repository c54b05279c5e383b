Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports ClosedXML.Excel
Imports GalsaNor.Form_StampaInventario
Imports GalsaNor.Mod_MostraDATI
Imports Newtonsoft.Json
Imports Zen.Barcode

Partial Public Class Form_Articoli
    Inherits Form

    ''' <summary>
    ''' Prepares the form for a copy of the current article: stock totals, dimensions, grids,
    ''' supplier data and IDs are reset, while descriptive fields not touched here keep their
    ''' values. Clearing txtIDArticolo matters because the duplicate-code check and the
    ''' barcode-adding routine read it to decide whether an article is already saved.
    ''' </summary>
    Public Sub PulisciCampiPerDuplicazione()
        txtPosRec.Clear()
        txtTotQtaRichiesta.Text = "0"
        txtTotQtaDisp.Text = "0"
        txtTotQtaMancante.Text = "0"
        txtTotCostiArticoliProduzione.Text = "0"
        txtTotCostiAggiuntiviProduzione.Text = "0"
        txtTotImportoNC.Text = "0"


        txtPeso.Text = Nothing
        txtLunghezza.Text = Nothing
        txtProfondità.Text = Nothing
        txtAltezza.Text = Nothing
        txtDiametro.Text = Nothing
        dgElementiArtAss.Rows.Clear()
        ' The grid is unbound before Rows.Clear, because a DataGridView refuses to clear rows
        ' programmatically while it has a DataSource.
        dgListiniPrezzi.DataSource = Nothing
        dgListiniPrezzi.Rows.Clear()

        dgCostiFornitori.DataSource = Nothing
        dgElencoSerialiLotti.DataSource = Nothing
        ' Columns are removed before unbinding, so the sizes-and-colours grid rebuilds its columns
        ' from whatever source it gets next.
        dgTaglieEColori.Columns.Clear()
        dgTaglieEColori.DataSource = Nothing
        txtIDFornitore.Text = Nothing
        txtIDTaglia.Text = Nothing
        txtRicerca.Text = Nothing
        txtIDArticolo.Text = Nothing
        opzProdottoSfuso.Checked = False
        txtCodArticolo.Clear()
        txtCodArtSostituito.Clear()
        txtCodFornitore.Clear()

        ' Resets the colour of the replaced-code box, which may have been changed while the
        ' previous article was shown.
        txtCodArtSostituito.BackColor = Color.White

        ' A GeneraBarcode value of 0 leaves the copy without a barcode; any other value fills it
        ' at once with AutoGeneraBarcode(0).
        If SQL_ValoreIntabParametri("GeneraBarcode") = 0 Then
            txtBarcode.Text = Nothing
        Else
            txtBarcode.Text = AutoGeneraBarcode(0)
        End If

        txtNoteArticolo.Clear()
        cmbFornitore.SelectedValue = 0

        Dim EcoContributo As Boolean = cl.sqlScalar_bit("SELECT EcoContributo FROM TAB_PARAMETRI")

        ' When no default warehouse is set (ID 0), both warehouse combos fall back to their first
        ' item; otherwise they are matched by the warehouse's description text.
        Dim IDMagazzinoPredef As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
        Dim TextMagazzino As String = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & IDMagazzinoPredef & ""))
        If IDMagazzinoPredef <> 0 Then
            cmbMagazzino.Text = TextMagazzino
            cmbMagArtComposti.Text = TextMagazzino
        Else
            cmbMagazzino.SelectedIndex = 0
            cmbMagArtComposti.SelectedIndex = 0
        End If

        txtNoteArticolo.Clear()
        lblDataPrimoCarico.Text = Nothing
        lblDataUltimoCarico.Text = Nothing
        lblDataUltimoScarico.Text = Nothing

        '--qta impegnata , ordinata , disponibile 
        txtQtàImpegnata.Clear()
        txtQtàOrdinata.Clear()
        txtQtàDisponibile.Clear()

        ' Quantity labels use _intNumDecQta decimals, while money labels below use the price or
        ' document-total decimal settings with the current currency format.
        lblTotResoDalCliente.Text = FormatNumber(0, _intNumDecQta)
        lblTotResoAlFornitore.Text = FormatNumber(0, _intNumDecQta)

        lblCostoMedio.Text = Format(0, RicavaFormattazioneNumeri(SQL_intNumDecPrz, _TipoValuta))
        lblCostoUltimo.Text = Format(0, RicavaFormattazioneNumeri(SQL_intNumDecPrz, _TipoValuta))

        lblQtaCaricataPerSpostamento_Art.Text = FormatNumber(0, _intNumDecQta)
        lblQtaCaricataPerRettifica_Art.Text = FormatNumber(0, _intNumDecQta)

        lblQtaCaricataAcquistata_Art.Text = FormatNumber(0, _intNumDecQta)
        lblTotaleCosto_Art.Text = Format(0, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta))
        lblQtaScaricataPerSpostamento_Art.Text = FormatNumber(0, _intNumDecQta)
        lblQtaScaricataPerRettifica_Art.Text = FormatNumber(0, _intNumDecQta)
        lblQtaScaricataVenduta_Art.Text = FormatNumber(0, _intNumDecQta)
        lblTotaleVenduto_Art.Text = Format(0, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta))
        txtQtàDisponibile.Text = FormatNumber(0, _intNumDecQta)
        txtQtàImpegnata.Text = FormatNumber(0, _intNumDecQta)
        txtQtàOrdinata.Text = FormatNumber(0, _intNumDecQta)
        lblInfoUPrezzo.Text = Nothing
        lblInfoPrezzoPiùAlto.Text = Nothing
        lblInfoPrezzoPiùBasso.Text = Nothing

        ' The supplier price labels show "---" rather than blank, unlike the customer price labels
        ' just above.
        lblInfoUPrezzoF.Text = "---"
        lblInfoPrezzoPiùAltoF.Text = "---"
        lblInfoPrezzoPiùBassoF.Text = "---"

        pbFotoArt.Image = Nothing
        txtTotImportoNC.Text = FormatNumber(0, SQL_intNumDecPrz)
        cmbFornitore.Text = Nothing
        txtImportoFissoProvvigione.Text = FormatNumber(0, SQL_intNumDecPrz)
        panAcquistato.BackColor = Color.Transparent
        panVenduto.BackColor = Color.Transparent
        txtIDUbicazioneArt.Text = Nothing
        txtUbicazione.Text = Nothing
        ' Supplier discounts are always reset with two decimals, independent of the price decimal
        ' setting.
        txtScForn1.Text = FormatNumber(0, 2)
        txtScForn2.Text = FormatNumber(0, 2)
        txtScForn3.Text = FormatNumber(0, 2)
        txtScForn4.Text = FormatNumber(0, 2)
        txtScForn5.Text = FormatNumber(0, 2)

    End Sub

    ''' <summary>
    ''' Creates one variant per filled size column of the chosen size row, all with the same colour
    ''' and attached to the intIDArticolo field, not to a parameter.
    ''' </summary>
    Sub InserisciVarianteColore(intIDColore As Integer, intIDtaglia As Integer)

        Dim strColore As String = cl.sqlScalar_str("SELECT DescrizioneColore FROM TabColori WHERE IDColore = " & intIDColore & "")
        Dim dsTaglia As DataSet

        dsTaglia = SQL_DSTabTaglie("WHERE IDTaglia = " & intIDtaglia & "", Nothing)
        Dim strTaglia As String

        ' Rows.Count is used as a Boolean, so an unknown size ID (zero rows) exits silently with
        ' no variants and no message.
        If dsTaglia.Tables("TabTaglie").Rows.Count Then
            For Each Colonna As DataColumn In dsTaglia.Tables("TabTaglie").Columns
                ' The first two columns (ordinals 0 and 1) are skipped; every later column is a
                ' size label. A row whose third to fifth columns hold "S", "M" and "" yields two
                ' calls, for "S" and "M".
                If Colonna.Ordinal > 1 Then
                    If dsTaglia.Tables(0).Rows(0).Item(Colonna.ColumnName).ToString IsNot DBNull.Value Then
                        If Len2(dsTaglia.Tables(0).Rows(0).Item(Colonna.ColumnName).ToString) Then
                            strTaglia = dsTaglia.Tables(0).Rows(0).Item(Colonna.ColumnName).ToString
                            insInARTICOLI_VARIANTI(intIDColore, intIDtaglia, strColore, strTaglia, intIDArticolo)
                        End If

                    End If
                End If

            Next
            ' strTaglia is set only when a size column had text, so it is still Nothing here
            ' exactly when no variant was inserted.
            If strTaglia = Nothing Then MessageBoxAutoClose.Show("Non sono state inserite Taglie", "Attenzione")
        End If

    End Sub

    ''' <summary>
    ''' Fills the main barcode from the shared counter LastCountBarcode in TAB_PARAMETRI: a stored
    ''' value of 41 gives intLastCountBarcode = 42 and AutoGeneraBarcode(42). Nothing is written
    ''' back to the table here.
    ''' </summary>
    Private Sub lnkGeneraBarcode_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkGeneraBarcode.LinkClicked

        Dim intIDArticolo As Integer
        If Len2(txtIDArticolo.Text) Then
            intIDArticolo = CInt(txtIDArticolo.Text)
        End If

        ' Runs only for an empty barcode box and an unused counter; a nonzero intLastCountBarcode
        ' blocks another generation until something resets it to 0.
        If Len2(txtBarcode.Text) = 0 AndAlso intLastCountBarcode = 0 Then
            Dim strSelect As String = "SELECT LastCountBarcode FROM TAB_PARAMETRI"
            intLastCountBarcode = cl._sqlScalar_intAllDB(strSelect) + 1
            txtBarcode.Text = AutoGeneraBarcode(intLastCountBarcode)

            ' With that option checked, the article code copies the new barcode, but only if the
            ' barcode still has text after NormalizzaTestoArticolo.
            If _VisStatoCheckBox("SetCodArticoloUgualeBarcode_FormArticoli", "") Then
                If Len2(NormalizzaTestoArticolo(txtBarcode.Text, False)) Then
                    txtCodArticolo.Text = txtBarcode.Text
                End If
            End If
        End If

    End Sub

    Private Sub txtBarcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBarcode.KeyPress
        'ACCETTA IN INPUT SOLO NUMERI SOLO SE EAN 13 

        Dim strTipoBarcode As String = cl.sqlScalar_str("SELECT Tipo FROM TabTipiBarcode WHERE predefinito = 'True' ")

        ' For EAN 13 only digits and a few editing keys pass; other types are left unfiltered. The
        ' default type is read from TabTipiBarcode on every keystroke.
        If strTipoBarcode = "EAN 13" Then
            Dim i As Int16
            i = Asc(e.KeyChar)
            ' Codes below 48 pass only as Ctrl+C (3), backspace (8), Ctrl+V (22), Ctrl+X (24),
            ' comma (44) or period (46); anything above '9' (57) is rejected. Rejected keys become
            ' Chr(0).
            If i < 48 And i <> 24 And i <> 8 And i <> 44 And i <> 46 And i <> 3 And i <> 22 Then
                i = 0
            ElseIf i > 57 Then
                i = 0
            End If

            ' A typed period is turned into a comma.
            If e.KeyChar = "." Then i = 44
            ' Ctrl+V is kept only when the clipboard text is numeric, so pasting "12AB" is
            ' rejected while "8001234" passes.
            If i = 22 Then
                If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                    i = 0
                End If
            End If

            e.KeyChar = Chr(i)
        ElseIf strTipoBarcode = "CODE128 B" Then
            e.Handled = False
        End If

    End Sub

    ''' <summary>
    ''' The focused box turns yellow and goes back to white on leaving, like the other input boxes.
    ''' </summary>
    Private Sub txtInsBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtInsBarcode.GotFocus
        YellowColor(txtInsBarcode)
    End Sub

    Private Sub txtInsBarcode_LostFocus(sender As Object, e As EventArgs) Handles txtInsBarcode.LostFocus
        WhiteColor(txtInsBarcode)
    End Sub


    Private Sub txtInsBarcode_TextChanged(sender As Object, e As EventArgs) Handles txtInsBarcode.TextChanged

    End Sub


    Private Sub txtInsNumPezziBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtInsNumPezziBarcode.GotFocus
        YellowColor(txtInsNumPezziBarcode)
    End Sub

    Private Sub txtInsNumPezziBarcode_LostFocus(sender As Object, e As EventArgs) Handles txtInsNumPezziBarcode.LostFocus
        WhiteColor(txtInsNumPezziBarcode)
    End Sub

    Private Sub txtInsNumPezziBarcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInsNumPezziBarcode.KeyPress

        ' The piece count accepts only digits and backspace, so no decimal separator can be typed
        ' even though the value is stored as a Single.
        If Not IsNumeric(e.KeyChar) And Not (Asc(e.KeyChar) = 8) Then
            e.Handled = True
        End If

    End Sub

    Private Sub txtInsBarcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInsBarcode.KeyPress

        Dim strTipoBarcode As String = cl.sqlScalar_str("SELECT Tipo FROM TabTipiBarcode WHERE predefinito = 'True' ")

        ' Same default-type lookup as the main barcode box, but here EAN 13 allows only digits and
        ' backspace, with no paste or separators.
        If strTipoBarcode = "EAN 13" Then
            If Not IsNumeric(e.KeyChar) And Not (Asc(e.KeyChar) = 8) Then e.Handled = True
        ElseIf strTipoBarcode = "CODE128 B" Then
            e.Handled = False
        End If


    End Sub

    ''' <summary>
    ''' Links an extra barcode with a piece count to the saved article in BARCODE_VARIANTI, then
    ''' writes the stock-barcode counter back to TAB_PARAMETRI so the next generation starts after
    ''' it.
    ''' </summary>
    Private Sub btnAggiungiBarcode_Click(sender As Object, e As EventArgs) Handles btnAggiungiBarcode.Click

        ' Requires a saved article; an unsaved one has an empty txtIDArticolo and is stopped here.
        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Registrare prima l'Articolo!", "Attenzione")
            Exit Sub
        Else
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
        End If

        If Len2(txtInsBarcode.Text) = 0 Then
            MessageBoxAutoClose.Show("Inserire il codice a barre!", "Attenzione")
            txtInsBarcode.Focus()
            Exit Sub
        Else

            ' A barcode already in use is never inserted. With GeneraBarcode = -1 the box is
            ' refilled from intLastCountBarcodeStockArticoli, which may still be 0 if nothing was
            ' generated, and the user must click again to add it.
            If SQL_verEsistenzaBarcode(txtInsBarcode.Text, Nothing) Then
                If SQL_ValoreIntabParametri("GeneraBarcode") = -1 Then
                    If Len2(txtInsBarcode.Text) Then
                        txtInsBarcode.Text = AutoGeneraBarcode(intLastCountBarcodeStockArticoli)

                    End If

                End If

                MessageBoxAutoClose.Show("Codice a Barre esistente!", "Attenzione")
                txtInsBarcode.Focus()
                Exit Sub
            End If

        End If

        Dim fltNumPezzi As Single
        ' An empty piece count is stored as 0; otherwise the text is converted implicitly to
        ' Single.
        If Len2(txtInsNumPezziBarcode.Text) = 0 Then
            fltNumPezzi = 0
        Else
            fltNumPezzi = txtInsNumPezziBarcode.Text
        End If

        Sql_InserisciInTabBARCODE_VARIANTI_StockArticoli(intIDArticolo, txtInsBarcode.Text, fltNumPezzi)

        ' The counter is persisted only when it was set by lnkGeneraBarcode2; a barcode typed by
        ' hand leaves LastCountBarcode unchanged.
        If intLastCountBarcodeStockArticoli Then
            cl._sql_comando_BelbeRel("UPDATE TAB_PARAMETRI SET LastCountBarcode = " & intLastCountBarcodeStockArticoli & "")
        End If

        ' Resetting to 0 lets the next generation read the table again instead of reusing the
        ' value just saved.
        intLastCountBarcodeStockArticoli = 0
        txtInsBarcode.Clear()
        txtInsNumPezziBarcode.Clear()
        FiltraBarcodeAssociatiPerArticolo(intIDArticolo)

    End Sub

    ''' <summary>
    ''' Proposes a stock barcode from the same LastCountBarcode column as the main barcode: stored
    ''' 41 gives 42, which btnAggiungiBarcode later writes back. Nothing happens if the box has text
    ''' or a counter is already pending.
    ''' </summary>
    Private Sub lnkGeneraBarcode2_Click(sender As Object, e As EventArgs) Handles lnkGeneraBarcode2.Click

        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Registrare prima l'Articolo!", "Attenzione")
            Exit Sub
        Else
            Dim intIDArticolo As Integer

            If Len2(txtIDArticolo.Text) Then
                intIDArticolo = CInt(txtIDArticolo.Text)
            End If

            If Len2(txtInsBarcode.Text) = 0 AndAlso intLastCountBarcodeStockArticoli = 0 Then
                Dim strSelect As String = "SELECT LastCountBarcode FROM TAB_PARAMETRI"
                intLastCountBarcodeStockArticoli = cl._sqlScalar_intAllDB(strSelect) + 1
                txtInsBarcode.Text = AutoGeneraBarcode(intLastCountBarcodeStockArticoli)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes a linked barcode after confirmation and reloads the grid for the article. Any
    ''' exception, such as an empty txtIDArticolo or an empty ID cell, ends the handler silently.
    ''' </summary>
    Private Sub dgBarcodeAssociati_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgBarcodeAssociati.CellClick
        Try

            If dgBarcodeAssociati.Rows.Count = 0 Then Exit Sub
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)

            Dim sel As DataGridViewCell = dgBarcodeAssociati.CurrentCell

            Dim c As Integer = sel.ColumnIndex
            Dim i As Integer = sel.RowIndex
            Dim IDBarcode As Integer

            IDBarcode = dgBarcodeAssociati.Item("IDBarcode", i).Value 'altrimenti se selezione colonna vuota va in errore 

            ' Only a click in column index 4 asks for confirmation, and the row is deleted only
            ' when the selected cell is the btnEliminaBarcode cell of that row.
            If c = 4 Then

                If MessageBox.Show("Eliminare il codice a barre selezionato?", "Conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then

                    If dgBarcodeAssociati.Rows(i).Cells("btnEliminaBarcode").Selected Then

                        cl._sql_comando("DELETE FROM BARCODE_VARIANTI WHERE ID = " & IDBarcode & "", "")

                    End If

                    ' The grid is reloaded after any Yes answer, even when no row was deleted.
                    FiltraBarcodeAssociatiPerArticolo(intIDArticolo)

                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodArticolo_TextChanged(sender As Object, e As EventArgs) Handles txtCodArticolo.TextChanged
        ' The duplicate lookups run only while AttivaFiltroInCmb is true, so text set while it is
        ' false is not checked.
        If AttivaFiltroInCmb Then
            gestioneLabelCodArt()
        End If
    End Sub

    Private Sub txtCodArtSostituito_TextChanged(sender As Object, e As EventArgs) Handles txtCodArtSostituito.TextChanged
        If AttivaFiltroInCmb Then
            gestioneLabelCodArtSostituito()
        End If
    End Sub

    ''' <summary>
    ''' Warns when the article code clashes with another article, checking codes first and then
    ''' replaced codes. Both this routine and the replaced-code routine write lblErrCodArt, so the
    ''' one that ran last decides what it shows.
    ''' </summary>
    Sub gestioneLabelCodArt()

        Dim strConditIdArt As String
        Dim intIDArtCorrente As Integer
        ' For a saved article, e.g. ID 15, the filter " AND IDArticolo <> 15" keeps the article
        ' from clashing with its own code; a new article has no filter.
        If Len2(txtIDArticolo.Text) AndAlso Integer.TryParse(txtIDArticolo.Text, intIDArtCorrente) Then strConditIdArt = " AND IDArticolo <> " & intIDArtCorrente & ""


        ' Because of the Or, any non-empty text is checked, including spaces only; the hide branch
        ' below is reached only for an empty box.
        If Len2(Trim(txtCodArticolo.Text)) <> 0 Or txtCodArticolo.Text <> vbNullString Then
            If cl._sqlScalar_int("SELECT COUNT (*) FROM ARTICOLI WHERE CodiceArticolo = '" & Trim(Apici(txtCodArticolo.Text)) & "'" & strConditIdArt & "", Nothing) = 0 Then
                If cl._sqlScalar_int("SELECT COUNT (*) FROM ARTICOLI WHERE CodiceArtSostituito = '" & Trim(Apici(txtCodArticolo.Text)) & "'" & strConditIdArt & "", Nothing) > 0 Then
                    lblErrCodArt.Text = "Cod. articolo già associato a un codice sostituito!"
                    lblErrCodArt.Visible = True
                Else
                    lblErrCodArt.Visible = False
                End If
            Else
                lblErrCodArt.Text = "Cod. articolo già presente!"
                lblErrCodArt.Visible = True
            End If
        Else
            If Len2(txtCodArticolo.Text) = 0 Then
                lblErrCodArt.Visible = False
            End If
        End If


    End Sub


    ''' <summary>
    ''' Mirror of gestioneLabelCodArt for the replaced code: a match among article codes and a match
    ''' among replaced codes give different messages in the shared label.
    ''' </summary>
    Sub gestioneLabelCodArtSostituito()

        Dim strConditIdArt As String
        Dim intIDArtCorrente As Integer
        If Len2(txtIDArticolo.Text) AndAlso Integer.TryParse(txtIDArticolo.Text, intIDArtCorrente) Then strConditIdArt = " AND IDArticolo <> " & intIDArtCorrente & ""

        If Len2(Trim(txtCodArtSostituito.Text)) <> 0 Or txtCodArtSostituito.Text <> vbNullString Then
            If cl._sqlScalar_int("SELECT COUNT (*) FROM ARTICOLI WHERE CodiceArticolo = '" & Trim(Apici(txtCodArtSostituito.Text)) & "'" & strConditIdArt & "", Nothing) = 0 Then
                If cl._sqlScalar_int("SELECT COUNT (*) FROM ARTICOLI WHERE CodiceArtSostituito = '" & Trim(Apici(txtCodArtSostituito.Text)) & "'" & strConditIdArt & "", Nothing) > 0 Then
                    lblErrCodArt.Text = "Cod. sostitutivo già presente!"
                    lblErrCodArt.Visible = True
                Else
                    lblErrCodArt.Visible = False
                End If
            Else
                lblErrCodArt.Text = "Cod. sostitutivo già associato a un codice articolo!"
                lblErrCodArt.Visible = True
            End If
        Else
            If Len2(txtCodArtSostituito.Text) = 0 Then
                lblErrCodArt.Visible = False
            End If
        End If

    End Sub


    Private Sub txtBarcode_TextChanged(sender As Object, e As EventArgs) Handles txtBarcode.TextChanged
        If AttivaFiltroInCmb Then
            gestioneLabelBarcode()
        End If
    End Sub

    ''' <summary>
    ''' Shows lblErrBarcode when the main barcode is already in use. For a loaded article its ID
    ''' goes as the second argument of SQL_verEsistenzaBarcode; a new article (intIDArticolo = 0)
    ''' passes Nothing.
    ''' </summary>
    Sub gestioneLabelBarcode()

        If Len2(Trim(txtBarcode.Text)) <> 0 Or txtBarcode.Text <> vbNullString Then
            If intIDArticolo = 0 Then
                If SQL_verEsistenzaBarcode(txtBarcode.Text, Nothing) Then
                    lblErrBarcode.Visible = True
                Else
                    lblErrBarcode.Visible = False
                End If
            Else
                If SQL_verEsistenzaBarcode(txtBarcode.Text, intIDArticolo) Then
                    lblErrBarcode.Visible = True
                Else
                    lblErrBarcode.Visible = False
                End If
            End If

        Else
            If Len2(txtBarcode.Text) = 0 Then
                lblErrBarcode.Visible = False
            End If
        End If


    End Sub


    ''' <summary>
    ''' Saves the article, or when opened to insert from a document, hands over to
    ''' RegistraEInserisciInDOc. When opened to edit a document line, it can then refresh that line
    ''' in the owner form.
    ''' </summary>
    Private Sub btnRegArt_Click(sender As Object, e As EventArgs) Handles btnRegArt.Click

        If bitInserimentoDaDoc = True Then
            RegistraEInserisciInDOc()

        Else
            InserisciModificaArticolo()

            If bitMOdificaDaDoc = True Then
                If MessageBox.Show("L'articolo è stato modificato" & vbCrLf &
                               "Aggiornare i dati nel documento?",
                               "Conferma modifica articolo in documento",
                               MessageBoxButtons.YesNo) = DialogResult.Yes Then

                    ' This path reads Me.Owner, so the form must have been shown with an owner.
                    ' The owner is matched by its Name string, and an owner with any other name is
                    ' left untouched.
                    Dim strNomeMaschera As String = Me.Owner.Name
                    Dim codArt As String = txtBarcode.Text


                    If strNomeMaschera = "Form_FattCaricoMagazzino" Then
                        Dim NumRiga As Integer = 0
                        ' The line to refresh is the one holding the current cell of the owner's
                        ' dgDettagli, so that selection must not have moved while this form was
                        ' open.
                        NumRiga = CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.CurrentCell.RowIndex
                        ' bitmodificaInRiga and numRIgaDaMdificare are set before
                        ' VerificaTipologiaArt and the flag is lowered after it, so the owner sees
                        ' edit mode only during that call, using the quantity and warehouse of the
                        ' existing line.
                        CType(Me.Owner, Form_FattCaricoMagazzino).bitmodificaInRiga = True
                        CType(Me.Owner, Form_FattCaricoMagazzino).numRIgaDaMdificare = NumRiga

                        Dim fltQuantità As Single
                        Dim intIDMagazzino As Integer

                        fltQuantità = CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.Item("Quantità", NumRiga).Value
                        intIDMagazzino = CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.Item("colIDMagazzino", NumRiga).Value
                        CType(Me.Owner, Form_FattCaricoMagazzino).VerificaTipologiaArt(intIDArticolo, intIDMagazzino, fltQuantità)


                        CType(Me.Owner, Form_FattCaricoMagazzino).bitmodificaInRiga = False

                    ElseIf strNomeMaschera = "Form_DDTFornitori" Then
                        Dim NumRiga As Integer = 0
                        NumRiga = CType(Me.Owner, Form_DDTFornitori).dgDettagli.CurrentCell.RowIndex
                        CType(Me.Owner, Form_DDTFornitori).bitmodificaInRiga = True
                        CType(Me.Owner, Form_DDTFornitori).numRIgaDaMdificare = NumRiga

                        Dim fltQuantità As Single
                        Dim intIDMagazzino As Integer

                        fltQuantità = CType(Me.Owner, Form_DDTFornitori).dgDettagli.Item("Quantità", NumRiga).Value
                        intIDMagazzino = CType(Me.Owner, Form_DDTFornitori).dgDettagli.Item("colIDMagazzino", NumRiga).Value
                        CType(Me.Owner, Form_DDTFornitori).VerificaTipologiaArt(intIDArticolo, intIDMagazzino, fltQuantità)

                        CType(Me.Owner, Form_DDTFornitori).bitmodificaInRiga = False

                    ElseIf strNomeMaschera = "Form_Documenti" Then
                        Dim NumRiga As Integer = 0
                        NumRiga = CType(Me.Owner, Form_Documenti).dgDettagli.CurrentCell.RowIndex
                        CType(Me.Owner, Form_Documenti).bitmodificaInRiga = True
                        CType(Me.Owner, Form_Documenti).numRIgaDaMdificare = NumRiga

                        Dim fltQuantità As Single
                        Dim intIDMagazzino As Integer

                        fltQuantità = CType(Me.Owner, Form_Documenti).dgDettagli.Item("Quantità", NumRiga).Value
                        intIDMagazzino = CType(Me.Owner, Form_Documenti).dgDettagli.Item("colIDMagazzino", NumRiga).Value
                        CType(Me.Owner, Form_Documenti).VerificaTipologiaArt(intIDArticolo, intIDMagazzino, fltQuantità)

                        CType(Me.Owner, Form_Documenti).bitmodificaInRiga = False

                    ElseIf strNomeMaschera = "VBTouch_Screen" Then
                        Dim NumRiga As Integer = 0
                        NumRiga = CType(Me.Owner, VBTouch_Screen).dgDettagli.CurrentCell.RowIndex
                        CType(Me.Owner, VBTouch_Screen).bitmodificaInRiga = True
                        CType(Me.Owner, VBTouch_Screen).numRIgaDaMdificare = NumRiga

                        Dim fltQuantità As Single
                        Dim intIDMagazzino As Integer

                        fltQuantità = CType(Me.Owner, VBTouch_Screen).dgDettagli.Item("Quantità", NumRiga).Value
                        intIDMagazzino = CType(Me.Owner, VBTouch_Screen).dgDettagli.Item("colIDMagazzino", NumRiga).Value
                        ' The touch screen's VerificaTipologiaArt takes two extra arguments,
                        ' passed here as False and 0D.
                        CType(Me.Owner, VBTouch_Screen).VerificaTipologiaArt(intIDArticolo, intIDMagazzino, fltQuantità, False, 0D)

                        CType(Me.Owner, VBTouch_Screen).bitmodificaInRiga = False
                    End If

                End If

            End If

        End If


    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        ' Clears the shared selection before closing.
        intElementoSel = 0

        'quando esco 
        If BckWorker_AutoGeneraBarcode.IsBusy Then
            If BckWorker_AutoGeneraBarcode.WorkerSupportsCancellation Then
                BckWorker_AutoGeneraBarcode.CancelAsync()

            End If

        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' The menu caption is the state: "Duplica" prepares a copy and switches the caption to the
    ''' two-line "Inserisci e Duplica", whose next click saves the current article and then prepares
    ''' another copy. The caption must match exactly, including the vbCrLf.
    ''' </summary>
    Private Sub MnuInseriscieDuplica_Click(sender As Object, e As EventArgs) Handles MnuInseriscieDuplica.Click
        If MnuInseriscieDuplica.Text = "Inserisci" & vbCrLf &
                                  "e Duplica" Then

            InserisciModificaArticolo()
            NuovoArticoloPerDuplicazione()

        ElseIf MnuInseriscieDuplica.Text = "Duplica" Then

            '-nuova procedura 
            NuovoArticoloPerDuplicazione()
            MnuInseriscieDuplica.Text = "Inserisci" & vbCrLf &
                                    "e Duplica"

        End If

    End Sub

    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        ' The article count is recalculated after every delete attempt.
        Elimina()
        ConteggioTotArticoli()

    End Sub

End Class
