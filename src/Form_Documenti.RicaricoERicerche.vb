Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblPartiteAperteCliente As Label

    ''' <summary>
    ''' Checks one grid row against the minimum markup from the configuration file and shows an
    ''' auto-closing warning when it is lower, returning True only in that case. A row with article
    ''' ID 0 returns False, and any exception also returns False with no message; this includes a
    ''' supplier price of zero, whose Decimal division throws.
    ''' </summary>
    Public Function VerificaPercentualeRicaricoMinimoInCella(ByVal numRiga As Integer) As Boolean
        Try
            Dim decPrzFornitore As Decimal
            Dim decPercRic As Decimal
            Dim decPercRicSuPrzFor As Decimal
            Dim decPrzImponib As Decimal = dgDettagli.Item(nCol_PrzIvaEscl, numRiga).Value
            Dim IntIDART As Integer = dgDettagli.Item(nCol_IDarticolo, numRiga).Value
            If IntIDART = 0 Then Exit Function

            '1)- Ricavo prezzo fornitore dal sql
            decPrzFornitore = cl._sqlScalar_dec("SELECT PrezzoFornitore FROM ARTICOLI WHERE IDArticolo = " & IntIDART & "")

            '2 - calcolo ricarico percentuale in base al prezzo di acquisto dovuto dal ns fornitore
            decPercRic = (decPrzImponib - decPrzFornitore) / decPrzFornitore * 100
            ' Markup is computed on the supplier price and rounded to a whole number before
            ' comparing. A net price of 100 over a supplier price of 80 gives (100 - 80) / 80 *
            ' 100 = 25, so with a configured minimum of 30 the row is flagged. FormatNumber
            ' returns text, which is converted back to Decimal here.
            decPercRicSuPrzFor = FormatNumber(decPercRic, 0)

            '3 -verifico quanto me lo trovo nel file di conf e comparo
            Dim decPercRicMin As Decimal = Mod_CreaFileConfig._VisStatoCampoTesto("txtPercRicaricoMinimo", "")
            ' Only a strictly lower markup triggers the warning, so a markup equal to the minimum
            ' passes.
            If decPercRicSuPrzFor < decPercRicMin Then
                MessageBoxAutoClose.Show("È stato inserito un ricarico del " & decPercRicSuPrzFor & "%", "Attenzione")
                VerificaPercentualeRicaricoMinimoInCella = True
            Else
                VerificaPercentualeRicaricoMinimoInCella = False
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Walks every grid row. For articles whose GestQtaPerConfezione flag is set, it checks that
    ''' the package count is a whole number and paints the Quantità cell red when it is not and
    ''' white when it is. Returns True when at least one row was flagged. Rows with article 0 or a
    ''' null package count are skipped, and an exception returns whether a row was flagged so far.
    ''' </summary>
    Public Function VerificaInserimentoCorrettoNColliDaQtaInserita() As Boolean
        Dim intIDarticolo As Integer
        Dim k As Integer

        Dim bitTest As Boolean = False
        Try
            Do Until k = dgDettagli.RowCount
                intIDarticolo = dgDettagli.Item(nCol_IDarticolo, k).Value
                If intIDarticolo = 0 Then
                Else
                    Dim bitGestQtaPerConfezione As Boolean = cl.sqlScalar_bit("SELECT GestQtaPerConfezione FROM ARTICOLI WHERE IDArticolo = " & intIDarticolo & "")
                    If bitGestQtaPerConfezione = True Then
                        If Not IsDBNull(dgDettagli.Item(ncol_NumColli, k).Value) Then
                            Dim sngNumColli As Single = dgDettagli.Item(ncol_NumColli, k).Value
                            ' Assigning the Single to an Integer rounds it, so any fractional part
                            ' makes the two values differ. For example, 2.5 packages rounds to 2
                            ' and is flagged, while 3 stays 3 and passes.
                            Dim sngNumInt As Integer = sngNumColli
                            If sngNumColli <> sngNumInt Then
                                bitTest = True
                                dgDettagli.Rows(k).Cells("Quantità").Style.BackColor = Color.Red
                            Else
                                dgDettagli.Rows(k).Cells("Quantità").Style.BackColor = Color.White
                            End If
                        End If
                    End If
                End If
                k = k + 1
            Loop
        Catch ex As Exception
        End Try
        Return bitTest
    End Function

    ''' <summary>
    ''' Whole-document version of the markup check. The minimum is read once from the configuration,
    ''' every row with a non-zero article is compared, both price cells of a row below the minimum
    ''' turn red, and the other rows are reset to white. Returns True if any row was below and shows
    ''' no message. A row whose check throws, such as one with a supplier price of zero, is skipped
    ''' and keeps its colour; any other exception returns whether a row was below so far.
    ''' </summary>
    Public Function VerificaPercentualeRicaricoMinimoInDoc() As Boolean
        Dim decPercRicMin As Decimal = Mod_CreaFileConfig._VisStatoCampoTesto("txtPercRicaricoMinimo", "")
        Dim intIDART As Integer
        Dim decPrzFornitore As Decimal
        Dim decPercRicSuPrzFor As Decimal
        Dim k As Integer
        Dim bitTest As Boolean = False
        Try
            Do Until k = dgDettagli.RowCount
                intIDART = dgDettagli.Item(nCol_IDarticolo, k).Value
                If intIDART = 0 Then
                Else
                    Try
                    Dim decPrzImponib As Decimal = dgDettagli.Item(nCol_PrzIvaEscl, k).Value
                    '1)- Ricavo prezzo fornitore dal sql
                    decPrzFornitore = cl._sqlScalar_dec("SELECT PrezzoFornitore FROM ARTICOLI WHERE IDArticolo = " & intIDART & "")
                    '2 - calcolo ricarico percentuale in base al prezzo di acquisto dovuto dal ns fornitore
                    decPercRicSuPrzFor = FormatNumber((decPrzImponib - decPrzFornitore) / decPrzFornitore * 100, 0)
                    '3 -verifico quanto me lo trovo nel file di conf e comparo
                    If decPercRicSuPrzFor < decPercRicMin Then
                        bitTest = True
                        dgDettagli.Rows(k).Cells("PrzIvaEscl").Style.BackColor = Color.Red
                        dgDettagli.Rows(k).Cells("PrzIvaIncl").Style.BackColor = Color.Red
                    Else
                        dgDettagli.Rows(k).Cells("PrzIvaEscl").Style.BackColor = Color.White
                        dgDettagli.Rows(k).Cells("PrzIvaIncl").Style.BackColor = Color.White
                    End If
                    Catch exRiga As Exception
                    End Try
                End If
                k = k + 1
            Loop
        Catch ex As Exception
        End Try
        Return bitTest
    End Function

    ''' <summary>
    ''' Opens the scanning dialog modally, giving it the customer's folder, this document's ID and
    ''' the table name, so acquired files are stored against the document. With no customer
    ''' selected, the folder is resolved for ID 0.
    ''' </summary>
    Private Sub btnAcquisisci_Click(sender As Object, e As EventArgs) Handles btnAcquisisci.Click
        Dim IntIDanagrafica As Integer
        If Len2(txtIDAnagrafica.Text) = 0 Then
            IntIDanagrafica = 0
        Else
            IntIDanagrafica = txtIDAnagrafica.Text
        End If
        Dim strPathCliente As String = _pathcartellaNominativo(IntIDanagrafica)

        Dim frm As New frmScansiona()
        frm.Owner = Me
        frm._strCartellaCLiente = strPathCliente
        frm._intIDTabella = intIDDocumento
        frm._NomeTabella = "TabDocumenti"
        frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Maximizes the window when the configuration asks for it, then puts the cursor in the
    ''' customer name box so that typing starts a customer search.
    ''' </summary>
    Private Sub Form_Documenti_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Mod_CreaFileConfig._VisStatoCheckBox("chkMaxDocVendita", "") = True Then
            WindowState = FormWindowState.Maximized
        End If
        txtNomInModifica.Focus()
    End Sub

    ''' <summary>
    ''' For document type 1 only, shows the Col_InVisione column when the chosen transport cause has
    ''' code VISIONE and hides it for any other cause. A cause ID of 0 leaves the column as it was.
    ''' </summary>
    Private Sub cmbCausale_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbCausale.SelectionChangeCommitted
        If intTipoDocumento = eTipoDoc.Ddt Then
            Dim intIDCausale As Integer
            intIDCausale = cmbCausale.SelectedValue
            If intIDCausale = 0 Then
            Else
                Dim strCodTrasporto As String = cl.sqlScalar_str("SELECT CodTrasporto FROM TabCausaleTrasporto WHERE IDCausale = " & intIDCausale & "")
                If strCodTrasporto = "VISIONE" Then
                    dgDettagli.Columns("Col_InVisione").Visible = True
                Else
                    dgDettagli.Columns("Col_InVisione").Visible = False
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Numeric filter for grid editing controls. It acts only when the current cell is a quantity,
    ''' package, price, fixed commission or discount column, and it discards a key by rewriting
    ''' e.KeyChar to character 0.
    ''' </summary>
    Private Sub TextBox_KeyPress(sender As Object, ByVal e As KeyPressEventArgs)
        'controllo qui solo se i campi della datagrid sono numerici

        Dim ncol As Integer = dgDettagli.CurrentCell.ColumnIndex
        If ncol = nCol_Quantità Or ncol = ncol_NumColli Or ncol = nCol_PrzIvaEscl Or ncol = ncol_PrzIvaIncl Or ncol = ncol_ProvvigioneFissa Or ncol = nCol_Sconto1 Or ncol = nCol_Sconto2 Or ncol = nCol_Sconto3 Or ncol = nCol_Sconto4 Or ncol = nCol_Sconto5 Then
            Dim intASCii As Short
            Dim obj As TextBox
            obj = CType(sender, TextBox)

            AddHandler obj.KeyPress, AddressOf TextBox_KeyPress
            intASCii = Asc(e.KeyChar)

            ' Digits 48 to 57 pass. Below 48, only backspace, comma, minus, dot and the copy, cut
            ' and paste control codes survive; everything else, including Enter, becomes 0.
            If intASCii < 48 And intASCii <> 24 And intASCii <> 8 And intASCii <> 44 And intASCii <> 45 And intASCii <> 46 And intASCii <> 3 And intASCii <> 22 Then
                ' se il tasto spinto non è compreso tra 0 e 9, INCOLLA, ritorno, CANC, punto, tasto backspace, copia, paste o la virgola lo annullo.
                intASCii = 0
            ElseIf intASCii > 57 Then
                '  lo annullo
                intASCii = 0
            End If

            ' A dot is turned into a comma, so typing 12.5 produces 12,5, and both separators
            ' count against the single-comma rule below.
            If e.KeyChar = "." Then
                'trasformo il punto in virgola
                intASCii = 44
            End If

            ' Only one comma and one minus sign may appear anywhere in the text; a second one is
            ' discarded.
            If intASCii = 44 And obj.Text.IndexOf(",") >= 0 Then
                '  se è gia presente una virgola lo annullo
                intASCii = 0
            End If

            If intASCii = 45 And obj.Text.IndexOf("-") >= 0 Then
                '  se è gia presente - lo annullo
                intASCii = 0
            End If
            ' A paste is allowed only if the whole clipboard text passes IsNumeric; otherwise the
            ' paste keystroke is discarded.
            If intASCii = 22 Then
                'INCOLLA
                Dim TipoDatoIncollato As String = My.Computer.Clipboard.GetText()

                If IsNumeric(TipoDatoIncollato) = False Then
                    intASCii = 0
                End If

            End If
            e.KeyChar = Chr(intASCii)

            RemoveHandler obj.KeyPress, AddressOf TextBox_KeyPress
        End If

    End Sub

    ''' <summary>
    ''' Shows the customer's total open balance in the label. When VisMexGarsavia is True, it compares
    ''' that balance with the credit limit from ANAGRAFICA, reading only rows whose bitAttivaGarsavia is
    ''' True. A limit of zero skips the check; otherwise a balance above the limit, for example
    ''' 6,200 against 5,000, raises an auto-closing warning showing both amounts.
    ''' </summary>
    Public Sub FiltraPartiteAperte(ByVal IdCliente As Integer, ByVal VisMexGarsavia As Boolean)
        '--> filtro sql tutte le partite aperte al cliente
        Dim decSommaTotResiduoIVA As Decimal
        decSommaTotResiduoIVA = SQL_SommaTotDocResiduoPerIDAnagrafica(IdCliente)
        ' Amounts are formatted with the document-total decimal count and the current currency
        ' type.
        LblPartiteAperteCliente.Text = "Tot. Partite Aperte Cliente: " & Format(decSommaTotResiduoIVA, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))

        If VisMexGarsavia = True Then
            Dim decGarsavia As Decimal = cl._sqlScalar_dec("SELECT Garsavia FROM ANAGRAFICA WHERE IDAnagrafica = " & IdCliente & " AND bitAttivaGarsavia = 'True' ")

            If decGarsavia = 0 Then
            Else
                If decSommaTotResiduoIVA > decGarsavia Then
                    MessageBoxAutoClose.Show("Attenzione il cliente ha superato il valore di Garsavia impostato!" & vbCrLf _
                                           & vbCrLf _
                                           & "Garsavia: " & Format(decGarsavia, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)) & vbCrLf _
                                           & "Partite Aperte: " & Format(decSommaTotResiduoIVA, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)), "Attenzione")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the name search in association mode, which requires a registered customer: an empty ID
    ''' or "0" only shows a warning. The new, OK, print and delete buttons are hidden, so the only
    ''' action left is associating a name with the document.
    ''' </summary>
    Private Sub btnApriEAssociaNominativoAlDoc_Click(sender As Object, e As EventArgs) Handles btnApriEAssociaNominativoAlDoc.Click
        If Len2(txtIDAnagrafica.Text) = 0 Or txtIDAnagrafica.Text = "0" Then
            MessageBoxAutoClose.Show("Selezionare o Registrare prima il cliente!", "Attenzione")
        Else
            Dim intIDAnagrafica As Integer = Convert.ToInt32(txtIDAnagrafica.Text)
            ' Resetting intElementoSel keeps a selection from an earlier search from being read as
            ' the result of this one.
            intElementoSel = 0     '--azzerare le selezioni effettuate in precedenza
            Dim frmricerca As New Form_RicercaNominativi
            frmricerca.Visualizza(Me, 0, 0)
            frmricerca.Owner = Me
            frmricerca.bitApriXAssociazNominativo = True
            frmricerca.btnNewCliente.Visible = False 'disattivo per adesso il pulsante diretto
            frmricerca.OK_Button.Visible = False
            frmricerca.btnAnteprimaStampa.Visible = False
            frmricerca.btnElimina.Visible = False
            frmricerca.btnAssociaNominativo.Visible = True
            frmricerca.ShowDialog()
        End If
    End Sub

    Private Sub lnkEliminaAssoc_Click(sender As Object, e As EventArgs) Handles lnkEliminaAssoc.Click
        txtIDNominativoAssociatoAlDoc.Text = Nothing
        txtNominativoAssociatoAlDoc.Text = Nothing
    End Sub

    ''' <summary>
    ''' Stores the new checkbox state in the configuration under this form's Name before applying it
    ''' to the totals and the grid.
    ''' </summary>
    Private Sub chkMostraCostiRicavi_Click(sender As Object, e As EventArgs) Handles chkMostraCostiRicavi.Click
        Mod_CreaFileConfig._Agg_StatoCheckBox("chkMostraCostiRicavi", Name, chkMostraCostiRicavi.Checked)
        MostraNascondiTextEColonneCostiRIcavi()
    End Sub

    ''' <summary>
    ''' Swaps two sets of total boxes so that exactly one set is visible at a time. When checked,
    ''' the real cost, revenue and percentage totals and the TotImponibileRicavo column are shown.
    ''' Otherwise the _Zero boxes take their place and the column is hidden.
    ''' </summary>
    Public Sub MostraNascondiTextEColonneCostiRIcavi()
        If chkMostraCostiRicavi.Checked = True Then
            txtTotCosto_Zero.Visible = False
            txtTotRicavo_zero.Visible = False
            txtTotPercRIcavo_Zero.Visible = False
            txtTotCosto.Visible = True
            txtTotRicavo.Visible = True
            txtTotPercRIcavo.Visible = True
            dgDettagli.Columns("TotImponibileRicavo").Visible = True
        Else
            txtTotCosto_Zero.Visible = True
            txtTotRicavo_zero.Visible = True
            txtTotPercRIcavo_Zero.Visible = True
            txtTotCosto.Visible = False
            txtTotRicavo.Visible = False
            txtTotPercRIcavo.Visible = False
            dgDettagli.Columns("TotImponibileRicavo").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens quick registration of a new name, passing 2 as the customer/supplier type for document
    ''' types 14 and 4 and 1 for all others. Afterwards, intElementoSel decides the outcome: zero
    ''' restores the trimmed text typed before, while any other ID loads that customer and applies
    ''' its default payments.
    ''' </summary>
    Private Sub lblRegNuovo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblRegNuovo.LinkClicked
        If intTipoDocumento = eTipoDoc.DocumentoDiTrasportoFornitore Or intTipoDocumento = eTipoDoc.OrdineAlFornitore Then
            AperturaForm.ApriRegRapidaNOminativo(Me, intTipoDocumento, 2, True, 0)  '--parametri passati (intTipoDoc,intTipoClienteFornitore,bitAperturaNuovo) 
        Else
            AperturaForm.ApriRegRapidaNOminativo(Me, intTipoDocumento, 1, True, 0)  '--parametri passati (intTipoDoc,intTipoClienteFornitore,bitAperturaNuovo) 
        End If
        Dim strTestoInSerito As String = Trim(txtNomInModifica.Text)
        If intElementoSel = 0 Or intElementoSel = Nothing Then
            'se non è stato selezionato niente rimetto quello che avevo scritto prima
            If Len2(strTestoInSerito) = 0 Then
                txtNomInModifica.Text = Nothing
            Else
                txtNomInModifica.Text = strTestoInSerito
            End If
        Else
            FiltraDatiCliente(intElementoSel)
            InserisciPagamentiPredefinitiAutom()
        End If
    End Sub

    ''' <summary>
    ''' The box is yellow while focused and turns white on leaving, the same as the customer name
    ''' box.
    ''' </summary>
    Private Sub txtDescrArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtDescrArticolo.GotFocus
        YellowColor(txtDescrArticolo)
    End Sub

    Private Sub txtDescrArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtDescrArticolo.LostFocus
        WhiteColor(txtDescrArticolo)
    End Sub

    ''' <summary>
    ''' After the article popup opens, focus is put back on the description box so further typing
    ''' reaches it.
    ''' </summary>
    Private Sub btnApriDlgArticolo_Click(sender As Object, e As EventArgs) Handles btnApriDlgArticolo.Click
        ApriDLgRicercaArticolo(Nothing)
        txtDescrArticolo.Focus()
    End Sub

    ''' <summary>
    ''' Backspace clears the whole article selection at once, not one character, and resets prices
    ''' to zero and quantity to 1. Down opens the article search. Enter opens it only when no
    ''' article is chosen yet; otherwise Enter records txtDescrArticolo in txtFocusSu and moves to
    ''' the next control.
    ''' </summary>
    Private Sub txtDescrArticolo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrArticolo.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                '--azzero
                txtDescrArticolo.Text = Nothing
                txtIDArticolo.Text = Nothing
                txtPrz4Dec.Text = 0
                txtPrezzo.Text = FormatNumber(0, SQL_intNumDecPrz)
                txtPrezzoIvato.Text = FormatNumber(0, SQL_intNumDecPrz)
                txtQta.Text = "1"
            Case Keys.Down
                If Len2(txtDescrArticolo.Text) = 0 Then
                    ApriDLgRicercaArticolo(Nothing)
                Else
                    ApriDLgRicercaArticolo(txtDescrArticolo.Text)
                End If
            Case Keys.Tab
                '--permette di andare nella sottomaschera solo se le combo non sono vuote
                SelectNextControl(CType(sender, Control), True, True, True, True)
            Case Keys.Enter
                If Len2(txtIDArticolo.Text) = 0 Or txtIDArticolo.Text = "0" Then
                    ApriDLgRicercaArticolo(Nothing)
                Else
                    'tasto INVIO
                    txtFocusSu.Text = "txtDescrArticolo"
                    '--permette di andare nella sottomaschera solo se le combo non sono vuote
                    SelectNextControl(CType(sender, Control), True, True, True, True)
                End If
            ' Keypad keys map to their digit: Keys.NumPad5 is 101, and 101 - 48 gives 53, the
            ' character "5", which then seeds the article search.
            Case Keys.NumPad0, Keys.NumPad1, Keys.NumPad2, Keys.NumPad3, Keys.NumPad4,
           Keys.NumPad5, Keys.NumPad6, Keys.NumPad7, Keys.NumPad8, Keys.NumPad9
                Dim tasto = e.KeyCode
                Dim result = tasto - 48
                Dim charvalue As Char = Convert.ToChar(result)
                If e.KeyCode <> Keys.Back Then
                    ApriDLgRicercaArticolo(charvalue)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Any printable key or a paste opens the article search, seeded with that character or with
    ''' the clipboard text, so typing in the description box always moves into the popup. Enter
    ''' opens it empty.
    ''' </summary>
    Private Sub txtDescrArticolo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescrArticolo.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ApriDLgRicercaArticolo(Nothing)
            Exit Sub
        End If

        Dim intChiave As Short = Asc(e.KeyChar)
        Select Case intChiave
            Case 22
                'INCOLLA
                Dim TipoDatoIncollato As String = My.Computer.Clipboard.GetText()
                ApriDLgRicercaArticolo(TipoDatoIncollato)
            ' The listed control codes are ignored so that copy, cut, undo and backspace do not
            ' open the popup; backspace is handled in KeyDown.
            Case 3, 24, 26, 8, 17
            'INCOLLA ,COPIA,CTR-X,CANC,CTRL-Z
            Case Else
                Dim strvalore As String = e.KeyChar
                ApriDLgRicercaArticolo(strvalore)
        End Select
    End Sub

    ''' <summary>
    ''' Opens the article popup unless one is already open, which keeps repeated keystrokes from
    ''' stacking popups. intElementoSel is cleared first so the popup's choice is read fresh.
    ''' </summary>
    Public Sub ApriDLgRicercaArticolo(ByVal strCarattere As String)
        If VerificaFormAperto("dlgArticoli") = True Then Exit Sub
        intElementoSel = 0  '--azzerare le selezioni effettuate in precedenza

        VisualizzaFormDlgArticoli(strCarattere)
    End Sub

    ''' <summary>
    ''' Places the modeless article popup over the description box, as wide as the box and 300
    ''' pixels high. The seed text goes in its search box with the caret after it, so typing
    ''' continues there. The coordinate strings become integers when the Point is built.
    ''' </summary>
    Public Sub VisualizzaFormDlgArticoli(ByVal strCarattere As String)

        Dim Segnalibro_X As String
        Dim Segnalibro_Y As String

        Segnalibro_X = Recuperacoordinate_Oggetto(txtDescrArticolo, "X")
        Segnalibro_Y = Recuperacoordinate_Oggetto(txtDescrArticolo, "Y")
        Dim intLarghezzaForm As Integer = txtDescrArticolo.Width

        Dim frm As New dlgArticoli
        frm.Owner = Me
        frm.Location = New Point(Segnalibro_X, Segnalibro_Y)
        frm.ClientSize = New System.Drawing.Size(intLarghezzaForm, 300)
        frm.txtCercaXDescr.Text = Trim(strCarattere)
        frm.txtCercaXDescr.SelectionStart = frm.txtCercaXDescr.Text.Length

        frm.Visualizza(Me, intTipoDocumento, 1, Trim(txtDescrArticolo.Text), "Descrizione")
        frm.Show()

    End Sub

    ''' <summary>
    ''' Fills the entry fields for the article chosen in the popup, but only while bitAvviaFiltro is
    ''' True. It reads the customer from txtIDAnagrafica, decides the VAT code, lets
    ''' ClassUltimoPrezzo compute net and gross unit prices from the article row, then picks a
    ''' warehouse and, for document type 4, the reorder quantity. An empty or non-numeric customer
    ''' ID throws at the conversion; any exception clears the prices and shows a warning.
    ''' </summary>
    Public Sub txtInserimentorapido(intIDArt As Integer)  '--mi serve per la ricerca articoli
        Try
            If bitAvviaFiltro = False Then Exit Sub
            Dim IntIDlistino As Integer = Convert.ToInt32(cmbListino.SelectedValue)
            Dim decPrz As Decimal
            Dim decPrzIvato As Decimal
            Dim IntIDMagazzino As Integer
            Dim intIDCodIVA As Integer
            intIDCliente = Convert.ToInt32(txtIDAnagrafica.Text)
            If Len2(txtDescrArticolo.Text) = 0 Then
                ' An empty description discards the passed ID: it becomes 0, and the remaining
                ' lookups run for article 0.
                intIDArt = Nothing
                txtIDArticolo.Text = intIDArt
            Else
                txtIDArticolo.Text = intIDArt
            End If

            '--Procedura ACQUISISCE Form modificato --> '//ULTIMO PREZZO
            '--29/03/2022- modificata l'ivaPredefinita nella ricerca dell'ultimo prezzo, ovviamente la do solo per tutti i doc di vendita
            Dim bitIVAPredefinita As Boolean = cl.sqlScalar_bit("SELECT SelezionataIVA FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDCliente & "")
            ' When the customer has a preset VAT, that code is used and kept. Otherwise the price
            ' list entry supplies it, and ClassUltimoPrezzo may replace it below.
            If bitIVAPredefinita = True Then
                intIDCodIVA = Mod_FunzioniSQL.SQL_IvaPredefinitaCliente(intIDCliente)
            Else
                intIDCodIVA = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabListiniPrezzi WHERE IDArticolo = " & intIDArt & " AND IDListino = " & IntIDlistino & "", Nothing)
            End If

            Dim strsqlDTReader As String = " SELECT PrezzoFornitore, PrezzoFornitoreIvato, SoggDetrFiscale, PercDetrFiscale, Sc1Art, Sc2Art, Sc3Art  FROM ARTICOLI WHERE IDArticolo = " & intIDArt & ""
            Dim cmd As SqlClient.SqlCommand
            cmd = cl._command_for_SqlDataReader(strsqlDTReader, Nothing, Nothing, 0)
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' If no row is read, the prices stay 0 and the VAT code keeps its earlier value; if
            ' several rows came back, the last one would win.
            While dr.Read
                Dim obj As New ClassUltimoPrezzo
                obj.IntTipoDocumento = intTipoDocumento
                obj.IntIDCliente = Convert.ToInt32(txtIDAnagrafica.Text)
                ' The same anagrafica ID is given to both the customer and the supplier fields.
                obj.IntIDFornitore = Convert.ToInt32(txtIDAnagrafica.Text)
                obj.IntIDArticolo = intIDArt
                obj.BitIVAPredefinita = bitIVAPredefinita
                obj.IntIDCIva = intIDCodIVA
                obj.IntIDListino = IntIDlistino
                obj.ValorizzaPrezzi(dr)
                decPrz = obj.ValprzUnit
                decPrzIvato = obj.ValprzUnitIvato
                If bitIVAPredefinita = False Then
                    intIDCodIVA = obj.IntIDCIva
                End If
            End While
            dr.Close()
            '--se non è selazionato il magazzino lo prendo da qui
            IntIDMagazzino = cl._sqlScalar_int("SELECT IDMagazzinoAssociato FROM ARTICOLI WHERE IDArticolo = " & intIDArt & "", Nothing)
            ' Warehouse fallback order: the article's associated warehouse, then IDMagazzinoPredef
            ' from TAB_PARAMETRI, then value 1.
            If IntIDMagazzino <> 0 Then
                cmbMagazzino.SelectedValue = IntIDMagazzino
            Else
                Dim IntIDMagazzinoPredefinito As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
                If IntIDMagazzinoPredefinito <> 0 Then
                    cmbMagazzino.SelectedValue = IntIDMagazzinoPredefinito
                Else
                    cmbMagazzino.SelectedValue = 1
                End If
            End If
            ' txtPrz4Dec keeps the unrounded price, while the visible boxes are formatted to
            ' SQL_intNumDecPrz decimals; for example, 12.3456 is shown as 12.35 with two decimals.
            txtPrz4Dec.Text = decPrz
            txtPrezzo.Text = FormatNumber(decPrz, SQL_intNumDecPrz)
            txtPrezzoIvato.Text = FormatNumber(decPrzIvato, SQL_intNumDecPrz)
            '--aggiorno quantità ordine con quella di riordino
            If intTipoDocumento = eTipoDoc.OrdineAlFornitore Then
                Dim intQtaRiordino As Integer = cl._sqlScalar_int("SELECT QtàRiordino FROM ARTICOLI WHERE IDArticolo = " & intIDArt & " ", Nothing)
                ' A reorder quantity of zero keeps whatever quantity is already in txtQta.
                If intQtaRiordino = 0 Then
                Else
                    txtQta.Text = intQtaRiordino
                End If
            End If
        Catch ex As Exception
            txtPrz4Dec.Text = 0
            txtPrezzo.Text = FormatNumber(0, SQL_intNumDecPrz)
            txtPrezzoIvato.Text = FormatNumber(0, SQL_intNumDecPrz)
            If Len2(txtIDAnagrafica.Text) = 0 Then
                MessageBoxAutoClose.Show("Selezionare o Registrare prima il cliente!", "Attenzione")
            Else
                MessageBoxAutoClose.Show(ex.Message, "Attenzione")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Backspace clears the customer entirely, including intIDAnagrafica, and reloads customer data
    ''' for ID 0. Down opens the customer search seeded with the current text.
    ''' </summary>
    Private Sub txtNomInModifica_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNomInModifica.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtNomInModifica.Text = Nothing
                txtIDAnagrafica.Text = Nothing
                intIDAnagrafica = 0
                FiltraDatiCliente(0)
            Case Keys.Down
                If Len2(txtNomInModifica.Text) = 0 Then
                    ApriDLgRicerca(Nothing)
                Else
                    ApriDLgRicerca(txtNomInModifica.Text)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Every key except backspace and space opens the customer search, seeded with the typed
    ''' character, or empty for Enter.
    ''' </summary>
    Private Sub txtNomInModifica_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNomInModifica.KeyPress
        Dim ch As Char = Convert.ToChar(Keys.Back)
        Dim ch1 As Char = Convert.ToChar(Keys.Space)    'per lo spazio
        If e.KeyChar <> ch AndAlso e.KeyChar <> ch1 Then
            ' 'tasto invio
            If e.KeyChar = Convert.ToChar(Keys.Return) Then
                ApriDLgRicerca(Nothing)
            Else
                Dim strvalore As String = e.KeyChar
                ApriDLgRicerca(strvalore)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same guard as the article search: while dlgAnagrafica is open, further calls return
    ''' at once, and the previous selection is cleared before the popup opens.
    ''' </summary>
    Public Sub ApriDLgRicerca(ByVal strCarattere As String)
        If VerificaFormAperto("dlgAnagrafica") = True Then Exit Sub
        intElementoSel = 0  '--azzerare le selezioni effettuate in precedenza
        VisualizzaFormDlgAnagrafica(strCarattere)
    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca(Nothing)
    End Sub

    ''' <summary>
    ''' Positions the modeless customer popup over the name box, with the box's width and a height
    ''' of 300 pixels. It is seeded with the typed text, with the caret after it.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica(ByVal strCarattere As String)
        Dim frm As New dlgAnagrafica
        frm.txtCercaXRagSociale.Text = strCarattere & ""
        frm.txtCercaXRagSociale.SelectionStart = frm.txtCercaXRagSociale.Text.Length

        Dim Segnalibro_X As String = Recuperacoordinate_Oggetto(txtNomInModifica, "X")
        Dim Segnalibro_Y As String = Recuperacoordinate_Oggetto(txtNomInModifica, "Y")
        Dim intLarghezzaForm As Integer = txtNomInModifica.Width

        frm.ClientSize = New System.Drawing.Size(intLarghezzaForm, 300)

        frm.Owner = Me
        frm.Location = New Point(Segnalibro_X, Segnalibro_Y)
        frm.Visualizza(Me, intTipoDocumento, 1, "Rag Sociale")
        frm.Show()

    End Sub

    Private Sub txtNomInModifica_GotFocus(sender As Object, e As EventArgs) Handles txtNomInModifica.GotFocus
        YellowColor(txtNomInModifica)
    End Sub

    Private Sub txtNomInModifica_LostFocus(sender As Object, e As EventArgs) Handles txtNomInModifica.LostFocus
        WhiteColor(txtNomInModifica)
    End Sub

    ''' <summary>
    ''' The popups are placed at the screen position of the boxes they cover, so moving the form
    ''' closes an open popup. Only the first open popup found is closed per move event.
    ''' </summary>
    Private Sub Form_Documenti_Move(sender As Object, e As EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgArticoli") = True Then
            ChiusuraForm_PerNome("dlgArticoli")
        ElseIf VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        ElseIf VerificaFormAperto("dlgNumSec") = True Then
            ChiusuraForm_PerNome("dlgNumSec")
        End If
    End Sub

    Private Sub dgDettagli_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgDettagli.CellMouseDown
        Dim intRowCount As Integer = dgDettagli.RowCount
    End Sub
End Class
