Partial Public Class Carico
    Inherits System.Windows.Forms.Form

    Private Sub txtQtà_GotFocus(sender As Object, e As EventArgs) Handles txtQtà.GotFocus
        YellowColor(txtQtà)
    End Sub

    ''' <summary>
    ''' Reformats the quantity with "{0:N}" in the current culture, so blank becomes 0 and 1234,5
    ''' becomes 1.234,50 under Italian settings. num is a Decimal, so the converted value keeps
    ''' its precision.
    ''' </summary>
    Private Sub txtQtà_LostFocus(sender As Object, e As EventArgs) Handles txtQtà.LostFocus
        WhiteColor(txtQtà)
        Dim num As Decimal
        ' TryParse gives 0 for empty text and for text that is not a number.
        Decimal.TryParse(txtQtà.Text, num)

        txtQtà.Text = String.Format("{0:N}", num)
    End Sub

    Private Sub txtPrezzoU_GotFocus(sender As Object, e As EventArgs) Handles txtPrezzoU.GotFocus
        YellowColor(txtPrezzoU)
    End Sub

    ''' <summary>
    ''' Recomputes both prices once the net price has been typed. A lone comma or an empty box
    ''' counts as zero.
    ''' </summary>
    Private Sub txtPrezzoU_LostFocus(sender As Object, e As EventArgs) Handles txtPrezzoU.LostFocus
        WhiteColor(txtPrezzoU)
        PuntoComeVirgolaDecimale(txtPrezzoU)

        Dim dblPrz As Decimal
        If Len2(txtPrezzoU.Text) = 0 Then
            dblPrz = 0
        ElseIf txtPrezzoU.Text = "," Then
            dblPrz = 0
        Else
            dblPrz = txtPrezzoU.Text
        End If

        Dim intCodiceIva As Integer = Convert.ToInt32(cmbCodiceIVA.SelectedValue)

        ' txtPrz4Dec is cleared by every keystroke in txtPrezzoU, so it is empty only after
        ' typing; in that case the typed price is used. Otherwise the four-decimal price loaded
        ' from the item is used, so rounding of the displayed price does not leak into the
        ' VAT-inclusive value.
        If Len2(txtPrz4Dec.Text) = 0 Then
            txtPrezzoUIvato.Text = FormatNumber(CalcoloIVA(dblPrz, intCodiceIva), SQL_intNumDecPrz)
        Else
            txtPrezzoUIvato.Text = FormatNumber(CalcoloIVA(txtPrz4Dec.Text, intCodiceIva), SQL_intNumDecPrz)
        End If

        ' Order matters: the net price is rounded to SQL_intNumDecPrz decimals first. txtPrz4Dec
        ' is then rebuilt to four decimals by scorporoIVA from the rounded VAT-inclusive text, so
        ' all three boxes agree.
        txtPrezzoU.Text = FormatNumber(dblPrz, SQL_intNumDecPrz)
        txtPrz4Dec.Text = FormatNumber(scorporoIVA(txtPrezzoUIvato.Text, intCodiceIva), 4)
    End Sub


    Private Sub cmbRegistro_GotFocus(sender As Object, e As EventArgs) Handles cmbTipoConto.GotFocus
        YellowColor(cmbTipoConto)
    End Sub

    Private Sub cmbRegistro_LostFocus(sender As Object, e As EventArgs) Handles cmbTipoConto.LostFocus
        WhiteColor(cmbTipoConto)
    End Sub

    Private Sub dteDataOperazione_GotFocus(sender As Object, e As EventArgs) Handles dteDataOperazione.GotFocus
        YellowColor(dteDataOperazione)
    End Sub

    Private Sub dteDataOperazione_LostFocus(sender As Object, e As EventArgs) Handles dteDataOperazione.LostFocus
        WhiteColor(dteDataOperazione)
    End Sub

    ''' <summary>
    ''' Clears the selected item before reporting Cancel, so a caller reading intIDArticolo
    ''' afterwards sees 0.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        AzzeraVariabili()

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Sub AzzeraVariabili()
        intIDArticolo = 0
    End Sub

    Private Sub cmbMagazzino_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMagazzino.GotFocus
        YellowColor(cmbMagazzino)
    End Sub

    Private Sub cmbMagazzino_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMagazzino.LostFocus
        WhiteColor(cmbMagazzino)
    End Sub

    ''' <summary>
    ''' Opens the warehouse table through visTabMagazzini, then rebinds the combo so warehouses
    ''' added there appear before the returned selection is applied.
    ''' </summary>
    Private Sub btnMagazzino_Click(sender As System.Object, e As System.EventArgs) Handles btnMagazzino.Click
        intElementoSel = 0
        visTabMagazzini()
        Dim intIDMagPrec As Integer = intIDMagazzino
        PopolaCmbMagazzino()

        ' A nonzero selection is applied and intElementoSel is reset to 0 so later lookups do not
        ' reuse it. With no selection the previous warehouse is put back.
        If intElementoSel = 0 Or intElementoSel = Nothing Then
            cmbMagazzino.SelectedValue = intIDMagPrec
        Else
            cmbMagazzino.SelectedValue = intElementoSel
            intElementoSel = 0
        End If
    End Sub

    Private Sub txtBarcode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.GotFocus
        YellowColor(txtBarcode)
    End Sub

    Private Sub txtBarcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.LostFocus
        WhiteColor(txtBarcode)
    End Sub

    ''' <summary>
    ''' Runs on every key press, not only Enter, and returns at once while the box is empty.
    ''' </summary>
    Private Sub txtCodBarre_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyDown
        Dim strBarcode, sql As String

        Try
            If Len2(txtBarcode.Text) = 0 Then Exit Sub
            strBarcode = Trim(txtBarcode.Text)

            ' The item id resolved from the barcode drives the main item load; the union query
            ' below only supplies colour and size.
            intIDArticolo = RecuperaIDArtDaBarcode(strBarcode)

            sql = String.Format("AND IDArticolo = {0} ", intIDArticolo)
            SelezionaArticolo(SQL_DSArticoli(sql, intIDArticolo))

            Dim dsB As DataSet = DsQueryUnioneBarcode(strBarcode, Nothing)

            ' Each row overwrites the colour and size texts, so the last row wins. Colour and size
            ' are read only when IDColore is neither null nor blank.
            For i As Integer = 0 To dsB.Tables(0).Rows.Count - 1
                If dsB.Tables(0).Rows(i).Item("IDArticolo") Is DBNull.Value OrElse intIDArticolo <> 0 Then
                    ' The item id resolved from the barcode is kept.
                Else
                    intIDArticolo = CInt(dsB.Tables(0).Rows(i).Item("IDArticolo"))
                End If

                Dim intIDColore As Integer
                Dim intIDTaglia As Integer
                Dim strDescrColore As String
                Dim strDescrTaglia As String

                If dsB.Tables(0).Rows(i).Item("IDColore") Is DBNull.Value Then

                Else
                    If Len2(dsB.Tables(0).Rows(i).Item("IDColore")) = 0 Then

                    Else
                        If dsB.Tables(0).Rows(i).Item("IDColore") Is DBNull.Value Then
                            intIDColore = 0
                        Else
                            intIDColore = CInt(dsB.Tables(0).Rows(i).Item("IDColore"))
                        End If

                        If dsB.Tables(0).Rows(i).Item("IDTaglia") Is DBNull.Value Then
                            intIDTaglia = 0
                        Else
                            intIDTaglia = CInt(dsB.Tables(0).Rows(i).Item("IDTaglia"))
                        End If

                        strDescrColore = dsB.Tables(0).Rows(i).Item("Colore").ToString()
                        strDescrTaglia = dsB.Tables(0).Rows(i).Item("Taglia").ToString()
                    End If
                End If

                cmbColori.Text = strDescrColore
                cmbTaglie.Text = strDescrTaglia
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces every typed character with Chr(0), the usual way to stop typing in a box.
    ''' </summary>
    Private Sub cmbcerca_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub cmbSelNome_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    ''' <summary>
    ''' Shows only the search box that matches the exact text in ScegliCodArtBarcode and moves focus
    ''' to it. Any other text leaves visibility unchanged.
    ''' </summary>
    Sub Scegli_CodArt_Barcode()
        Select Case ScegliCodArtBarcode
            Case "Cerca per Codice Articolo"
                txtCodArticolo.Visible = True
                txtBarcode.Visible = False
                txtCodArticolo.Focus()
            Case "Cerca per Barre"
                txtCodArticolo.Visible = False
                txtBarcode.Visible = True
                txtBarcode.Focus()
        End Select
    End Sub

    Sub PopolaCmbMagazzino()
        Dim ds As DataSet = SQL_DSTabMagazzini(Nothing)
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
        cmbMagazzino.DataSource = ds.Tables("TabMagazzini")
    End Sub

    Sub PopolaTipoConto()
        Dim ds As DataSet = DS_Tab_TipoConto(Nothing, Nothing)
        cmbTipoConto.DataSource = ds.Tables("Tab_TipoConto")
        cmbTipoConto.DisplayMember = "Descrizione"
        cmbTipoConto.ValueMember = "IDTipoConto"
    End Sub

    Sub PopolaCmbIva()
        Dim ds As DataSet = SQL_DSTabellaCodiciIva(Nothing)
        cmbCodiceIVA.DataSource = ds.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        cmbCodiceIVA.ValueMember = "IDCodiceIva"
    End Sub

    ''' <summary>
    ''' Filters price input: digits, backspace (8) and code 24 pass, and a dot is turned into a
    ''' comma (44), so typing 12.5 yields 12,5.
    ''' </summary>
    Private Sub txtPrezzoU_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrezzoU.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        If e.KeyChar = "." Then KeyAscii = 44

        ' A comma is refused as the first character and when one is already present. A comma
        ' can still reach index 0 when the caret is moved, so the test starts at index 0.
        If txtPrezzoU.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0
        If KeyAscii = 44 And txtPrezzoU.Text.IndexOf(",") >= 0 Then KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
        ' Clearing the four-decimal price marks the typed value as the source for the LostFocus
        ' recalculation.
        txtPrz4Dec.Text = Nothing
    End Sub

    ''' <summary>
    ''' On Enter: an exact code match loads that item directly. If there is no exact match but codes
    ''' start with the text, a short list opens and its choice (intElementoSel) becomes the item. If
    ''' neither exists, nothing changes.
    ''' </summary>
    Private Sub txtCodArticolo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodArticolo.KeyDown
        Dim sql As String

        If e.KeyCode = Keys.Enter Then
            If Len2(txtCodArticolo.Text) = 0 Then
                txtCodArticolo.Focus()
                Exit Sub
            Else
                If Not SQL_VerEsistenzaCodArt(Trim(txtCodArticolo.Text), Nothing) Then
                    If SQL_VerEsistenzaCodArtCheIniziaPer(Trim(txtCodArticolo.Text)) Then
                        visElencoArticoli_Small(Me, 0, Trim(txtCodArticolo.Text), Nothing, 0)
                        intIDArticolo = intElementoSel
                        sql = String.Format("AND IDArticolo = {0} ", intIDArticolo)
                        txtIDArticolo.Text = intIDArticolo
                        SelezionaArticolo(SQL_DSArticoli(sql, intIDArticolo))
                    End If
                Else
                    ' The typed code is passed through Apici before being placed inside the quoted
                    ' SQL literal.
                    sql = "AND CodiceArticolo = '" & Trim(Apici(txtCodArticolo.Text)) & "' "
                    SelezionaArticolo(SQL_DSArticoli(sql, 0))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the form from the first table of ds; when several rows come back, the last row's
    ''' values stay on screen.
    ''' </summary>
    Public Sub SelezionaArticolo(ds As DataSet)
        Dim intCodiceIVA, intcfDett, intIDMagazzinoAssociato As Integer

        ' Unless the user is bound to a warehouse, the default warehouse comes from TAB_PARAMETRI,
        ' and warehouse 1 is used when that setting is 0.
        Dim blnMagUtente As Boolean = MagazzinoAssociatoUtente() <> 0
        If Not blnMagUtente Then
            Dim codArtPred As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
            cmbMagazzino.SelectedValue = If(codArtPred <> 0, codArtPred, 1)
        End If

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            intIDTipologiaArt = CInt(ds.Tables(0).Rows(i).Item("IDTipologiaArticolo"))

            txtIDArticolo.Text = ds.Tables(0).Rows(i).Item("IDArticolo")
            txtCodArticolo.Text = ds.Tables(0).Rows(i).Item("CodiceArticolo").ToString()
            txtDescrArticolo.Text = ds.Tables(0).Rows(i).Item("Descrizione").ToString()

            If ds.Tables(0).Rows(i).Item("IDTaglia") Is DBNull.Value Then
                intIDTaglia = 0
            Else
                intIDTaglia = CInt(ds.Tables(0).Rows(i).Item("IDTaglia"))
            End If

            If ds.Tables(0).Rows(i).Item("IDMagazzinoAssociato") Is DBNull.Value Then
                intIDMagazzinoAssociato = 0
            Else
                intIDMagazzinoAssociato = CInt(ds.Tables(0).Rows(i).Item("IDMagazzinoAssociato"))
            End If
            intCodiceIVA = CInt(ds.Tables(0).Rows(i).Item("IDCodiceIva"))
            cmbCodiceIVA.SelectedValue = intCodiceIVA
            ' This first assignment is replaced below by intContoRicavi, which falls back to
            ' IDContoAcq in TAB_PARAMETRI when the item's IDContoAcquisti is null or 0.
            cmbTipoConto.SelectedValue = ds.Tables(0).Rows(i).Item("IDContoAcquisti")

            ' A null supplier price shows as zero in all three boxes. Otherwise the four-decimal
            ' copy feeds CalcoloIVA, matching the path used in txtPrezzoU_LostFocus.
            If ds.Tables(0).Rows(i).Item("PrezzoFornitore") Is DBNull.Value Then
                txtPrz4Dec.Text = FormatNumber(0, 4)
                txtPrezzoU.Text = FormatNumber(0, SQL_intNumDecPrz)
                txtPrezzoUIvato.Text = FormatNumber(0, SQL_intNumDecPrz)
            Else
                txtPrz4Dec.Text = FormatNumber(ds.Tables(0).Rows(i).Item("PrezzoFornitore"), 4)
                txtPrezzoU.Text = FormatNumber(ds.Tables(0).Rows(i).Item("PrezzoFornitore"), SQL_intNumDecPrz)
                txtPrezzoUIvato.Text = FormatNumber(CalcoloIVA(txtPrz4Dec.Text, intCodiceIVA), SQL_intNumDecPrz)
            End If

            Dim intContoRicavi As Integer

            'IdRicavi se vuoto o Null recupera IdRicavi da tabella 'TAB_PARAMETRI'
            If ds.Tables(0).Rows(i).Item("IDContoAcquisti") Is DBNull.Value OrElse ds.Tables(0).Rows(i).Item("IDContoAcquisti") = 0 Then
                intContoRicavi = cl._sqlScalar_int("SELECT IDContoAcq FROM TAB_PARAMETRI", Nothing)
            Else
                intContoRicavi = CInt(Trim(ds.Tables(0).Rows(i).Item("IDContoAcquisti")))
            End If

            cmbTipoConto.SelectedValue = intContoRicavi
        Next

        ' Every optional control is disabled first, so an item of any type other than 2, 3 or 4
        ' leaves them all off.
        txtLottoSeriale.Enabled = False
        btnApriElencoSerialiLotti.Enabled = False
        txtDataScadenza.Enabled = False
        dteDataScad.Enabled = False
        txtDataProdLotto.Enabled = False
        dteDataProd.Enabled = False
        cmbTaglie.Enabled = False
        cmbColori.Enabled = False
        btnColori.Enabled = False

        ' Type 2 enables lot/serial plus expiry and production dates. Type 3 enables lot/serial
        ' only. Type 4 enables size and colour and loads them from the row's IDTaglia.
        If intIDTipologiaArt = 2 Then
            txtLottoSeriale.Enabled = True
            btnApriElencoSerialiLotti.Enabled = True
            txtDataScadenza.Enabled = True
            dteDataScad.Enabled = True
            txtDataProdLotto.Enabled = True
            dteDataProd.Enabled = True
        ElseIf intIDTipologiaArt = 3 Then
            txtLottoSeriale.Enabled = True
            btnApriElencoSerialiLotti.Enabled = True
            txtDataScadenza.Enabled = False
            dteDataScad.Enabled = False
            txtDataProdLotto.Enabled = False
            dteDataProd.Enabled = False
        ElseIf intIDTipologiaArt = 4 Then
            cmbTaglie.Enabled = True
            cmbColori.Enabled = True
            btnColori.Enabled = True

            POpolaTaglieDisponibili(intIDTaglia)
            popolaColori(intIDTaglia)
        End If

        ' An associated warehouse on the item overrides the default chosen above, unless the user
        ' is bound to a warehouse.
        If intIDMagazzinoAssociato <> 0 AndAlso Not blnMagUtente Then
            intIDMagazzino = intIDMagazzinoAssociato
        Else
            intIDMagazzino = cmbMagazzino.SelectedValue
        End If

        ' Setting SelectedValue raises SelectedIndexChanged only when the index actually moves.
        ' The explicit call below refreshes the stock view even when it does not.
        cmbMagazzino.SelectedValue = intIDMagazzino
        AggiornaSituazionaMagazzino(intIDMagazzino)
    End Sub

    ''' <summary>
    ''' Tracks a manual warehouse change and reloads that warehouse's stock view.
    ''' </summary>
    Private Sub cmbMagazzino_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbMagazzino.SelectedIndexChanged
        intIDMagazzino = cmbMagazzino.SelectedValue
        AggiornaSituazionaMagazzino(intIDMagazzino)
    End Sub

End Class
