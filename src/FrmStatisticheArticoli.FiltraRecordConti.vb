Imports System.Text
Imports Newtonsoft.Json


Partial Public Class FrmStatisticheArticoli
    Inherits System.Windows.Forms.Form

#Region "PARAMETRI DI CONFIGURAZIONE SCHERMATA"

#End Region

#Region "GESTIONE MENU MOBILE"

    ' CONFIGURAZIONI MINIMIZZA CAMPO..
    Private Sub LeggiParametriAltezzaMenuRicerca()

        ' FILTRO ANAGRAFICA MAGAZZINO
        Dim lngHeightMagazzino As String = _VisStatoCampoTesto(Me.Name, "pan_FiltroMagazzino")
        ' Evaluates as (Len2(...) = 0) = False, so a saved height is applied only when one was
        ' stored; otherwise the designer height stays.
        If Len2(lngHeightMagazzino) = 0 = False Then
            ' The stored string is converted to Integer implicitly, so text that is not a number
            ' raises an InvalidCastException here.
            pan_FiltroMagazzino.Height = lngHeightMagazzino
        End If

        ' FILTRO TIPO CONTO SOTTOCONTO
        Dim lngHeightTipoConto As String = _VisStatoCampoTesto(Me.Name, "pan_TipoConto")
        If Len2(lngHeightTipoConto) = 0 = False Then
            pan_TipoConto.Height = lngHeightTipoConto
        End If

        ' FILTRO LOTTI SERIALE
        Dim lngHeightLotti As String = _VisStatoCampoTesto(Me.Name, "pan_LottoSeriale")
        If Len2(lngHeightLotti) = 0 = False Then
            pan_LottoSeriale.Height = lngHeightLotti
        End If

        ' FILTRO TAGLIE COLORI
        Dim lngHeightTagliaColori As String = _VisStatoCampoTesto(Me.Name, "pan_TagliaCOlori")
        If Len2(lngHeightTagliaColori) = 0 = False Then
            pan_TagliaCOlori.Height = lngHeightTagliaColori
        End If

        ' FILTRO VEDI AGENTE
        Dim lngHeightAgente As String = _VisStatoCampoTesto(Me.Name, "pan_Agente")
        If Len2(lngHeightAgente) = 0 = False Then
            pan_Agente.Height = lngHeightAgente
        End If

        ' FILTRO VEDI CLIENTI FORNITORI
        Dim lngHeightClieneteFornitore As String = _VisStatoCampoTesto(Me.Name, "pan_ClienteFornitore")
        If Len2(lngHeightClieneteFornitore) = 0 = False Then
            pan_ClienteFornitore.Height = lngHeightClieneteFornitore
        End If

    End Sub

    ' >> FILTRO ANAGRAFICA MAGAZZINO
    Private Sub mnu_Magazzino_LinkClicked(
        ByVal sender As System.Object,
        ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles mnu_Magazzino.LinkClicked

        ' The whole Size is compared, width included: only exactly 278x20 expands to 278x50, and
        ' any other size, such as a restored height of 50, collapses back to 20.
        If pan_FiltroMagazzino.Size = New Size(278, 20) Then
            pan_FiltroMagazzino.Size = New Size(278, 50)
        Else
            pan_FiltroMagazzino.Size = New Size(278, 20)
        End If
        ' Saves the new height so that LeggiParametriAltezzaMenuRicerca reopens the panel in the
        ' same state next time.
        _Agg_StatoCampoTesto(Me.Name, "pan_FiltroMagazzino", pan_FiltroMagazzino.Height)

    End Sub

    ' >> FILTRO CONTO
    Private Sub lnkFiltraTipoConto_LinkClicked(
        ByVal sender As System.Object,
        ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        ' Writes the same pan_TipoConto key as mnu_TipoConto_LinkClicked, which expands the panel
        ' to 150 instead of 60, so the height restored later depends on which handler ran last.
        If pan_TipoConto.Size = New Size(278, 20) Then
            pan_TipoConto.Size = New Size(278, 60)
        Else
            pan_TipoConto.Size = New Size(278, 20)
        End If
        _Agg_StatoCampoTesto(Me.Name, "pan_TipoConto", pan_TipoConto.Height)

    End Sub

    ' >> FILTRO LOTTO SERIALE
    Private Sub mnu_LottoSeriale_LinkClicked(
        ByVal sender As System.Object,
        ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles mnu_LottoSeriale.LinkClicked

        ' Expanded height for lot/serial is 70; toggling follows the same 278x20 test as the other
        ' panels.
        If pan_LottoSeriale.Size = New Size(278, 20) Then
            pan_LottoSeriale.Size = New Size(278, 70)
        Else
            pan_LottoSeriale.Size = New Size(278, 20)
        End If
        _Agg_StatoCampoTesto(Me.Name, "pan_LottoSeriale", pan_LottoSeriale.Height)

    End Sub

    ' >> FILTRO TAGLIA E COLORE
    Private Sub mnu_TagliaColori_LinkClicked(
         ByVal sender As System.Object,
         ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles mnu_TagliaColori.LinkClicked

        ' Size and colour use the same 70-pixel expanded height as lot/serial.
        If pan_TagliaCOlori.Size = New Size(278, 20) Then
            pan_TagliaCOlori.Size = New Size(278, 70)
        Else
            pan_TagliaCOlori.Size = New Size(278, 20)
        End If
        _Agg_StatoCampoTesto(Me.Name, "pan_TagliaCOlori", pan_TagliaCOlori.Height)

    End Sub

    ' >> FILTRO AGENTE
    Private Sub mnu_Agente_LinkClicked(
           ByVal sender As System.Object,
           ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles mnu_Agente.LinkClicked

        ' Agent panel expands to 60.
        If pan_Agente.Size = New Size(278, 20) Then
            pan_Agente.Size = New Size(278, 60)
        Else
            pan_Agente.Size = New Size(278, 20)
        End If
        _Agg_StatoCampoTesto(Me.Name, "pan_Agente", pan_Agente.Height)

    End Sub

    ' >> FILTRO CLIENTE O FORNITORE
    Private Sub mnu_ClienteFornitore_LinkClicked(
          ByVal sender As System.Object,
          ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles mnu_ClienteFornitore.LinkClicked

        ' Client/supplier is the tallest group at 120, so it has room for both the client and
        ' supplier boxes.
        If pan_ClienteFornitore.Size = New Size(278, 20) Then
            pan_ClienteFornitore.Size = New Size(278, 120)
        Else
            pan_ClienteFornitore.Size = New Size(278, 20)
        End If
        _Agg_StatoCampoTesto(Me.Name, "pan_ClienteFornitore", pan_ClienteFornitore.Height)

    End Sub

    ' >> FILTRO TIPO CONTO
    Private Sub mnu_TipoConto_LinkClicked(
          ByVal sender As System.Object,
          ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles mnu_TipoConto.LinkClicked

        ' Expands to 150 and saves under the key shared with lnkFiltraTipoConto_LinkClicked.
        If pan_TipoConto.Size = New Size(278, 20) Then
            pan_TipoConto.Size = New Size(278, 150)
        Else
            pan_TipoConto.Size = New Size(278, 20)
        End If
        _Agg_StatoCampoTesto(Me.Name, "pan_TipoConto", pan_TipoConto.Height)

    End Sub

#End Region

#Region "FILTRO CRITERIO DI RICERCA CONTO "

    ''' <summary>
    ''' Opens the account list, then reads intElementoSel to learn which account was picked; the
    ''' same 0 that ApriDLgRicerca writes to mean "no choice" leaves the fields and the grid
    ''' untouched.
    ''' </summary>
    Private Sub btnApriElenco_Click(
        ByVal sender As System.Object,
        ByVal e As System.EventArgs) Handles btnApriElenco.Click

        ' APRI ELENCO CONTI
        AperturaForm.visTipoConto("", Me)

        ' CARICA VALORE SELEZIONATO..
        If intElementoSel <> Nothing Or intElementoSel <> Nothing Then

            txtIDConto.Text = intElementoSel
            ' Code and description come from two separate scalar queries keyed on the same
            ' IDTipoConto.
            txtConto.Text = cl.sqlScalar_str("SELECT CodConto FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
            Me.txtDescrizioneConto.Text = cl.sqlScalar_str("SELECT Descrizione FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
            lblErr.Visible = False

            ' APRI DATA TABLE
            Filtrarecord()

        End If

    End Sub

    ' APRI ELENCO CONTI
    Private Sub btnApriDlgConti_Click(
           sender As System.Object,
           e As System.EventArgs) Handles btnApriDlgConti.Click
        ' Nothing as the starting text opens the dialog with an empty search box, unlike the
        ' keypress path, which seeds it with the typed character.
        ApriDLgRicerca(Nothing)
    End Sub
    Public Sub ApriDLgRicerca(ByVal strCarattere As String)

        ' Only one account dialog may be open at a time; while one is open, further clicks or
        ' keystrokes do nothing.
        If VerificaFormAperto("dlgPianoConti") = False Then
            ' Clears the shared selection before showing the dialog so an id from an earlier pick
            ' is not read back as a new choice.
            intElementoSel = 0
            VisualizzaFormDlgConti(strCarattere)
        End If

    End Sub
    Public Sub VisualizzaFormDlgConti(ByVal strCarattere As String)

        Dim dlgTipoConto As New dlgPianoConti
        ' The seed character goes into the dialog's search box, and the caret is moved after it so
        ' further typing appends rather than replaces.
        dlgTipoConto.txtCercaXDescr.Text = strCarattere & ""
        dlgTipoConto.txtCercaXDescr.SelectionStart = dlgTipoConto.txtCercaXDescr.Text.Length

        Dim X As String = ModuloFunzioniVarie2.Recuperacoordinate_Oggetto(Me.txtDescrizioneConto, "X")
        Dim Y As String = ModuloFunzioniVarie2.Recuperacoordinate_Oggetto(Me.txtDescrizioneConto, "Y")
        Dim Width As Integer = Me.txtDescrizioneConto.Width

        ' The dialog takes the description box's width and a 300-pixel client height, so it drops
        ' down like a list under that field.
        dlgTipoConto.ClientSize = New System.Drawing.Size(Width, 300)
        ' Setting Owner keeps the dialog on top of this form and makes it minimise and close with
        ' it.
        dlgTipoConto.Owner = Me
        dlgTipoConto.Location = New System.Drawing.Point(X, Y)
        dlgTipoConto.Visualizza(Me)
        ' Show is modeless, so this method returns before any account is chosen; the choice is not
        ' read here.
        dlgTipoConto.Show()
    End Sub

    Private Sub txtConto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConto.KeyDown
        Dim idconto As Integer

        ' With an empty code box every key, Enter included, is ignored and focus stays on the box.
        If Len2(Me.txtConto.Text) = 0 = True Then
            Me.txtConto.Focus()
            Exit Sub
        End If

        ' Any key hides an earlier "not found" error before the new code is checked.
        lblErr.Visible = False
        If e.KeyCode = Keys.Enter Then

            ' The code is trimmed and single quotes are doubled, so O'K is sent as 'O''K'; a
            ' result of 0 is taken to mean no matching account.
            idconto = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto WHERE CodConto ='" & Replace(Trim(Me.txtConto.Text), "'", "''") & "'", Nothing)

            If idconto = 0 Then
                lblErr.Visible = True
                Exit Sub
            Else
                ' The id goes in as text; Filtrarecord later turns it back into a number with
                ' CInt.
                Me.txtIDConto.Text = idconto
            End If

            ' The description is fetched again by code rather than by the id found above; both
            ' lookups use the same trimmed, quote-doubled text.
            Dim result As String = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE CodConto ='" & Replace(Trim(Me.txtConto.Text), "'", "''") & "'")

            Me.txtDescrizioneConto.Text = Trim(result)

            ' APRI DATA TABLE
            Filtrarecord()

        End If

    End Sub

    Private Sub txtConto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtConto.TextChanged
        ' Emptying the code also clears the id and description, so the next Filtrarecord finds
        ' txtIDConto empty and drops the account filter; no reload happens here.
        If Len2(Me.txtConto.Text) = 0 = True Then
            lblErr.Visible = False
            Me.txtDescrizioneConto.Text = Nothing
            Me.txtIDConto.Text = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Focus colouring: the four Got/LostFocus handlers highlight the active account field in
    ''' yellow and restore white when focus leaves.
    ''' </summary>
    Private Sub txtConto_GotFocus(sender As Object, e As EventArgs) Handles txtConto.GotFocus
        YellowColor(Me.txtConto)
    End Sub

    Private Sub txtConto_LostFocus(sender As Object, e As EventArgs) Handles txtConto.LostFocus
        WhiteColor(Me.txtConto)
    End Sub

    Private Sub txtDescrizioneConto_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizioneConto.GotFocus
        YellowColor(Me.txtDescrizioneConto)
    End Sub

    Private Sub txtDescrizioneConto_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizioneConto.LostFocus
        WhiteColor(Me.txtDescrizioneConto)
    End Sub

    Private Sub txtDescrizioneConto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescrizioneConto.KeyDown
        Select Case e.KeyCode

            ' Backspace in the description clears all three account fields at once instead of
            ' deleting one character; the grid is not reloaded until the next filter action.
            Case Keys.Back
                Me.txtDescrizioneConto.Text = Nothing
                Me.txtIDConto.Text = Nothing
                Me.txtConto.Text = Nothing

        End Select
    End Sub

    Private Sub txtDescrizioneConto_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDescrizioneConto.KeyPress

        ' Every character other than backspace and space opens the search dialog. For example,
        ' typing "b" opens dlgPianoConti with "b" already in its search box.
        If e.KeyChar <> Convert.ToChar(Keys.Back) Then
            If e.KeyChar <> Convert.ToChar(Keys.Space) Then
                ApriDLgRicerca(e.KeyChar)
            End If
        End If

    End Sub

    Private Sub txtDescrizioneConto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescrizioneConto.TextChanged

    End Sub

#End Region

    ''' <summary>
    ''' Clears the account filter and reloads at once, unlike clearing the code box, which waits for
    ''' the next reload.
    ''' </summary>
    Private Sub lnkDelFiltroTipoConto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDelFiltroTipoConto.LinkClicked
        Me.txtIDConto.Text = Nothing
        Me.txtConto.Text = Nothing
        Me.txtDescrizioneConto.Text = Nothing
        ' APRI DATA TABLE
        Filtrarecord()
    End Sub


    ' CHIUSURA DI FORM APERTI IN BASE AI MOVIMENTI EFFETTUATI SULLA FINESTRA STESSA!
    Private Sub FrmStatisticheArticoli_Move(
         ByVal sender As System.Object,
         ByVal e As System.EventArgs) Handles Me.Move

        ' Moving this window closes both lookup popups; dlgPianoConti is placed at screen
        ' coordinates taken from txtDescrizioneConto, so it would otherwise stay where the field
        ' used to be.
        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If

        If VerificaFormAperto("dlgPianoConti") = True Then
            ChiusuraForm_PerNome("dlgPianoConti")
        End If

    End Sub


    Private ReadOnly Property TabellaStatistiche As DataTable
        Get
            Return DTStatistiche
        End Get
    End Property


    ' AGGIORNA OPERAZIONI
    Public Async Sub Filtrarecord()

        ' Reads every filter control, turns empty inputs into Nothing so each filter can be told
        ' apart from a blank value, sets grid column visibility, then awaits LoadData. As an Async
        ' Sub it gives control back to its caller at the Await, and the caller cannot wait for it
        ' to finish.
        Dim Filtro_Top As String
        Dim Filtro_NumArt As Integer

        Dim objJSON_Data As New StringBuilder

        Dim Filtro_Data As String
        Dim Filtro_DataOggi As Date
        Dim Filtro_Descrizione As String
        Dim Filtro_CodArt As String
        Dim Filtro_CodArtFornitore As String
        Dim Filtro_CodArtCodArtSostituito As String
        Dim Filtro_DescrOpzDesrClifor As Boolean
        Dim Filtro_CodArtOpzDesrClifor As Boolean

        Dim Filtro_LiVAG As String
        Dim Filtro_Agente As String
        Dim Filtro_ContoMov As String

        Dim Filtro_Cliente As String
        Dim Filtro_FOrnitore As String

        Dim Filtro_LottiSeriale As String
        Dim Filtro_Taglia As String
        Dim Filtro_Colore As String
        Dim Filtro_LottiSerialeOpz As Boolean

        ' NUMERO ARTICOLI DA VISUALIZZARE
        If Len2(Me.txtNumArt.Text) = 0 = True Then
            Filtro_NumArt = 0
        Else
            ' Text that is not a whole number within Integer range is reported to the user here,
            ' before the Try block, and the reload is skipped.
            If Not Integer.TryParse(Me.txtNumArt.Text, Filtro_NumArt) Then
                MessageBox.Show("Numero articoli non valido.", "Statistiche articoli", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If

        ' Today's date with the time cut off is passed on its own, apart from the
        ' DataInizio/DataFine range.
        Filtro_DataOggi = DataNow().Date

        ' FILTRO SU ARTICOLO
        If opzGiornoCorr.Checked = True Then
            ' The period options are tested one after another, so if several were checked the last
            ' one tested (PerDate) would decide.
            Filtro_Data = "GiornoCorr"

        End If
        If opzMeseCorrente.Checked = True Then
            Filtro_Data = "MeseCorr"
        End If
        If opzDate.Checked = True Then
            Filtro_Data = "PerDate"
        End If

        If Len2(Me.txtCOdArt.Text) = 0 = False Then
            Filtro_CodArt = Trim(Me.txtCOdArt.Text)
        Else
            Filtro_CodArt = Nothing
        End If
        If Len2(Me.txtCodArticoloSost.Text) = 0 = False Then
            Filtro_CodArtCodArtSostituito = Trim(Me.txtCodArticoloSost.Text)
        Else
            Filtro_CodArtCodArtSostituito = Nothing
        End If
        ' Chooses between a "starts with" match on the item code (True) and the other match mode
        ' that LoadData applies (False).
        If opzCheiniziaPerCodArt.Checked = True Then
            Filtro_CodArtOpzDesrClifor = True
        Else
            Filtro_CodArtOpzDesrClifor = False
        End If


        If Len2(Me.txtDescrizione.Text) = 0 = False Then
            Filtro_Descrizione = Trim(Me.txtDescrizione.Text)
        Else
            Filtro_Descrizione = Nothing
        End If
        If opzCheiniziaPerDescr.Checked = True Then
            Filtro_DescrOpzDesrClifor = True
        Else
            Filtro_DescrOpzDesrClifor = False
        End If

        ' An empty category box or an id of "0" both mean no category filter; otherwise the
        ' category id is passed as text.
        If Len2(Me.cmbCategoria.Text) = 0 = True Or Me.txtIDcategoria.Text = "0" Then
            Filtro_LiVAG = Nothing
        Else
            Filtro_LiVAG = Convert.ToString(Me.txtIDcategoria.Text)
        End If

        'VEDI AGENTE
        If Len2(Me.cmbAgente.Text) = 0 = True Then
            Filtro_Agente = Nothing
        Else
            ' The agent's SelectedValue is passed, not the typed text; if text is typed but
            ' nothing is selected, Convert.ToString of a null value gives an empty string rather
            ' than Nothing.
            Filtro_Agente = Convert.ToString(Me.cmbAgente.SelectedValue)
        End If

        ' FILTRO TIPO CONTO SOTTOCONTO
        If Len2(Me.txtIDConto.Text) = 0 = True Then
            Filtro_ContoMov = Nothing
        Else
            ' The CInt round trip normalises the id, for example "012" becomes "12"; non-numeric
            ' text throws before the Try block.
            Filtro_ContoMov = Convert.ToString(CInt(Me.txtIDConto.Text))
        End If


        If Len2(Me.cmbCliente.Text) = 0 = False Then
            ' Client and supplier are passed by their displayed text, trimmed, rather than by an
            ' id.
            Filtro_Cliente = Trim(Me.cmbCliente.Text)
        Else
            Filtro_Cliente = Nothing
        End If
        If Len2(Me.cmbFornitore.Text) = 0 = False Then
            Filtro_FOrnitore = Trim(Me.cmbFornitore.Text)
        Else
            Filtro_FOrnitore = Nothing
        End If

        If opzCheiniziaPer_SerialeLotto.Checked = True Then
            Filtro_LottiSerialeOpz = True
        Else
            Filtro_LottiSerialeOpz = False
        End If

        If Len2(Me.txtLottoSeriale.Text) = 0 = False Then
            Filtro_LottiSeriale = Trim(Me.txtLottoSeriale.Text)
        Else
            Filtro_LottiSeriale = Nothing
        End If
        If Len2(Me.txtTaglia.Text) = 0 = False Then
            Filtro_Taglia = Trim(Me.txtTaglia.Text)
        Else
            Filtro_Taglia = Nothing
        End If
        If Len2(Me.txtColore.Text) = 0 = False Then
            Filtro_Colore = Trim(Me.txtColore.Text)
        Else
            Filtro_Colore = Nothing
        End If

        ' FILTRO VISULIZZA TOP '
        If Me.chkVisIPrimi.Checked = True Then
            ' With a count of 20 this builds " TOP(20)", leading space included; with an empty
            ' count box it becomes " TOP(0)".
            Filtro_Top = " TOP(" & Filtro_NumArt & ")"
        Else
            Filtro_Top = Nothing
        End If

        'TIPO MOVIMENTO DI MAGAZZINO .. DEVE SELEZIONARE UNO DEI DUE O ENTRAMBI..
        'APPLICA FILTRO TIPO MOVIMENTO DI MAGAZZINO..
        'VERIFICA SE SELEZIONATO ENTRAMBI "ACQUISTATO E VEUNDUTO"

        Dim Filtro_TipoMovMag As String
        Dim Filtro_RaggruppaDati As Boolean

        ' Purchased wins if checked, then sold; if neither is checked both movement types are
        ' requested.
        If Me.opzAcquistato.Checked = True Then
            Filtro_TipoMovMag = "Acquistato"
        ElseIf Me.opzVenduto.Checked = True Then
            Filtro_TipoMovMag = "Venduto"
        Else
            Filtro_TipoMovMag = "VendutoAcquistato"
        End If


        ' Grouped results hide the client, supplier and movement-type columns, since those
        ' per-movement details are not shown per row.
        If Me.opzRaggruppaDati.Checked = True Then

            Filtro_RaggruppaDati = True

            ' RAGGRUPPA COLONNE
            Me.dgStatistiche.Columns("colRagSociale").Visible = False
            ' RAGGRUPPA COLONNE
            Me.dgStatistiche.Columns("colFornitore").Visible = False
            'RAGGRUPPA COLONNE
            Me.dgStatistiche.Columns("TipoMovimento").Visible = False
        Else

            Filtro_RaggruppaDati = False

            ' RAGGRUPPA COLONNE
            Me.dgStatistiche.Columns("TipoMovimento").Visible = True
            'mostra colonne


            If Me.opzVenduto.Checked = True Then
                Me.dgStatistiche.Columns("colRagSociale").Visible = True
                Me.dgStatistiche.Columns("colFornitore").Visible = True
            ElseIf Me.opzAcquistato.Checked = True Then
                Me.dgStatistiche.Columns("colRagSociale").Visible = False
                Me.dgStatistiche.Columns("colFornitore").Visible = True
            ElseIf Me.opzVendutoEAcquistato.Checked = True Then
                Me.dgStatistiche.Columns("colRagSociale").Visible = True
                Me.dgStatistiche.Columns("colFornitore").Visible = True
            End If

        End If



        ' FILTRO SU MAGAZZINO
        Dim Filtro_Magazzino As Integer

        ' GEST STATISTICHE ----------------------
        If Len2(Me.cmbMagazzino.Text) = 0 = True Then
            ' An empty box counts as no warehouse, and so does SelectedIndex 0; any other index
            ' only marks that a warehouse was chosen.
            Filtro_Magazzino = 0
        Else
            Filtro_Magazzino = Convert.ToInt32(Me.cmbMagazzino.SelectedIndex)
        End If

        ' The index is replaced by the real id looked up from the shown text; for example, index 3
        ' showing "Main" becomes SQL_RicavaIDMagazzino("Main").
        If Filtro_Magazzino <> 0 Then
            ' RICAVA IDMAGAZZINO DA STRINGA FILTRO DI RICERCA SELEZIONATO 
            Filtro_Magazzino = SQL_RicavaIDMagazzino(Trim(Me.cmbMagazzino.Text))
        End If

        ' CARICA DATI
        Me.Cursor = Cursors.WaitCursor
        ' The wait form and wait cursor are undone in the Finally block, so they are cleared even
        ' when LoadData throws.
        Attendere.Show()

        Try

            Dim orderBy As String

            ' The order-by text is passed exactly as shown in the combo box, trimmed; an empty box
            ' gives an empty string, not Nothing.
            If Len2(Me.cmbOrdinaPer.Text) = 0 = True Then
                orderBy = ""
            Else
                orderBy = Trim(Me.cmbOrdinaPer.Text)
            End If

            ' The arguments are positional, so their order must match LoadData's parameter list
            ' exactly; DataInizio and DataFine are read from the form, not set in this method.
            Await Me.LoadData(
                                Filtro_Data,
                                Filtro_Cliente,
                                Filtro_Descrizione,
                                Filtro_LiVAG,
                                Filtro_DataOggi,
                                DataInizio,
                                DataFine,
                                Filtro_Top,
                                Filtro_DescrOpzDesrClifor,
                                Filtro_RaggruppaDati,
                                Filtro_CodArt,
                                Filtro_CodArtOpzDesrClifor,
                                Filtro_Magazzino,
                                orderBy,
                                Filtro_FOrnitore,
                                Filtro_TipoMovMag,
                                Filtro_LottiSeriale,
                                Filtro_Taglia,
                                Filtro_Colore,
                                Filtro_LottiSerialeOpz,
                                Filtro_CodArtCodArtSostituito,
                                Filtro_ContoMov,
                                Filtro_Agente
                            )

        Catch ex As Exception

            ' Errors thrown while loading are shown to the user with the exception message rather
            ' than passed on, so the Async Sub does not crash the form.
            MessageBox.Show(
                "Errore durante il caricamento delle statistiche articoli." _
                & Environment.NewLine _
                & ex.Message,
                "Statistiche articoli",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

        Finally

            ' Restores the cursor and closes the wait form on both success and failure.
            Me.Cursor = Cursors.Default
            Attendere.Close()

        End Try

    End Sub

End Class
