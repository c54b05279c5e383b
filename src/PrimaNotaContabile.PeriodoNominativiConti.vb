Imports GalsaNor.AperturaForm
Imports GalsaNor.ModuloFunzioniVarie2
Imports GalsaNor.ModuloFunzioniVarie3
Imports GalsaNor.ServiziMYSQLFunzioni

Partial Public Class PrimaNotaContabile
    Inherits System.Windows.Forms.Form

#Region "Opzioni Filtro Date"
    ''' <summary>
    ''' All three period handlers follow the same pattern: paint the chosen option blue with white
    ''' text, reset the others to transparent with black text, enable the year combo only for the
    ''' year option, show the dates panel only for the range option, and call FiltraRecord last,
    ''' after the controls reflect the new choice.
    ''' </summary>
    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click
        ' Collapses the panel to 90 high because the date range pickers are hidden for this
        ' option.
        panPeriodo.Size = New Size(278, 90)
        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)     'Colora l'opzione selezionata
        opzAdOggi.ForeColor = Color.White

        opzGiornoCorr.BackColor = Color.Transparent 'Decolora le altre opzioni
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False    'Disattiva la possibilita' di modificare l'anno
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False
        FiltraRecord()
    End Sub
    Private Sub opzAnno_Click(sender As Object, e As EventArgs) Handles opzAnno.Click
        panPeriodo.Size = New Size(278, 90)
        opzAdOggi.BackColor = Color.Transparent 'Decolora le altre opzioni
        opzAdOggi.ForeColor = Color.Black

        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black

        opzAnno.BackColor = Color.FromArgb(44, 149, 207)     'Colora l'opzione selezionata
        opzAnno.ForeColor = Color.White

        cmbAnno1.Enabled = True    'Attiva la possibilita' di modificare l'anno

        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False
        FiltraRecord()

    End Sub
    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        ' Grows the panel to 150 high so the panDateRicerca pickers made visible below fit inside
        ' it.
        panPeriodo.Size = New Size(278, 150)
        opzAdOggi.BackColor = Color.Transparent 'Decolora le altre opzioni
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False

        opzDate.BackColor = Color.FromArgb(44, 149, 207)    'Colora l'opzione selezionata
        opzDate.ForeColor = Color.White
        panDateRicerca.Visible = True

        FiltraRecord()      'Imposta il filtro record
    End Sub
#End Region

    Private Sub cmbAnno1_TextChanged(sender As Object, e As EventArgs) Handles cmbAnno1.TextChanged
    End Sub
    Private Sub cmbAnno1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbAnno1.KeyPress
        ' Lets through digits and backspace (character code 8); any other key is marked handled so
        ' it never reaches the combo text.
        If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then e.Handled = True 'accetta solo numeri
    End Sub
    ''' <summary>
    ''' Picking a year from the list refilters at once, while a typed year takes effect only on
    ''' Enter in the KeyDown handler.
    ''' </summary>
    Private Sub cmbAnno1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAnno1.SelectedIndexChanged
        FiltraRecord()
    End Sub
    Private Sub cmbAnno1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnno1.GotFocus
        ' Paired with WhiteColor on LostFocus; the same pair is used on every input box in this
        ' form.
        YellowColor(cmbAnno1)
    End Sub
    Private Sub cmbAnno1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnno1.LostFocus
        WhiteColor(cmbAnno1)
    End Sub
    Private Sub cmbAnno1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAnno1.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            FiltraRecord()
        End If
    End Sub

    ''' <summary>
    ''' Both pickers route through SelezionaRicercaDate, so changing either end re-checks the range
    ''' before filtering.
    ''' </summary>
    Private Sub dteDataInizio_ValueChanged(sender As Object, e As EventArgs) Handles dteDataInizio.ValueChanged
        SelezionaRicercaDate()
    End Sub
    Private Sub dteDataFine_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFine.ValueChanged
        SelezionaRicercaDate()
    End Sub
    ''' <summary>
    ''' Copies the picker texts into the shared DataInizio and DataFine values, then refilters only
    ''' when the start does not come after the end. A start later than the end shows an error box
    ''' and leaves the grid on its previous filter.
    ''' </summary>
    Public Sub SelezionaRicercaDate()
        DataInizio = dteDataInizio.Text
        DataFine = dteDataFine.Text

        ' Exits only when both values are empty; if just one is empty, execution continues to the
        ' comparison.
        If DataInizio = Nothing And DataFine = Nothing Then Exit Sub

        If DataInizio > DataFine Then
            MessageBox.Show("La data Inizio non può essere maggiore della data Fine ricerca!", "Errore criterio ricerca", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            FiltraRecord()
        End If
    End Sub

#Region "Txt Cerca x Nominativo"
    ''' <summary>
    ''' KeyDown runs before KeyPress. Backspace here wipes the whole contact filter, name and ID,
    ''' and refilters, instead of deleting one character.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXNominativo.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtCercaXNominativo.Text = Nothing
                txtIDAnagr.Text = Nothing
                FiltraRecord()
        End Select
    End Sub
    Private Sub txtCercaXNominativo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress
        ' Any other character, except space, opens the contact lookup seeded with that character;
        ' backspace was already handled in KeyDown.
        If Not e.KeyChar = Convert.ToChar(Keys.Back) Then
            If Not e.KeyChar = Convert.ToChar(Keys.Space) Then
                ApriDLgRicercaNominativi(e.KeyChar)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns if dlgAnagrafica is already open, so keystrokes typed while it is showing do not
    ''' open a second copy. It also resets the shared intElementoSel to 0 before opening.
    ''' </summary>
    Sub ApriDLgRicercaNominativi(ByVal strCarattere As String)
        If VerificaFormAperto("dlgAnagrafica") Then Exit Sub
        intElementoSel = 0
        VisualizzaFormDlgAnagrafica(strCarattere)
    End Sub
    ''' <summary>
    ''' Builds the contact lookup as a modeless dialog owned by this form, sized to the search box's
    ''' width and 300 high, and placed at the coordinates Recuperacoordinate_Oggetto returns for
    ''' that box. Because Show returns at once, no selection is read here.
    ''' </summary>
    Sub VisualizzaFormDlgAnagrafica(ByVal strCarattere As String)
        Dim myDialog As New dlgAnagrafica

        myDialog.txtCercaXRagSociale.Text = strCarattere & ""
        ' Puts the caret after the seeded character so the user keeps typing into the dialog's
        ' search box; with a Nothing seed the text is empty and the caret sits at 0.
        myDialog.txtCercaXRagSociale.SelectionStart = myDialog.txtCercaXRagSociale.Text.Length
        Dim cX As String = ModuloFunzioniVarie2.Recuperacoordinate_Oggetto(txtCercaXNominativo, "X")
        Dim cY As String = ModuloFunzioniVarie2.Recuperacoordinate_Oggetto(txtCercaXNominativo, "Y")
        Dim cW As Integer = txtCercaXNominativo.Width
        myDialog.ClientSize = New Size(cW, 300)
        myDialog.Owner = Me   'setta la form attiva come ownner dlg
        ' cX and cY are strings, implicitly converted to Integer by the Point constructor.
        myDialog.Location = New Point(cX, cY)
        myDialog.Visualizza(Me, 0, 0, "Rag Sociale")
        myDialog.Show()
    End Sub
    Private Sub txtCercaXNominativo_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.GotFocus
        YellowColor(txtCercaXNominativo)
    End Sub
    Private Sub txtCercaXNominativo_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.LostFocus
        WhiteColor(txtCercaXNominativo)
    End Sub
    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ' Opens the contact lookup with no seed character, so its search box starts empty.
        ApriDLgRicercaNominativi(Nothing)
    End Sub
    ''' <summary>
    ''' Calls visElencoNominativiPerDoc, then reads intElementoSel immediately, so it relies on that
    ''' call having stored the pick before returning. Any exception is reported in a message
    ''' box.
    ''' </summary>
    Private Sub btnApriNominativi_Click(sender As Object, e As EventArgs) Handles btnApriNominativi.Click
        Try
            intElementoSel = 0
            'APRE LA DLG DEI NOMINATIVI SENZA RICHIEDERE DATI
            'RIPRISTINA AL N.D.
            visElencoNominativiPerDoc(Me, 0, 0)
            Dim strDesc As String = Trim(txtCercaXNominativo.Text)
            'SE NON HA SELEZIONATO AZZERA IL VALORE
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If VerificaLunghezzaNulla.Len2(strDesc) = 0 Then
                    txtCercaXNominativo.Text = Nothing
                Else
                    txtCercaXNominativo.Text = strDesc
                End If
            Else
                txtIDAnagr.Text = intElementoSel
                ' Fetches the display name for the picked IDAnagrafica, so the box shows the
                ' stored name rather than what was typed.
                strDesc = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'")
                txtCercaXNominativo.Text = Trim(strDesc)
                FiltraRecord()      'Imposta il filtro record
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Clears both contact fields and refilters, so the grid is no longer limited to a contact.
    ''' </summary>
    Private Sub lnkDelFiltroNominativi_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDelFiltroNominativi.LinkClicked
        txtCercaXNominativo.Text = Nothing
        txtIDAnagr.Text = Nothing
        FiltraRecord()      'Imposta il filtro record
    End Sub
#End Region

    ''' <summary>
    ''' Opens the account type list, then, for a non-zero intElementoSel, fills ID, code and
    ''' description from Tab_TipoConto, hides the error label and refilters.
    ''' </summary>
    Private Sub btnApriElenco_Click(sender As Object, e As EventArgs) Handles btnApriElenco.Click
        AperturaForm.visTipoConto("", Me)
        If intElementoSel <> 0 Or intElementoSel <> Nothing Then
            txtIDConto.Text = intElementoSel
            ' Code and description come from two separate queries on the same IDTipoConto row.
            txtConto.Text = cl.sqlScalar_str("SELECT CodConto FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
            txtDescrizione.Text = cl.sqlScalar_str("SELECT Descrizione FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
            lblErr.Visible = False
            FiltraRecord()
        End If
    End Sub
    Private Sub btnApriDlgConti_Click(sender As Object, e As EventArgs) Handles btnApriDlgConti.Click
        ' Opens the account lookup with no seed character.
        ApriDLgRicerca(Nothing)
    End Sub
    Sub ApriDLgRicerca(ByVal strCarattere As String)
        ' Same guard as the contact lookup: one dlgPianoConti at a time, with intElementoSel reset
        ' to 0 before it opens.
        If VerificaFormAperto("dlgPianoConti") Then Exit Sub
        intElementoSel = 0
        VisualizzaFormDlgConti(strCarattere)
    End Sub
    ''' <summary>
    ''' Mirrors the contact dialog setup, but anchors the dialog to txtDescrizione and passes only
    ''' the owner to Visualizza.
    ''' </summary>
    Sub VisualizzaFormDlgConti(ByVal strCarattere As String)
        Dim myDialog As New dlgPianoConti

        myDialog.txtCercaXDescr.Text = strCarattere & ""
        myDialog.txtCercaXDescr.SelectionStart = myDialog.txtCercaXDescr.Text.Length
        Dim cX As String = ModuloFunzioniVarie2.Recuperacoordinate_Oggetto(txtDescrizione, "X")
        Dim cY As String = ModuloFunzioniVarie2.Recuperacoordinate_Oggetto(txtDescrizione, "Y")
        Dim cW As Integer = txtDescrizione.Width
        myDialog.ClientSize = New Size(cW, 300)
        myDialog.Owner = Me   'setta la form attiva come ownner dlg
        myDialog.Location = New Point(cX, cY)
        myDialog.Visualizza(Me)
        myDialog.Show()
    End Sub
    ''' <summary>
    ''' Both lookups are placed at the screen position of their text box when they open, and do not
    ''' follow the form, so moving the form closes them.
    ''' </summary>
    Private Sub PrimaNotaContabile_Move(sender As Object, e As EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgPianoConti") = True Then
            ChiusuraForm_PerNome("dlgPianoConti")
        End If
        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If
    End Sub

#Region "Txt Descrizione"
    Private Sub txtDescrizione_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub
    Private Sub txtDescrizione_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub
    ''' <summary>
    ''' Backspace clears description, ID and code but does not call FiltraRecord, so the grid keeps
    ''' its previous filter. Clearing txtConto also fires txtConto_TextChanged, which clears the
    ''' same fields again and hides lblErr.
    ''' </summary>
    Private Sub txtDescrizione_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescrizione.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtDescrizione.Text = Nothing
                txtIDConto.Text = Nothing
                txtConto.Text = Nothing
        End Select
    End Sub
    Private Sub txtDescrizione_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDescrizione.KeyPress
        ' Works like the contact box: any character other than backspace or space opens the
        ' account lookup seeded with it.
        If Not e.KeyChar = Convert.ToChar(Keys.Back) Then
            If Not e.KeyChar = Convert.ToChar(Keys.Space) Then
                ApriDLgRicerca(e.KeyChar)
            End If
        End If
    End Sub
    Private Sub txtDescrizione_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizione.TextChanged
    End Sub
#End Region

#Region "Txt Conto"
    ''' <summary>
    ''' An empty code keeps focus here and ignores the key, Enter included. Any key on a non-empty
    ''' code hides lblErr.
    ''' </summary>
    Private Sub txtConto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConto.KeyDown
        If VerificaLunghezzaNulla.Len2(txtConto.Text) = 0 Then
            txtConto.Focus()
            Exit Sub
        End If
        lblErr.Visible = False
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ' Matches CodConto exactly against the trimmed text with single quotes doubled, so a
            ' code like A'1 is sent as 'A''1'. A result of 0 shows lblErr and leaves the previous
            ' ID and description in place.
            Dim IDconto As Integer = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto WHERE CodConto ='" & Replace(Trim(txtConto.Text), "'", "''") & "'", Nothing)
            If IDconto = 0 Then
                lblErr.Visible = True
                Exit Sub      'SE RITORNA 0 ESCE.
            End If
            txtIDConto.Text = IDconto
            ' The description is looked up by the same trimmed code.
            Dim strDesc As String = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE CodConto ='" & Replace(Trim(txtConto.Text), "'", "''") & "'")
            txtDescrizione.Text = Trim(strDesc)
            FiltraRecord()      'Imposta il filtro record
        End If
    End Sub
    Private Sub txtConto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConto.GotFocus
        YellowColor(txtConto)
    End Sub
    Private Sub txtConto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConto.LostFocus
        WhiteColor(txtConto)
    End Sub
    ''' <summary>
    ''' Emptying the code also empties the dependent description and ID and hides the error, without
    ''' refiltering.
    ''' </summary>
    Private Sub txtConto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConto.TextChanged
        If VerificaLunghezzaNulla.Len2(txtConto.Text) = 0 Then
            lblErr.Visible = False
            txtDescrizione.Text = Nothing
            txtIDConto.Text = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Clears all three account fields and refilters, so the grid is no longer limited to an
    ''' account type.
    ''' </summary>
    Private Sub lnkDelFiltroTipoConto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDelFiltroTipoConto.LinkClicked
        txtIDConto.Text = Nothing
        txtConto.Text = Nothing
        txtDescrizione.Text = Nothing
        FiltraRecord()      'Imposta il filtro record
    End Sub
#End Region
    ''' <summary>
    ''' Totals refresh only after a mouse release in the grid; selection changes made with the
    ''' keyboard do not trigger this.
    ''' </summary>
    Private Sub dgPrimaNota_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgPrimaNota.CellMouseUp
        InvokeVisTotSelect()
    End Sub
    ''' <summary>
    ''' The thread does no work of its own beyond marshalling visPanSelezionati back onto the form's
    ''' thread.
    ''' </summary>
    Sub InvokeVisTotSelect()
        thVisTotSelez = New Threading.Thread(AddressOf WorkVisTotSelect)
        thVisTotSelez.Start()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread, where InvokeRequired is true, so Invoke runs visPanSelezionati on
    ''' the UI thread and blocks this thread until it ends. Called from the UI thread, it does
    ''' nothing. Exceptions from Invoke are discarded.
    ''' </summary>
    Public Sub WorkVisTotSelect()
        Dim myDelegate As New VisTotSelez(AddressOf visPanSelezionati)
        If (Me.InvokeRequired) Then
            Try
                Me.Invoke(myDelegate)
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Parameterless so that it matches visPanSelezionati for the Invoke call.
    ''' </summary>
    Delegate Sub VisTotSelez()
    ''' <summary>
    ''' Sums entries and exits over the selected rows and shows balance = entries − exits. For
    ''' example, rows (100 in, 0 out) and (0 in, 30 out) give 100, 30 and 70. Each selected row
    ''' needs numeric values in both cells, since they convert implicitly to Decimal; otherwise the
    ''' panel is hidden and the error is shown. With zero or one selected row, the panel is hidden
    ''' and every total is 0.
    ''' </summary>
    Sub visPanSelezionati()
        Dim imp_entr As Decimal
        Dim imp_usci As Decimal
        Dim tot_entr As Decimal
        Dim tot_usci As Decimal
        Dim saldo_num As Decimal
        If dgPrimaNota.SelectedRows.Count > 1 Then
            PanInfoSelezionati.Visible = True
            Try
                For Each row As DataGridViewRow In dgPrimaNota.SelectedRows
                    imp_entr = row.Cells("Col_Entrate").Value
                    imp_usci = row.Cells("Col_Uscite").Value
                    tot_entr = tot_entr + imp_entr
                    tot_usci = tot_usci + imp_usci
                Next
            Catch ex As Exception
                PanInfoSelezionati.Visible = False
                MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            saldo_num = tot_entr - tot_usci
        Else
            PanInfoSelezionati.Visible = False
            tot_entr = 0
            tot_usci = 0
            saldo_num = 0
        End If
        ' All three amounts use the same format from RicavaFormattazioneNumeri, built from
        ' SQL_intNumDecTotDoc and _TipoValuta, so they share one number format.
        selTotEntrate.Text = "Tot Entrate: " & Format(tot_entr, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        selTotUscite.Text = "Tot Uscite: " & Format(tot_usci, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        selSaldoTotale.Text = "Salto Totale: " & Format(saldo_num, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        ' The labels are rewritten even when the panel is hidden, so the row count also reflects
        ' zero or one selected row.
        lblNRigheSel.Text = "Righe selezionate: " & dgPrimaNota.SelectedRows.Count.ToString
    End Sub
End Class
