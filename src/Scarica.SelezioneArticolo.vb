Partial Public Class Scarica
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Implements a stock-issue dialog that loads one article and shows its warehouse, VAT, account
    ''' and type-specific fields. An article arrives in one of three ways: from a caller through
    ''' VIsualizzaArticolo, by code on Enter, or by barcode. All three end in SelezionaArticolo,
    ''' which fills the fields, enables the lot/serial or size/colour controls for the article's
    ''' type, picks a warehouse and refreshes the stock figures. The price box filters keys, then on
    ''' leaving recomputes the VAT-inclusive price and a four-decimal net price. The combos must be
    ''' bound by the Popola methods before any SelectedValue assignment can match a row. The lookup
    ''' windows hand back their choice through the shared intElementoSel.
    ''' </summary>
    Dim ScegliCodArtBarcode As String
    ''' <summary>
    ''' Warehouse whose stock situation is on screen. SelezionaArticolo and
    ''' cmbMagazzino_SelectedIndexChanged keep it in step with the combo before each
    ''' AggiornaSituazionaMagazzino call.
    ''' </summary>
    Private intIDMagazzino As Integer
    ''' <summary>
    ''' Current article ID. PulisciCampi and AzzeraVariabili set it to 0, and the code and barcode
    ''' lookups set it from their results.
    ''' </summary>
    Dim intIDArticolo As Integer
    ''' <summary>
    ''' Article type from the last loaded row. The values 2, 3 and 4 decide which lot/serial or
    ''' size/colour controls SelezionaArticolo enables.
    ''' </summary>
    Dim intIDTipologiaArt As Integer
    ''' <summary>Size scheme of the shown article (ARTICOLI.IDTaglia): its size and colour movements carry it.</summary>
    Dim intIDTaglia As Integer
    ''' <summary>
    ''' The flag is copied from clUSB when an article is shown. Only when it is True is _colBack
    ''' read from the colBACK bit of that article.
    ''' </summary>
    Private _Serv_Backup_Active As Boolean
    Private _colBack As Boolean

    Friend WithEvents txtIDNominativo As System.Windows.Forms.TextBox
    Friend WithEvents txtFornitore As System.Windows.Forms.TextBox
    Friend WithEvents txtIDFornitore As System.Windows.Forms.TextBox
    Friend WithEvents txtFornitoreRif As System.Windows.Forms.TextBox
    Friend WithEvents txtIDFornitoreRif As System.Windows.Forms.TextBox
    Friend WithEvents txtPrz4Dec As System.Windows.Forms.TextBox
    Friend WithEvents txtQtàDisponibile As System.Windows.Forms.TextBox
    Friend WithEvents txtTotQtàScaricata As System.Windows.Forms.TextBox
    Friend WithEvents txtTotQtàCaricata As System.Windows.Forms.TextBox
    Friend WithEvents txtDataPrimoCarico As System.Windows.Forms.TextBox
    Friend WithEvents txtCostoUltimo As System.Windows.Forms.TextBox
    Friend WithEvents txtCostoMedio As System.Windows.Forms.TextBox
    Friend WithEvents txtDataUltimoCarico As System.Windows.Forms.TextBox
    Friend WithEvents txtDataUltimoScarico As System.Windows.Forms.TextBox
    Friend WithEvents dteDataScad As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDataScadenza As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLottoSeriale As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Returns the form to a blank article: ID 0, all type-specific controls disabled, quantity 1,
    ''' prices zero and stock history fields emptied.
    ''' </summary>
    Public Sub PulisciCampi()

        intIDArticolo = 0
        txtIDArticolo.Text = intIDArticolo
        txtLottoSeriale.Enabled = False
        btnApriElencoSerialiLotti.Enabled = False
        txtDataScadenza.Enabled = False
        dteDataScad.Enabled = False
        txtDataProdLotto.Enabled = False
        dteDataProd.Enabled = False

        cmbTaglie.Enabled = False
        cmbColori.Enabled = False
        btnColori.Enabled = False

        ' DataSource is set to Nothing before Items.Clear because WinForms refuses to change Items
        ' while a combo is data-bound.
        cmbTaglie.DataSource = Nothing
        cmbColori.DataSource = Nothing

        cmbTaglie.Items.Clear()
        cmbColori.Text = Nothing

        txtCodArticolo.Text = Nothing
        txtCodBarre.Text = Nothing
        txtQtà.Text = 1

        ' The price boxes use the configured SQL_intNumDecPrz decimals, while txtPrz4Dec always
        ' holds four. For example, with 2 decimals they show 0,00 and 0,0000 in a comma-decimal
        ' culture.
        txtPrezzoU.Text = FormatNumber(0, SQL_intNumDecPrz)
        txtPrezzoUIvato.Text = FormatNumber(0, SQL_intNumDecPrz)
        txtPrz4Dec.Text = FormatNumber(0, 4)

        txtDataPrimoCarico.Text = Nothing
        txtDataUltimoCarico.Text = Nothing
        txtTotQtàCaricata.Text = Nothing

        txtCostoMedio.Text = Nothing
        txtCostoUltimo.Text = Nothing
        txtDataUltimoScarico.Text = Nothing
        txtTotQtàScaricata.Text = Nothing
        txtQtàDisponibile.Text = Nothing

        txtIDNominativo.Text = Nothing
        txtIDFornitore.Text = Nothing
        txtIDFornitoreRif.Text = Nothing
        txtFornitore.Text = Nothing
        txtFornitoreRif.Text = Nothing
        txtDescrArticolo.Text = Nothing
        txtLottoSeriale.Text = Nothing
        txtDataScadenza.Text = ""
        txtDataProdLotto.Text = ""
    End Sub
    ''' <summary>
    ''' Selects the warehouse first, then records the supplier ID in txtIDNominativo and loads the
    ''' article through SelezionaArticolo.
    ''' </summary>
    Public Sub VIsualizzaArticolo(intIDArt As Integer, intIDCl As Integer, intIDForn As Integer)

        txtIDArticolo.Text = intIDArt
        _Serv_Backup_Active = clUSB.USB_Serv_Backup_Active
        If _Serv_Backup_Active = True Then
            _colBack = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo =" & "'" & intIDArt & "'")
        End If

        ' A user bound to a warehouse gets that warehouse locked: both the combo and its button
        ' are disabled.
        If MagazzinoAssociatoUtente() <> 0 Then
            cmbMagazzino.Enabled = False
            btnMagazzino.Enabled = False
            Dim intIDMag As Integer = cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'", Nothing)
            cmbMagazzino.SelectedValue = intIDMag
        Else
            Dim intIDMagPred As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
            ' An Integer compared with Nothing is compared with 0, so a missing or zero default
            ' warehouse falls back to ID 1.
            If intIDMagPred <> Nothing Then
                cmbMagazzino.SelectedValue = intIDMagPred
            Else
                cmbMagazzino.SelectedValue = 1
            End If
        End If

        txtIDNominativo.Text = intIDForn

        Dim strFiltri As String
        strFiltri = "AND IDArticolo = '" & intIDArt & "' "

        ' SelezionaArticolo assigns the warehouse selection again, so unless the user is bound to a
        ' warehouse the choice made above is replaced by the default or by the article's own warehouse.
        SelezionaArticolo(SQL_DSArticoli(strFiltri, intIDArt))
    End Sub

    ''' <summary>
    ''' Each input is highlighted with YellowColor while focused and restored with WhiteColor on
    ''' leaving; the same pair repeats for the other inputs below.
    ''' </summary>
    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        YellowColor(txtCodArticolo)
    End Sub

    Private Sub txtCodArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.LostFocus
        WhiteColor(txtCodArticolo)
    End Sub

    Private Sub txtQtà_GotFocus(sender As Object, e As EventArgs) Handles txtQtà.GotFocus
        YellowColor(txtQtà)
    End Sub

    ''' <summary>
    ''' Rewrites the quantity with the "N" format of the current culture, which gives two decimals
    ''' and group separators. For example, 1500 becomes 1.500,00 in an Italian culture. Empty input
    ''' becomes 0. Text that cannot be parsed as a number also becomes 0.
    ''' </summary>
    Private Sub txtQtà_LostFocus(sender As Object, e As EventArgs) Handles txtQtà.LostFocus
        WhiteColor(txtQtà)
        Dim ContScad As Decimal
        ' TryParse gives 0 for empty text and for text that is not a number.
        Decimal.TryParse(txtQtà.Text, ContScad)
        txtQtà.Text = String.Format("{0:N}", ContScad)
    End Sub

    Private Sub txtPrezzoU_GotFocus(sender As Object, e As EventArgs) Handles txtPrezzoU.GotFocus
        YellowColor(txtPrezzoU)
    End Sub

    ''' <summary>
    ''' Recomputes all three price boxes when the net price box loses focus.
    ''' </summary>
    Private Sub txtPrezzoU_LostFocus(sender As Object, e As EventArgs) Handles txtPrezzoU.LostFocus
        WhiteColor(txtPrezzoU)

        PuntoComeVirgolaDecimale(txtPrezzoU)


        'chiAMO LE MIE VARIABILI CONTPREZZO e aliquota.
        Dim ContPrezzo As Decimal
        ' An empty box or a lone comma, which the key filter allows after a digit is deleted,
        ' counts as a price of 0.
        If Len2(txtPrezzoU.Text) = 0 Then
            ContPrezzo = 0
        ElseIf txtPrezzoU.Text = "," Then
            ContPrezzo = 0
        Else
            ContPrezzo = txtPrezzoU.Text
        End If

        Dim intIDIva As Integer = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
        ' An empty txtPrz4Dec means the user typed a new price, because the key handler clears it.
        ' In that case the gross price is worked out from the typed value. Otherwise it is worked
        ' out from the more precise four-decimal value, so digits hidden by rounding are not lost.
        If Len2(txtPrz4Dec.Text) = 0 Then
            txtPrezzoUIvato.Text = FormatNumber(CalcoloIVA(ContPrezzo, intIDIva), SQL_intNumDecPrz) ''06-30-2022 se il dec non è piu 2
        Else
            txtPrezzoUIvato.Text = FormatNumber(CalcoloIVA(CDec(txtPrz4Dec.Text), intIDIva), SQL_intNumDecPrz)
        End If

        ' The net price is shown at the configured decimals, for example 10,5 becomes 10,50 with
        ' two decimals. The four-decimal box is then derived back from the gross figure just
        ' displayed.
        txtPrezzoU.Text = FormatNumber(ContPrezzo, SQL_intNumDecPrz)
        'passo nel campo prezzo 4 dec valore di txtprezzoU senza iva
        txtPrz4Dec.Text = FormatNumber(scorporoIVA(txtPrezzoUIvato.Text, intIDIva), 4)
    End Sub

    Private Sub cmbTipoConto_GotFocus(sender As Object, e As EventArgs) Handles cmbTipoConto.GotFocus
        YellowColor(cmbTipoConto)
    End Sub

    Private Sub cmbTipoConto_LostFocus(sender As Object, e As EventArgs) Handles cmbTipoConto.LostFocus
        WhiteColor(cmbTipoConto)
    End Sub

    Private Sub dteDataOperazione_GotFocus(sender As Object, e As EventArgs) Handles dteDataOperazione.GotFocus
        YellowColor(dteDataOperazione)
    End Sub

    Private Sub dteDataOperazione_LostFocus(sender As Object, e As EventArgs) Handles dteDataOperazione.LostFocus
        WhiteColor(dteDataOperazione)
    End Sub

    ''' <summary>
    ''' Clears the article ID and closes the dialog with a Cancel result.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Call AzzeraVariabili()

        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()

    End Sub
    Public Sub AzzeraVariabili()
        intIDArticolo = 0
    End Sub

    Private Sub cmbMagazzino_GotFocus(sender As Object, e As EventArgs) Handles cmbMagazzino.GotFocus
        YellowColor(cmbMagazzino)
    End Sub

    Private Sub cmbMagazzino_LostFocus(sender As Object, e As EventArgs) Handles cmbMagazzino.LostFocus
        WhiteColor(cmbMagazzino)
    End Sub

    ''' <summary>
    ''' intElementoSel is shared with the warehouse table window: it is zeroed before the window
    ''' opens and read after it returns. The combo is rebound so warehouses added there appear, then
    ''' the returned ID is selected. The shared value is reset to 0 only when it was non-zero.
    ''' </summary>
    Private Sub btnMagazzino_Click(sender As Object, e As EventArgs) Handles btnMagazzino.Click
        intElementoSel = 0
        visTabMagazzini()
        Dim intIDMagPrec As Integer = intIDMagazzino
        Call PopolaCmbMagazzino()
        If intElementoSel = 0 Or intElementoSel = Nothing Then
            cmbMagazzino.SelectedValue = intIDMagPrec
        Else
            cmbMagazzino.SelectedValue = intElementoSel
            intElementoSel = 0
        End If
    End Sub

    Private Sub txtCodBarre_GotFocus(sender As Object, e As EventArgs) Handles txtCodBarre.GotFocus
        YellowColor(txtCodBarre)
    End Sub

    Private Sub txtCodBarre_LostFocus(sender As Object, e As EventArgs) Handles txtCodBarre.LostFocus
        WhiteColor(txtCodBarre)
    End Sub
    ''' <summary>
    ''' Runs on every KeyDown in the barcode box, not only on Enter, so each key looks up the text
    ''' typed so far. Any exception from the lookup or the row reading is shown, and the form
    ''' stays as far as it got.
    ''' </summary>
    Private Sub txtCodBarre_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarre.KeyDown
        Try
            If Len2(txtCodBarre.Text) = 0 Then ' campo vuoto
            Else
                Dim CodBarre As String = Trim(txtCodBarre.Text)
                ' The barcode is mapped to an article ID, and the article is loaded before its
                ' size and colour are applied. SelezionaArticolo resets and rebinds those combos,
                ' so the order matters.
                intIDArticolo = RecuperaIDArtDaBarcode(CodBarre)
                Dim Filtri As String
                Filtri = "AND IDArticolo = '" & intIDArticolo & "' "
                SelezionaArticolo(SQL_DSArticoli(Filtri, intIDArticolo))

                Dim ds As DataSet = DsQueryUnioneBarcode(CodBarre, Nothing)
                Dim intIDColore As Integer
                Dim Colore As String = Nothing
                Dim intIDTaglia As Integer
                Dim tAGLIA As String = Nothing

                ' Every row of the barcode query is visited, and the combo texts end up with the
                ' last row's values. A row without a colour ID keeps the colour and size names set
                ' by an earlier row.
                For I As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    If ds.Tables(0).Rows(I).Item("IDArticolo") Is DBNull.Value OrElse intIDArticolo <> 0 Then
                        ' The item id resolved from the barcode is kept.
                    Else
                        intIDArticolo = ds.Tables(0).Rows(I).Item("IDArticolo")
                    End If
                    If ds.Tables(0).Rows(I).Item("IDColore") IsNot DBNull.Value AndAlso Len2(ds.Tables(0).Rows(I).Item("IDColore")) <> 0 Then
                        If ds.Tables(0).Rows(I).Item("IDColore") IsNot DBNull.Value Then
                            intIDColore = ds.Tables(0).Rows(I).Item("IDColore")
                        End If
                        If ds.Tables(0).Rows(I).Item("IDTaglia") IsNot DBNull.Value Then
                            intIDTaglia = ds.Tables(0).Rows(I).Item("IDTaglia")
                        End If
                        Colore = ds.Tables(0).Rows(I).Item("Colore").ToString
                        tAGLIA = ds.Tables(0).Rows(I).Item("Taglia").ToString
                    End If
                    cmbColori.Text = Colore
                    cmbTaglie.Text = tAGLIA
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows only the search box matching the ScegliCodArtBarcode text and gives it focus. Any
    ''' other text leaves visibility and focus unchanged.
    ''' </summary>
    Public Sub Scegli_CodArt_Barcode()
        Select Case ScegliCodArtBarcode
            Case "Cerca per Codice Articolo"
                txtCodArticolo.Visible = True
                txtCodBarre.Visible = False
                txtCodArticolo.Focus()

            Case "Cerca per Barre"
                txtCodArticolo.Visible = False
                txtCodBarre.Visible = True
                txtCodBarre.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Binds the warehouse combo so that SelectedValue is an IDMagazzino. It must run before any
    ''' code assigns cmbMagazzino.SelectedValue, or the assignment matches nothing.
    ''' </summary>
    Public Sub PopolaCmbMagazzino()

        Dim ds As DataSet = SQL_DSTabMagazzini(Nothing)

        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
        cmbMagazzino.DataSource = ds.Tables("TabMagazzini")

    End Sub

    ''' <summary>
    ''' Binds account types with IDTipoConto as the value that SelezionaArticolo assigns from the
    ''' article or from the parameters.
    ''' </summary>
    Public Sub PopolaTipoConto()

        Dim ds As DataSet = DS_Tab_TipoConto(Nothing, Nothing)

        cmbTipoConto.DataSource = ds.Tables("Tab_TipoConto")
        cmbTipoConto.DisplayMember = "Descrizione"
        cmbTipoConto.ValueMember = "IDTipoConto"

    End Sub
    ''' <summary>
    ''' Binds VAT codes with IDCodiceIva as the value used both by SelezionaArticolo and by the
    ''' price calculation in txtPrezzoU_LostFocus.
    ''' </summary>
    Public Sub PopolaCmbIva()
        Dim ds As DataSet = SQL_DSTabellaCodiciIva(Nothing)

        cmbCodiceIVA.DataSource = ds.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        cmbCodiceIVA.ValueMember = "IDCodiceIva"

    End Sub
    ''' <summary>
    ''' Allows digits, backspace (8), code 24, and one decimal comma that is not at the start. A
    ''' typed dot is turned into a comma. For example, in "12," a further dot becomes a comma, and
    ''' it is blocked because IndexOf(",") returns 2. Any refused key is replaced by character code
    ''' 0.
    ''' </summary>
    Private Sub txtPrezzoU_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrezzoU.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then

            KeyAscii = 0

        ElseIf KeyAscii > 57 Then

            KeyAscii = 0

        End If

        If e.KeyChar = "." Then
            KeyAscii = 44
        End If

        If Me.txtPrezzoU.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0
        If KeyAscii = 44 And Me.txtPrezzoU.Text.IndexOf(",") >= 0 Then KeyAscii = 0


        e.KeyChar = Chr(KeyAscii)
        ' Clearing txtPrz4Dec tells txtPrezzoU_LostFocus to compute from the typed price rather
        ' than the stored four-decimal one.
        txtPrz4Dec.Text = Nothing '' serve a contare il nuovo prezzo inserito e non quello visibile in txtprz4dec
    End Sub
    ''' <summary>
    ''' Looks up on Enter only. An exact code match is loaded directly. If there is no exact match
    ''' but some codes start with the text, the small article list opens and the ID it leaves in
    ''' intElementoSel is loaded. If nothing matches, nothing changes.
    ''' </summary>
    Private Sub txtCodArticolo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodArticolo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Len2(txtCodArticolo.Text) = 0 Then ' campo vuoto
                txtCodArticolo.Focus()
            Else

                If SQL_VerEsistenzaCodArt(Trim(txtCodArticolo.Text), Nothing) = False Then
                    If SQL_VerEsistenzaCodArtCheIniziaPer(Trim(txtCodArticolo.Text)) = True Then
                        visElencoArticoli_Small(Me, 0, Trim(txtCodArticolo.Text), Nothing, 0)
                        Dim Filtri As String
                        intIDArticolo = intElementoSel
                        Filtri = "AND IDArticolo = '" & intIDArticolo & "' "
                        txtIDArticolo.Text = intIDArticolo
                        SelezionaArticolo(SQL_DSArticoli(Filtri, intIDArticolo))
                    End If
                Else
                    Dim Filtri As String
                    Filtri = "AND CodiceArticolo = '" & Trim(Apici(txtCodArticolo.Text)) & "' "
                    ' The exact-code path filters by CodiceArticolo and passes 0 as the ID.
                    SelezionaArticolo(SQL_DSArticoli(Filtri, 0))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every row of the dataset overwrites the same fields, so the last row wins. With an empty
    ''' result the fields keep their contents, and the type check below uses the previously stored
    ''' intIDTipologiaArt.
    ''' </summary>
    Public Sub SelezionaArticolo(ds As DataSet)
        ' Unless the user is bound to a warehouse, any warehouse selected before the call is
        ' replaced here by the default warehouse, or by ID 1 when the default is 0.
        Dim blnMagUtente As Boolean = MagazzinoAssociatoUtente() <> 0
        If Not blnMagUtente Then
            Dim intIDMagPredef As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
            cmbMagazzino.SelectedValue = If(intIDMagPredef <> 0, intIDMagPredef, 1)
        End If
        Dim intIDIvaArticolo As Integer
        Dim intIDContoArticolo As Integer
        Dim intIDMagArticolo As Integer
        For I As Integer = 0 To ds.Tables(0).Rows.Count - 1
            intIDTipologiaArt = ds.Tables(0).Rows(I).Item("IDTipologiaArticolo")
            txtIDArticolo.Text = ds.Tables(0).Rows(I).Item("IDArticolo")
            txtCodArticolo.Text = ds.Tables(0).Rows(I).Item("CodiceArticolo").ToString
            txtDescrArticolo.Text = ds.Tables(0).Rows(I).Item("Descrizione").ToString
            If ds.Tables(0).Rows(I).Item("IDTaglia") Is DBNull.Value Then
                intIDTaglia = Nothing
            Else
                intIDTaglia = ds.Tables(0).Rows(I).Item("IDTaglia")
            End If
            If ds.Tables(0).Rows(I).Item("IDMagazzinoAssociato") Is DBNull.Value Then
                intIDMagArticolo = Nothing
            Else
                intIDMagArticolo = ds.Tables(0).Rows(I).Item("IDMagazzinoAssociato")
            End If

            ' IDCodiceIva is read without a DBNull check, so a null VAT code makes the conversion
            ' to Integer throw.
            intIDIvaArticolo = ds.Tables(0).Rows(I).Item("IDCodiceIva")
            cmbCodiceIVA.SelectedValue = intIDIvaArticolo
            ' A missing or zero sales account falls back to IDContoVend from the parameters.
            If ds.Tables(0).Rows(I).Item("IDContoVendita") Is DBNull.Value OrElse ds.Tables(0).Rows(I).Item("IDContoVendita") = 0 Then
                intIDContoArticolo = cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)
            Else
                intIDContoArticolo = Trim(ds.Tables(0).Rows(I).Item("IDContoVendita"))
            End If
            cmbTipoConto.SelectedValue = intIDContoArticolo
        Next
        ' All type-specific controls are disabled and the prices zeroed first, so only the branch
        ' below re-enables anything. Types other than 2, 3 and 4 keep everything disabled.
        txtLottoSeriale.Enabled = False
        btnApriElencoSerialiLotti.Enabled = False
        txtDataScadenza.Enabled = False
        dteDataScad.Enabled = False
        txtDataProdLotto.Enabled = False
        dteDataProd.Enabled = False

        cmbTaglie.Enabled = False
        cmbColori.Enabled = False
        btnColori.Enabled = False


        txtPrz4Dec.Text = FormatNumber(0, 4)
        txtPrezzoU.Text = FormatNumber(0, SQL_intNumDecPrz)
        txtPrezzoUIvato.Text = FormatNumber(0, SQL_intNumDecPrz)


        ' Type 2 enables lot/serial together with expiry and production dates. Type 3 enables
        ' lot/serial only. Type 4 enables size and colour and fills both lists from the article's
        ' IDTaglia.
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

        ' The article's associated warehouse wins unless the user is bound to a warehouse. Otherwise
        ' the combo's current selection is kept. Assigning SelectedValue can also raise
        ' SelectedIndexChanged, which refreshes the stock figures too.
        If intIDMagArticolo <> Nothing AndAlso Not blnMagUtente Then
            intIDMagazzino = intIDMagArticolo
        Else
            intIDMagazzino = cmbMagazzino.SelectedValue
        End If
        cmbMagazzino.SelectedValue = intIDMagazzino
        AggiornaSituazionaMagazzino(intIDMagazzino)
    End Sub

    ''' <summary>
    ''' Every change of selection, including ones made in code, stores the new warehouse ID and
    ''' reloads its stock situation.
    ''' </summary>
    Private Sub cmbMagazzino_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMagazzino.SelectedIndexChanged
        intIDMagazzino = cmbMagazzino.SelectedValue
        AggiornaSituazionaMagazzino(intIDMagazzino)
    End Sub
End Class
