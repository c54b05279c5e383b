Partial Public Class SituazionePagamenti
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every row of the first table of DSTot and adds each instalment's amount and paid
    ''' amount to one of two sides, chosen by TipoDocumento. It then writes the six side labels and
    ''' the two overall labels. Any exception, such as a missing column, is shown in a message box,
    ''' and labels not yet written keep their old text.
    ''' </summary>
    Public Sub CalcTotaliPAg(DSTot As DataSet, substring As String)
        Try

            Dim n As DataRow
            Dim TotaleDareImporto As Decimal = 0
            Dim TotaleDareImportoPagato As Decimal = 0
            Dim TotaleAvereImporto As Decimal = 0
            Dim TotaleAvereImportoPagato As Decimal = 0

            ' A row whose TipoDocumento matches neither case below (for example 11) adds nothing
            ' to any total.
            For Each n In DSTot.Tables(0).Rows


                Dim TipoDocumento As Integer = 0
                Dim ImportoRata As Decimal = 0
                Dim Importosaldato As Decimal = 0

                ' TipoDocumento 0 = Ricevuta, 2 = Fattura Differita, 3 = Fattura Fornitore, 8 = Vendita al Banco, 9 = Ricevuta di reso fornitore, 10 = Reg Fatt di carico, 11 = DDT da Fornitore, 12 = Fattura regime accordo, 13 = Nota di accredito a fornitore
                If Not IsDBNull(n("TipoDocumento")) Then TipoDocumento = n("TipoDocumento")
                If Not IsDBNull(n("ImportoRata")) Then ImportoRata = n("ImportoRata")
                If Not IsDBNull(n("ImportoSaldato")) Then Importosaldato = n("ImportoSaldato")

                ' A manual due date (type 0) marked Uscita is an expense: it is counted in Dare, as type 3.
                If TipoDocumento = 0 AndAlso Not IsDBNull(n("Uscita")) AndAlso CBool(n("Uscita")) Then TipoDocumento = 3

                Select Case TipoDocumento
                    Case 0, 2, 8, 9, 13
                        ' totali documenti in avere
                        TotaleAvereImporto += ImportoRata
                        TotaleAvereImportoPagato += Importosaldato
                    Case 3, 10, 12, 14
                        ' totali documenti in dare
                        TotaleDareImporto += ImportoRata
                        TotaleDareImportoPagato += Importosaldato
                End Select

            Next

            ' Only the labels are zeroed when the incoming-payments option is checked; the Dare
            ' sums themselves are kept and still feed the two overall labels at the end.
            If opzPagInEntrata.Checked Then
                lblTotImportoRateDare.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblTotRateSaldateDare.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblSaldoResiduoDare.Text = FormatNumber(0, SQL_intNumDecTotDoc)
            Else
                lblTotImportoRateDare.Text = FormatNumber(TotaleDareImporto, SQL_intNumDecTotDoc)
                lblTotRateSaldateDare.Text = FormatNumber(TotaleDareImportoPagato, SQL_intNumDecTotDoc)
                lblSaldoResiduoDare.Text = FormatNumber(TotaleDareImporto - TotaleDareImportoPagato, SQL_intNumDecTotDoc)
            End If

            ' Same rule mirrored: when the outgoing-payments option is checked, the Avere labels
            ' show 0 but the Avere sums are kept.
            If opzPagInUscita.Checked Then
                lblTotImportoRateAvere.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblTotRateSaldateAvere.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblSaldoResiduoAvere.Text = FormatNumber(0, SQL_intNumDecTotDoc)
            Else
                lblTotImportoRateAvere.Text = FormatNumber(TotaleAvereImporto, SQL_intNumDecTotDoc)
                lblTotRateSaldateAvere.Text = FormatNumber(TotaleAvereImportoPagato, SQL_intNumDecTotDoc)
                lblSaldoResiduoAvere.Text = FormatNumber(TotaleAvereImporto - TotaleAvereImportoPagato, SQL_intNumDecTotDoc)
            End If

            ' Worked example: Avere rows total 1000 with 400 paid, so the residual is 600. Dare
            ' rows total 300 with 100 paid, so the residual is 200.
            Dim SaldoResiduoAvere As Decimal = TotaleAvereImporto - TotaleAvereImportoPagato   'TotaleCreditoCliente
            Dim SaldoResiduoDare As Decimal = TotaleDareImporto - TotaleDareImportoPagato   'Totale Debito Cliente

            ' With the example above, the overall residual is 600 - 200 = 400 and the overall
            ' amount is 1000 - 300 = 700. Both use the full sums regardless of which side's labels
            ' were zeroed.
            lblTotaleSaldoResiduo.Text = FormatNumber(SaldoResiduoAvere - SaldoResiduoDare, SQL_intNumDecTotDoc)
            lblTotaleImporto.Text = FormatNumber((TotaleAvereImporto - TotaleDareImporto), SQL_intNumDecTotDoc)
        Catch ex As Exception
            MessageBox.Show("Errore calcolo totali pagamenti: " & ex.Message)
        End Try

    End Sub

    Private Sub btnStampa_Click(sender As System.Object, e As System.EventArgs) Handles btnStampa.Click
        ' With an empty grid, nothing is printed and no form opens.
        If dgPagamenti.RowCount <> 0 Then
            Dim frmStampa As New StampaPagamenti
            frmStampa.Owner = Me

            ' Each label value is copied as text, exactly as CalcTotaliPAg formatted it. When Len2
            ' gives 0 for a label, the assignment of 0 to a String stores "0".
            Dim TotaleDareImporto As String
            ' The first three values passed come from the Avere labels and the last three from the
            ' Dare labels, despite the variable names.
            If Len2(lblTotImportoRateAvere.Text) Then
                TotaleDareImporto = lblTotImportoRateAvere.Text
            Else
                TotaleDareImporto = 0
            End If
            Dim TotaleDareImportoPagato As String
            If Len2(lblTotRateSaldateAvere.Text) Then
                TotaleDareImportoPagato = lblTotRateSaldateAvere.Text
            Else
                TotaleDareImportoPagato = 0
            End If
            Dim badr As String
            If Len2(lblSaldoResiduoAvere.Text) Then
                badr = lblSaldoResiduoAvere.Text
            Else
                badr = 0
            End If
            Dim TotaleAvereImporto As String
            If Len2(lblTotImportoRateDare.Text) Then
                TotaleAvereImporto = lblTotImportoRateDare.Text
            Else
                TotaleAvereImporto = 0
            End If
            Dim TotaleAvereImportoPagato As String
            If Len2(lblTotRateSaldateDare.Text) Then
                TotaleAvereImportoPagato = lblTotRateSaldateDare.Text
            Else
                TotaleAvereImportoPagato = 0
            End If
            Dim badd As String
            If Len2(lblSaldoResiduoDare.Text) Then
                badd = lblSaldoResiduoDare.Text
            Else
                badd = 0
            End If

            ' The totals are handed over before the print form is shown modally, so the screen
            ' waits here until that form closes.
            frmStampa.StampaRiepilogoPagamenti(FiltraDettagliPagamenti, TotaleDareImporto, TotaleDareImportoPagato, badr, TotaleAvereImporto, TotaleAvereImportoPagato, badd)
            frmStampa.ShowDialog()
        End If

    End Sub

    Private Sub cmbOrdinaPer_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbOrdinaPer.SelectedIndexChanged
        ' The grid is refiltered first, and only then is the chosen sort order stored.
        Filtra()

        'SALVATAGIO DEL CAMPO
        Dim ordinaX As String = ""
        If Len2(cmbOrdinaPer.Text) Then ordinaX = Trim(cmbOrdinaPer.Text)
        ' The trimmed combo text, or "" when Len2 reports nothing, is saved under the control name
        ' and this form's name.
        _Agg_StatoCampoTesto("cmbOrdinaPer", Me.Name, ordinaX)
    End Sub

    Private Sub btnApriDoc_Click(sender As System.Object, e As System.EventArgs) Handles btnApriDoc.Click
        ' The document is taken from the row of the current cell, whichever column that cell is
        ' in.
        If dgPagamenti.RowCount = 0 Then Exit Sub
        Dim xcell As DataGridViewCell = dgPagamenti.CurrentCell
        Dim xcolumn As Integer = xcell.ColumnIndex
        Dim xRow As Integer = xcell.RowIndex
        Dim xvalue As String = xcell.Value

        ' The document ID, document type and customer ID are read from the named grid columns of
        ' that row.
        Dim xIDFattura As Integer = dgPagamenti.Item("ncol_IDDocumento", xRow).Value
        Dim xTipodocumento As Integer = dgPagamenti.Item("ncol_TipoDocumento", xRow).Value
        intIDCliente = dgPagamenti.Item("ncol_IDAnagrafica", xRow).Value


        ' The code returned here is used only for type 2; types 12 and 14 pass Nothing instead.
        Dim strCodiceFatt As String = SQL_RicavaTipoFatt(xIDFattura)
        Dim rigaCorrente As Integer = dgPagamenti.CurrentRow.Index

        ' The wait cursor and the Attendere form cover only the construction of the document
        ' window. Every opener uses the non-modal Show, so both are reset as soon as the window
        ' appears, not when it closes.
        Cursor = Cursors.WaitCursor
        Attendere.Show()

        ' Types without a case here, such as 0 and 9, open nothing, but the grid is still
        ' refiltered below.
        Select Case xTipodocumento
            Case 2
                ApriDocumentoDiVendita(Me, xIDFattura, xTipodocumento, strCodiceFatt)
            Case 3
                ApriFatturaFornitore(Me, xIDFattura, xTipodocumento)
            Case 8
                ApriVenditaBanco(Me, xIDFattura)
            Case 10
                ApriRegFattCarico(Me, xIDFattura, xTipodocumento)
            Case 11
                ApriDDTDaFornitore(Me, xIDFattura)

            Case 12
                ApriDocumentoDiVendita(Me, xIDFattura, xTipodocumento, Nothing)
            Case 13
                ApriRegNotaAccFornitore(Me, xIDFattura)
            Case 14
                ApriDocumentoDiVendita(Me, xIDFattura, xTipodocumento, Nothing)
        End Select

        Cursor = Cursors.Default
        Attendere.Close()

        ' The grid is refiltered after opening, and the earlier row is then reselected by its
        ' position, not by its document ID. If filtering changes the row order, a different
        ' document ends up highlighted.
        Filtra()

        'torna sulla riga selezionata inizialmente
        dgPagamenti.Rows(0).Selected = False
        dgPagamenti.Rows(rigaCorrente).Selected = True

    End Sub

    Private Sub dgPagamenti_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgPagamenti.CellDoubleClick
        Try
            ' Only a double-click on the document-description column opens anything, as the open
            ' button does for the current row.
            If dgPagamenti.RowCount = 0 Then Exit Sub

            Dim xcell As DataGridViewCell = dgPagamenti.CurrentCell
            If xcell.ColumnIndex = dgPagamenti.Rows(xcell.RowIndex).Cells("ncol_DescrizioneDoc").ColumnIndex Then
                btnApriDoc_Click(btnApriDoc, EventArgs.Empty)
            End If
        Catch ex As Exception
            ' On any failure the wait cursor and the Attendere form are cleared so the screen does
            ' not stay in the waiting state. No message is shown.
            Cursor = Cursors.Default
            Attendere.Close()
        End Try
    End Sub

#Region "APERTURA DOCUMENTI"

    ''' <summary>
    ''' Opens a supplier credit note read-only in view. A type 13 privilege check comes first, and
    ''' when it fails the method returns before any form is built.
    ''' </summary>
    Public Sub ApriRegNotaAccFornitore(frm As System.Windows.Forms.Form, intIDRegNC As Integer)
        If VerificaPrivilegiAperturaDocVendita(13) = False Then Exit Sub
        Dim frmNot As Form_RegNCreditoForn

        frmNot = New Form_RegNCreditoForn()
        frmNot.Owner = frm
        ' Type setup, combo filling and field clearing all run before the document is loaded, so
        ' PulisciCampi cannot wipe the values VIsualizzaDocumento fills in.
        frmNot.TipoDoc(13)
        frmNot.PopolaComboBox()
        frmNot.PulisciCampi()

        frmNot.VIsualizzaDocumento(intIDRegNC, False)
        frmNot.TabSchede.SelectedIndex = 1

        ' The new-document button is hidden so the window opened from this screen serves only to
        ' view the existing document.
        frmNot.btnNuovo.Visible = False

        frmNot.Show()

    End Sub

    ''' <summary>
    ''' Used for types 2, 12 and 14. The privilege check uses the document's own type, and
    ''' strCodiceDoc is passed through to SelezionaTipoDoc, which receives Nothing for the last two
    ''' types.
    ''' </summary>
    Public Sub ApriDocumentoDiVendita(frm As System.Windows.Forms.Form, intIDDoc As Integer, intIDTipoDoc As Integer, strCodiceDoc As String)
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then Exit Sub

        Dim frmDoc As Form_Documenti
        frmDoc = New Form_Documenti()

        frmDoc.Owner = frm
        frmDoc.Registra = False

        ' The type is selected and the fields cleared before loading, following the same order as
        ' the other openers.
        frmDoc.SelezionaTipoDoc(intIDTipoDoc, strCodiceDoc)
        frmDoc.PulisciCampi()

        frmDoc.VIsualizzaDocumento(intIDDoc)
        frmDoc.TabControl1.SelectedIndex = 2

        frmDoc.btnNuovo.Visible = False

        frmDoc.Show()

    End Sub

    ''' <summary>
    ''' The form is created before the privilege check. When the check fails, the method returns and
    ''' the form is never shown.
    ''' </summary>
    Public Sub ApriFatturaFornitore(frm As System.Windows.Forms.Form, intIDRegFatt As Integer, intIDTipoDoc As Integer)
        Dim frmDoc As New Form_RegFatture

        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then Exit Sub

        frmDoc.Owner = frm

        ' The type is set first, then the combos are filled and the fields cleared. The document
        ' is loaded last so it overwrites the cleared fields.
        frmDoc.TipoDoc(intIDTipoDoc)
        frmDoc.PopolaComboBox()
        frmDoc.PulisciCampi()

        frmDoc.SQLVIsualizzaDocumento(intIDRegFatt, False)

        frmDoc.TabControl1.SelectedIndex = 1

        frmDoc.btnNuovo.Visible = False

        frmDoc.Show()
    End Sub

    ''' <summary>
    ''' The type goes into intTipoDocumento before SelezionaTipoDoc, which is called without
    ''' arguments, so the field must be set first.
    ''' </summary>
    Public Sub ApriRegFattCarico(frm As System.Windows.Forms.Form, intIDFattura As Integer, intIDTipoDoc As Integer)
        Dim frmRegFatt As New Form_FattCaricoMagazzino

        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then Exit Sub

        frmRegFatt.Owner = frm
        frmRegFatt.Registra = False

        frmRegFatt.intTipoDocumento = intIDTipoDoc
        frmRegFatt.SelezionaTipoDoc()
        frmRegFatt.PulisciCampi()

        frmRegFatt.SQLVIsualizzaDocumento(intIDFattura)
        frmRegFatt.TabControl1.SelectedIndex = 3

        frmRegFatt.btnNuovo.Visible = False

        frmRegFatt.Show()
    End Sub

#End Region

    Private Sub cmbTipoPagamento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTipoPagamento.SelectedIndexChanged
        ' A change of payment type calls RichiediFiltro rather than Filtra directly.
        RichiediFiltro()
    End Sub

    ''' <summary>
    ''' The three deposit options share one pattern. The clicked option is highlighted in blue with
    ''' white text, the other two are reset to transparent with black text, and a filter is
    ''' requested only when the clicked option ends up checked.
    ''' </summary>
    Private Sub opzIncludiAcconti_Click(sender As System.Object, e As System.EventArgs) Handles opzIncludiAcconti.Click
        opzIncludiAcconti.BackColor = Color.FromArgb(44, 149, 207)
        opzIncludiAcconti.ForeColor = Color.White

        opzSoloAcconti.BackColor = Color.Transparent
        opzSoloAcconti.ForeColor = Color.Black
        opzEscludiAcconti.BackColor = Color.Transparent
        opzEscludiAcconti.ForeColor = Color.Black

        If opzIncludiAcconti.Checked = True Then
            RichiediFiltro()
        End If
    End Sub

    Private Sub opzSoloAcconti_Click(sender As System.Object, e As System.EventArgs) Handles opzSoloAcconti.Click
        opzIncludiAcconti.BackColor = Color.Transparent
        opzIncludiAcconti.ForeColor = Color.Black
        opzSoloAcconti.BackColor = Color.FromArgb(44, 149, 207)
        opzSoloAcconti.ForeColor = Color.White
        opzEscludiAcconti.BackColor = Color.Transparent
        opzEscludiAcconti.ForeColor = Color.Black


        If opzSoloAcconti.Checked = True Then
            RichiediFiltro()
        End If
    End Sub

    Private Sub opzEscludiAcconti_Click(sender As System.Object, e As System.EventArgs) Handles opzEscludiAcconti.Click
        opzIncludiAcconti.BackColor = Color.Transparent
        opzIncludiAcconti.ForeColor = Color.Black
        opzSoloAcconti.BackColor = Color.Transparent
        opzSoloAcconti.ForeColor = Color.Black
        opzEscludiAcconti.BackColor = Color.FromArgb(44, 149, 207)
        opzEscludiAcconti.ForeColor = Color.White

        If opzEscludiAcconti.Checked = True Then
            RichiediFiltro()
        End If
    End Sub

    Private Sub lnk_AnnullaTipoPagamento_Click(sender As System.Object, e As System.EventArgs) Handles lnk_AnnullaTipoPagamento.Click
        ' Clears the payment-type combo text.
        cmbTipoPagamento.Text = Nothing
    End Sub

#Region "Gestione txtCercaXNominativo"

    ''' <summary>
    ''' Backspace does not delete one character. It empties both the name box and the hidden ID box
    ''' and refilters, which drops the customer filter.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXNominativo.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtCercaXNominativo.Text = Nothing
                txtIDAnagr.Text = Nothing
                Filtra()
        End Select
    End Sub

    Private Sub txtCercaXNominativo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress
        ' Backspace (8) is already handled in KeyDown, and space (32) is ignored. Any other
        ' character opens the search dialog seeded with that character.
        If e.KeyChar = Convert.ToChar(8) Then
            Exit Sub
        End If
        If e.KeyChar = Convert.ToChar(32) Then
            Exit Sub
        End If
        ApriDLgRicerca(e.KeyChar)
    End Sub

    Private Sub txtCercaXNominativo_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.GotFocus
        YellowColor(txtCercaXNominativo)
    End Sub

    Private Sub txtCercaXNominativo_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.LostFocus
        WhiteColor(txtCercaXNominativo)
    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As System.Object, e As System.EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca(Nothing)
    End Sub

    ''' <summary>
    ''' Returns at once if a search dialog is already open. Otherwise it resets intElementoSel to 0,
    ''' so no earlier selection carries into this search.
    ''' </summary>
    Public Sub ApriDLgRicerca(strCarattere As String)
        If VerificaFormAperto("dlgAnagrafica") = True Then Exit Sub

        intElementoSel = 0

        VisualizzaFormDlgAnagrafica(strCarattere)

    End Sub

    Public Sub VisualizzaFormDlgAnagrafica(strCarattere As String)

        Dim frmDLg As New dlgAnagrafica

        ' The typed character becomes the dialog's search text, and the caret is moved to its end
        ' so further typing continues after it.
        frmDLg.txtCercaXRagSociale.Text = strCarattere & ""
        frmDLg.txtCercaXRagSociale.SelectionStart = frmDLg.txtCercaXRagSociale.Text.Length

        ' The coordinates come back as strings and are converted implicitly to integers when the
        ' Point is built below. The dialog is placed at the name box and given the box's width and
        ' a height of 300.
        Dim xPos As String = Recuperacoordinate_Oggetto(txtCercaXNominativo, "X")
        Dim yPos As String = Recuperacoordinate_Oggetto(txtCercaXNominativo, "Y")

        Dim intWidth As Integer = txtCercaXNominativo.Width

        frmDLg.ClientSize = New System.Drawing.Size(intWidth, 300)

        frmDLg.Owner = Me
        frmDLg.Location = New System.Drawing.Point(xPos, yPos)

        frmDLg.dgElencoNominativi.Visible = True

        ' The customer search passes 0 as the second number, while the agent search passes 3.
        frmDLg.Visualizza(Me, 0, 0, "Rag Sociale")
        ' The dialog is shown non-modally, and SituazionePagamenti_Move closes it if this form is
        ' moved away from it.
        frmDLg.Show()

    End Sub

    ''' <summary>
    ''' Resets intElementoSel, runs visElencoNominativiPerDoc, and then reads intElementoSel again
    ''' to see whether a name was chosen.
    ''' </summary>
    Private Sub btnClienti_Click(sender As System.Object, e As System.EventArgs) Handles btnClienti.Click
        Try
            intElementoSel = 0
            visElencoNominativiPerDoc(Me, 0, 0)

            Dim strNominativo As String = Trim(txtCercaXNominativo.Text)
            ' For an Integer, comparing with Nothing is the same as comparing with 0. When no name
            ' was chosen, the typed text is kept trimmed, or cleared if it was blank.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strNominativo) = 0 Then
                    txtCercaXNominativo.Text = Nothing
                Else
                    txtCercaXNominativo.Text = strNominativo
                End If
            Else
                ' A chosen ID goes into the hidden ID box, and its name is looked up to fill the
                ' visible box before the grid is refiltered.
                txtIDAnagr.Text = intElementoSel
                strNominativo = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'")
                txtCercaXNominativo.Text = Trim(strNominativo)
                Filtra()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub SituazionePagamenti_Move(sender As Object, e As EventArgs) Handles Me.Move

        ' The lookup dialog is placed from screen coordinates of a text box, so it is closed
        ' whenever this form moves.
        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If

    End Sub

#End Region

#Region "Gestione txtCercaXAgente"

    ''' <summary>
    ''' Same rule as for the customer box: backspace empties the agent name and ID and refilters.
    ''' </summary>
    Private Sub txtCercaXAgente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXAgente.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtCercaXAgente.Text = Nothing
                txtIDAnagrAg.Text = Nothing
                Filtra()
        End Select
    End Sub

    Private Sub txtCercaXAgente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCercaXAgente.KeyPress
        If e.KeyChar = Convert.ToChar(8) Then
            Exit Sub
        End If
        If e.KeyChar = Convert.ToChar(32) Then
            Exit Sub
        End If

        ' The typed character, other than backspace or space, seeds the agent search dialog.
        ApriDLgRicercaAgenti(e.KeyChar)
    End Sub

    Private Sub txtCercaXAgente_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXAgente.GotFocus
        YellowColor(txtCercaXAgente)
    End Sub

    Private Sub txtCercaXAgente_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXAgente.LostFocus
        WhiteColor(txtCercaXAgente)
    End Sub

    Private Sub btnApriDlgAnagrAgenti_Click(sender As System.Object, e As System.EventArgs) Handles btnApriDlgAnagrAgenti.Click
        ApriDLgRicercaAgenti(Nothing)
    End Sub

    Public Sub ApriDLgRicercaAgenti(strCarattere As String)
        ' The customer and agent searches share the dialog name, so either one blocks the other
        ' while open.
        If VerificaFormAperto("dlgAnagrafica") = True Then Exit Sub

        intElementoSel = 0

        VisualizzaFormDlgAnagraficaAgenti(strCarattere)

    End Sub

    Public Sub VisualizzaFormDlgAnagraficaAgenti(strCarattere As String)

        Dim frmDLg As New dlgAnagrafica

        frmDLg.txtCercaXRagSociale.Text = strCarattere & ""
        frmDLg.txtCercaXRagSociale.SelectionStart = frmDLg.txtCercaXRagSociale.Text.Length

        Dim xPos As String = Recuperacoordinate_Oggetto(txtCercaXAgente, "X")
        Dim yPos As String = Recuperacoordinate_Oggetto(txtCercaXAgente, "Y")

        Dim intWidth As Integer = txtCercaXAgente.Width

        frmDLg.ClientSize = New System.Drawing.Size(intWidth, 300)

        frmDLg.Owner = Me
        frmDLg.Location = New System.Drawing.Point(xPos, yPos)
        ' Unlike the customer dialog, this one turns off the destination flag and hides the
        ' destination grid before showing the list.
        frmDLg.bitNominativoInDestinazione = False
        frmDLg.dgDestinazione.Visible = False
        frmDLg.dgElencoNominativi.Visible = True

        frmDLg.Visualizza(Me, 0, 3, "Rag Sociale")
        frmDLg.Show()

    End Sub

    Private Sub btnAgenti_Click(sender As System.Object, e As System.EventArgs) Handles btnAgenti.Click
        Try
            intElementoSel = 0
            ' Same flow as btnClienti, with 3 passed instead of 0. The result fills the agent
            ' boxes, and the grid is refiltered only when an ID was chosen.
            visElencoNominativiPerDoc(Me, 0, 3)

            Dim strNominativo As String = Trim(txtCercaXAgente.Text)
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strNominativo) = 0 Then
                    txtCercaXAgente.Text = Nothing
                Else
                    txtCercaXAgente.Text = strNominativo
                End If
            Else
                txtIDAnagrAg.Text = intElementoSel
                ' The chosen ID is concatenated into the query text, and the returned name is
                ' trimmed before display.
                strNominativo = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'")
                txtCercaXAgente.Text = Trim(strNominativo)
                Filtra()
            End If
        Catch ex As Exception

        End Try


    End Sub

#End Region

End Class
