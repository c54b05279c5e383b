Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports System.Text

Partial Public Class FrmSituazioneAssegni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums ImportoRata over every row of the first table in DSTot, split by the AssegnoIncassato
    ''' flag, and writes the three totals to the Avere labels for customers or the Dare labels for
    ''' suppliers. The opposite side is set to zero, and the two balance labels are then derived
    ''' from the label texts. btnStampa_Click later reads these same labels back to feed the printed
    ''' summary.
    ''' </summary>
    Public Sub CalcTotaliPerFiltro(ByVal DSTot As DataSet, ByVal substring As String, ByVal strCondPagAssegni As String)

        Try
            ' A Decimal initialised with Nothing is 0 in VB, so each running sum starts from zero.
            Dim decTotImporto As Decimal = Nothing
            Dim decTotAssegniIncassati As Decimal = Nothing
            Dim decTotAssegniDaIncassare As Decimal = Nothing

            ' Worked example: three rows of 100 (cashed), 30 (not cashed) and 20 (not cashed) give
            ' a total of 150, cashed 100 and to-be-cashed 50.
            For inti As Integer = 0 To DSTot.Tables(0).Rows.Count - 1

                decTotImporto += DSTot.Tables(0).Rows.Item(inti).Item("ImportoRata")

                ' The column value is converted to Boolean implicitly, so any true or nonzero
                ' value counts as cashed.
                If DSTot.Tables(0).Rows.Item(inti).Item("AssegnoIncassato") Then
                    decTotAssegniIncassati += DSTot.Tables(0).Rows.Item(inti).Item("ImportoRata")
                Else
                    decTotAssegniDaIncassare += DSTot.Tables(0).Rows.Item(inti).Item("ImportoRata")
                End If

            Next

            ' When the combined customers/suppliers option is checked, the six side labels are
            ' filled by the overload that sums each side with its own SUM queries.
            If opzCliente.Checked = True Then

                lblTotImportoAssegniDare.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblTotImportoAssegniAvere.Text = FormatNumber(decTotImporto, SQL_intNumDecTotDoc)

                lblTotAssegniIncassatiDare.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblTotAssegniIncassatiAvere.Text = FormatNumber(decTotAssegniIncassati, SQL_intNumDecTotDoc)

                lblAssegniDaIncassareDare.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblAssegniDaIncassareAvere.Text = FormatNumber(decTotAssegniDaIncassare, SQL_intNumDecTotDoc)

            ElseIf opzFornitore.Checked = True Then

                lblTotImportoAssegniAvere.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblTotImportoAssegniDare.Text = FormatNumber(decTotImporto, SQL_intNumDecTotDoc)

                lblTotAssegniIncassatiAvere.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblTotAssegniIncassatiDare.Text = FormatNumber(decTotAssegniIncassati, SQL_intNumDecTotDoc)

                lblAssegniDaIncassareAvere.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblAssegniDaIncassareDare.Text = FormatNumber(decTotAssegniDaIncassare, SQL_intNumDecTotDoc)

            Else

                CalcTotaliPerFiltro(DSTot, substring, Nothing, strCondPagAssegni)

            End If

            ' Balances are Avere minus Dare, parsed back from the formatted label text with CDbl
            ' under the current culture. With the example totals, the customer view gives 50 - 0 =
            ' 50 and the supplier view gives 0 - 50 = -50.
            lblTotaleSaldoResiduo.Text = FormatNumber((CDbl(lblAssegniDaIncassareAvere.Text) - CDbl(lblAssegniDaIncassareDare.Text)), SQL_intNumDecTotDoc)
            lblTotaleImporto.Text = FormatNumber((CDbl(lblTotImportoAssegniAvere.Text) - CDbl(lblTotImportoAssegniDare.Text)), SQL_intNumDecTotDoc)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the six side totals out of the labels into the print dialog together with the rows
    ''' from FiltraDettagliPagamenti, then shows the dialog modally. CalcTotaliPerFiltro must
    ''' already have filled the labels for the print to match the grid.
    ''' </summary>
    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click

        ' With an empty grid there is nothing to print, so the dialog is never created.
        If dgPagamenti.RowCount = 0 Then Exit Sub

        Dim dlgStampaPag As New StampaPagamenti
        dlgStampaPag.Owner = Me

        ' The totals are held as label strings; an empty label falls back to 0, stored as "0", and
        ' every value goes through CDec only at the call.
        Dim decTotimp, decTotAsseg, decTotResiduo As String

        ' The Len2 result is used as a Boolean, so any nonzero length counts as present.
        If Len2(lblTotImportoAssegniAvere.Text) Then
            decTotimp = lblTotImportoAssegniAvere.Text
        Else
            decTotimp = 0
        End If

        If Len2(lblTotAssegniIncassatiAvere.Text) Then
            decTotAsseg = lblTotAssegniIncassatiAvere.Text
        Else
            decTotAsseg = 0
        End If

        If Len2(lblAssegniDaIncassareAvere.Text) Then
            decTotResiduo = lblAssegniDaIncassareAvere.Text
        Else
            decTotResiduo = 0
        End If

        Dim decTotimpDare, decTotAssegDare, decTotResiduoDare As String

        If Len2(lblTotImportoAssegniDare.Text) Then
            decTotimpDare = lblTotImportoAssegniDare.Text
        Else
            decTotimpDare = 0
        End If

        If Len2(lblTotAssegniIncassatiDare.Text) Then
            decTotAssegDare = lblTotAssegniIncassatiDare.Text
        Else
            decTotAssegDare = 0
        End If

        If Len2(lblAssegniDaIncassareDare.Text) Then
            decTotResiduoDare = lblAssegniDaIncassareDare.Text
        Else
            decTotResiduoDare = 0
        End If

        ' Argument order matters: the three Avere totals (amount, cashed, remaining) come first,
        ' followed by the three Dare totals in the same order.
        dlgStampaPag.StampaRiepilogoPagamenti(FiltraDettagliPagamenti, CDec(decTotimp), CDec(decTotAsseg), CDec(decTotResiduo), CDec(decTotimpDare), CDec(decTotAssegDare), CDec(decTotResiduoDare))
        dlgStampaPag.ShowDialog()

    End Sub


    ''' <summary>
    ''' Opens the source document of the current grid row, choosing the opener from the row's
    ''' TipoDocumento. Types 2 and 4 go to the sales document form with the document code, 12 goes
    ''' there without a code, 8 to the counter sale, 10 to the load invoice, 3 to the supplier
    ''' invoice and 13 to the supplier credit note. Any other type opens nothing but still
    ''' refilters.
    ''' </summary>
    Private Sub btnApriDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApriDoc.Click
        If dgPagamenti.RowCount = 0 Then Exit Sub

        Dim DGVC As DataGridViewCell = dgPagamenti.CurrentCell
        Dim inticol As Integer = DGVC.ColumnIndex
        Dim introw As Integer = DGVC.RowIndex
        Dim strText As String = Convert.ToString(DGVC.Value)

        Dim IDDoc As Integer
        Dim tipoDoc As Integer
        Dim strCodiceDoc As String

        ' A row with IDDocumento 0 has no document behind it, so the user is warned and nothing
        ' opens.
        IDDoc = dgPagamenti("ncol_IDDocumento", introw).Value
        If IDDoc = 0 Then
            MessageBoxAutoClose.Show("Selezionare un documento!", "Attenzione")
            Exit Sub
        End If
        tipoDoc = dgPagamenti("ncol_TipoDocumento", introw).Value
        ' The row's counterparty id is stored in the form-level intIDCliente before any opener
        ' runs.
        intIDCliente = dgPagamenti("ncol_IDAnagrafica", introw).Value
        ' The code is looked up for every type, although only types 2 and 4 pass it on.
        strCodiceDoc = SQL_RicavaTipoFatt(IDDoc)

        Dim rowsel As Integer = dgPagamenti.CurrentRow.Index
        Me.Cursor = Cursors.WaitCursor
        ' The wait cursor and the Attendere window cover only the dispatch. Every opener calls
        ' Show rather than ShowDialog, so both are removed as soon as the document window appears.
        Attendere.Show()

        Select Case tipoDoc
            Case 2
                ApriDocumentoDiVendita(Me, IDDoc, tipoDoc, strCodiceDoc)
            Case 4
                ApriDocumentoDiVendita(Me, IDDoc, tipoDoc, strCodiceDoc)
            Case 8
                ApriVenditaBanco(Me, IDDoc, tipoDoc)
            Case 10
                ApriRegFattCarico(Me, IDDoc, tipoDoc)
            Case 12
                ApriDocumentoDiVendita(Me, IDDoc, tipoDoc, Nothing)
            Case 3
                ApriFatturaFornitore(Me, IDDoc, tipoDoc)
            Case 13
                ApriRegNotaAccFornitore(Me, IDDoc)
        End Select

        Me.Cursor = Cursors.Default
        Attendere.Close()

        ' Filtra runs as soon as the document window has opened, before the user edits anything in
        ' it. Changes made later in the modeless window appear only after the next refilter.
        Filtra()


    End Sub


    ''' <summary>
    ''' Double-click does the same type dispatch as btnApriDoc_Click, but only on the document
    ''' description or name column, and a row without a document is ignored silently instead of
    ''' warned about. Any exception raised while opening is caught, the wait state is cleared and
    ''' the error is shown.
    ''' </summary>
    Private Sub dgPagamenti_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPagamenti.CellDoubleClick
        Try
            If dgPagamenti.RowCount = 0 Then Exit Sub
            Dim DGVC As DataGridViewCell = dgPagamenti.CurrentCell
            Dim inticol As Integer = DGVC.ColumnIndex
            Dim introw As Integer = DGVC.RowIndex
            Dim strText As String = Convert.ToString(DGVC.Value)

            Dim IDDoc As Integer
            Dim tipoDoc As Integer
            Dim strCodiceDoc As String
            ' Clicks on any other column fall into the Else branch and open nothing.
            If (inticol = dgPagamenti.Rows(introw).Cells("ncol_DescrizioneDoc").ColumnIndex) Or _
                (inticol = dgPagamenti.Rows(introw).Cells("col_nominativo").ColumnIndex) Then

                IDDoc = dgPagamenti("ncol_IDDocumento", introw).Value
                If IDDoc = 0 Then Exit Sub
                tipoDoc = dgPagamenti("ncol_TipoDocumento", introw).Value
                intIDCliente = dgPagamenti("ncol_IDAnagrafica", introw).Value
                strCodiceDoc = SQL_RicavaTipoFatt(IDDoc)

                Dim rowsel As Integer = dgPagamenti.CurrentRow.Index

                Me.Cursor = Cursors.WaitCursor
                Attendere.Show()
                Select Case tipoDoc
                    Case 2
                        ApriDocumentoDiVendita(Me, IDDoc, tipoDoc, strCodiceDoc)
                    Case 4
                        ApriDocumentoDiVendita(Me, IDDoc, tipoDoc, strCodiceDoc)
                    Case 8
                        ApriVenditaBanco(Me, IDDoc, tipoDoc)
                    Case 10
                        ApriRegFattCarico(Me, IDDoc, tipoDoc)
                    Case 12
                        ApriDocumentoDiVendita(Me, IDDoc, tipoDoc, Nothing)
                    Case 3
                        ApriFatturaFornitore(Me, IDDoc, tipoDoc)
                    Case 13
                        ApriRegNotaAccFornitore(Me, IDDoc)
                End Select

                Me.Cursor = Cursors.Default

                Attendere.Close()

                Filtra()

            Else

                IDDoc = 0
                tipoDoc = 0

            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Committing a payment type refilters at once; unlike the sort combo, this is not gated by
    ''' bitAvviaFiltro.
    ''' </summary>
    Private Sub cmbTipoPagamento_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipoPagamento.SelectionChangeCommitted
        Filtra()
    End Sub

    ''' <summary>
    ''' The three counterparty options act as a styled tab group: the clicked one is highlighted and
    ''' the other two are reset, and the handlers differ only in which option they highlight.
    ''' </summary>
    Private Sub opzCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzCliente.Click

        opzCliente.BackColor = Color.FromArgb(44, 149, 207)
        opzCliente.ForeColor = Color.White

        opzFornitore.BackColor = Color.Transparent
        opzFornitore.ForeColor = Color.Black

        opzClienti_Fornitori.BackColor = Color.Transparent
        opzClienti_Fornitori.ForeColor = Color.Black

        ' bitAvviaFiltro is lowered while the search text is cleared, so handlers that honour the
        ' flag do not filter halfway through the change; Filtra then runs exactly once at the end.
        ' txtIDAnagr is not cleared here.
        bitAvviaFiltro = False
        txtCercaXNominativo.Text = Nothing
        bitAvviaFiltro = True

        ' An open lookup popup belongs to the previous counterparty selection, so it is closed
        ' before refiltering.
        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If
        Filtra()
    End Sub

    Private Sub opzFornitore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzFornitore.Click

        opzCliente.BackColor = Color.Transparent
        opzCliente.ForeColor = Color.Black

        opzFornitore.BackColor = Color.FromArgb(44, 149, 207)
        opzFornitore.ForeColor = Color.White

        opzClienti_Fornitori.BackColor = Color.Transparent
        opzClienti_Fornitori.ForeColor = Color.Black

        bitAvviaFiltro = False
        txtCercaXNominativo.Text = Nothing
        bitAvviaFiltro = True

        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If
        Filtra()
    End Sub
    Private Sub opzClienti_Fornitori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzClienti_Fornitori.Click

        opzCliente.BackColor = Color.Transparent
        opzCliente.ForeColor = Color.Black

        opzFornitore.BackColor = Color.Transparent
        opzFornitore.ForeColor = Color.Black

        opzClienti_Fornitori.BackColor = Color.FromArgb(44, 149, 207)
        opzClienti_Fornitori.ForeColor = Color.White

        bitAvviaFiltro = False
        txtCercaXNominativo.Text = Nothing
        bitAvviaFiltro = True

        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If

        Filtra()
    End Sub

    ''' <summary>
    ''' Checks the privilege for the document type before creating anything. It then prepares the
    ''' sales document form in a fixed order: type selection, field reset, loading the document,
    ''' then the tab. The form is shown modeless with Registra off and the New button hidden.
    ''' </summary>
    Public Sub ApriDocumentoDiVendita(ByVal frm As Form, ByVal intIDDoc As Integer, ByVal intIDTipoDoc As Integer, ByVal strCodiceDoc As String)

        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then
            Exit Sub
        End If

        Dim dlgDoc As New Form_Documenti
        dlgDoc.Owner = frm
        dlgDoc.Registra = False
        dlgDoc.SelezionaTipoDoc(intIDTipoDoc, strCodiceDoc)
        dlgDoc.PulisciCampi()
        dlgDoc.VIsualizzaDocumento(intIDDoc)
        dlgDoc.TabControl1.SelectedIndex = 2
        dlgDoc.btnNuovo.Visible = False
        dlgDoc.Show()
    End Sub

    ''' <summary>
    ''' Only one counter-sale window may exist at a time; if one is already open, the user is told
    ''' and nothing is created. ValorizzaNumCol and Inizializza run before PulisciCampi and the
    ''' load, and the title carries the current year taken from DataNow.
    ''' </summary>
    Public Sub ApriVenditaBanco(ByVal frm As Form, ByVal intIDVenditaABanco As Integer, ByVal intIDTipoDoc As Integer)
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then
            Exit Sub
        End If
        If VerificaFormAperto(VBTouch_Screen.Name) Then
            MessageBox.Show("Form Reg. Vendita a Banco già aperto!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim dlgDoc As New VBTouch_Screen
        dlgDoc.Owner = frm
        dlgDoc.Registra = False
        dlgDoc.ValorizzaNumCol()
        dlgDoc.Inizializza(intIDTipoDoc)
        dlgDoc.PulisciCampi()
        dlgDoc.SQLVIsualizzaDocumento(intIDVenditaABanco)
        dlgDoc.Text = My.Application.Info.Title & " - " & "Documento di Vendita al Banco" & " - Anno:" & Convert.ToInt32(DataNow.Year)
        dlgDoc.TabConfigurazione.SelectedIndex = 2
        dlgDoc.btnNuovo.Visible = False
        dlgDoc.Show()

    End Sub

    ''' <summary>
    ''' Uses the same privilege check as the sales documents, keyed on the type passed in, then
    ''' loads the invoice into tab 1 read-only and opens it modeless.
    ''' </summary>
    Public Sub ApriFatturaFornitore(ByVal frm As Form, ByVal intIDRegFatt As Integer, ByVal intIDTipoDoc As Integer)

        Dim dlgDoc As New Form_RegFatture
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then
            Exit Sub
        End If
        dlgDoc.Owner = frm
        dlgDoc.TipoDoc(intIDTipoDoc)
        dlgDoc.PopolaComboBox()
        dlgDoc.PulisciCampi()
        dlgDoc.SQLVIsualizzaDocumento(intIDRegFatt, False)
        dlgDoc.TabControl1.SelectedIndex = 1
        dlgDoc.btnNuovo.Visible = False
        dlgDoc.Show()
    End Sub

    ''' <summary>
    ''' intTipoDocumento is assigned before SelezionaTipoDoc, which takes no argument, and the
    ''' loaded invoice is shown on tab 3.
    ''' </summary>
    Public Sub ApriRegFattCarico(ByVal frm As Form, ByVal intIDFattura As Integer, ByVal intIDTipoDoc As Integer)

        Dim dlgDoc As New Form_FattCaricoMagazzino
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then
            Exit Sub
        End If
        dlgDoc.Owner = frm
        dlgDoc.Registra = False
        dlgDoc.intTipoDocumento = intIDTipoDoc
        dlgDoc.SelezionaTipoDoc()
        dlgDoc.PulisciCampi()
        dlgDoc.SQLVIsualizzaDocumento(intIDFattura)
        dlgDoc.TabControl1.SelectedIndex = 3
        dlgDoc.btnNuovo.Visible = False
        dlgDoc.Show()

    End Sub

    ''' <summary>
    ''' A single Backspace clears the whole name and the stored id rather than one character, then
    ''' refilters so the counterparty filter is dropped.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCercaXNominativo.KeyDown

        Select Case e.KeyCode

            Case Keys.Back
                txtCercaXNominativo.Text = Nothing
                txtIDAnagr.Text = Nothing
                Filtra()
        End Select


    End Sub
    ''' <summary>
    ''' Any typed character except Backspace and Space opens the lookup popup, seeding its search
    ''' box with that character. ApriDLgRicerca ignores the call while the popup is already open, so
    ''' later keystrokes do not stack windows.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress

        If e.KeyChar <> (Convert.ToChar(Keys.Back)) AndAlso e.KeyChar <> (Convert.ToChar(Keys.Space)) Then

            ApriDLgRicerca(e.KeyChar)
        End If

    End Sub

    Private Sub txtCercaXNominativo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCercaXNominativo.GotFocus
        YellowColor(txtCercaXNominativo)
    End Sub
    Private Sub txtCercaXNominativo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCercaXNominativo.LostFocus
        WhiteColor(txtCercaXNominativo)
    End Sub


    Private Sub btnApriDlgAnagrafica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApriDlgAnagrafica.Click

        ApriDLgRicerca(Nothing)
    End Sub

    ''' <summary>
    ''' Resets intElementoSel to 0 before showing the popup, so a stale id from an earlier lookup is
    ''' not mistaken for a new choice.
    ''' </summary>
    Public Sub ApriDLgRicerca(ByVal strCarattere As String)

        If VerificaFormAperto("dlgAnagrafica") = True Then Exit Sub
        intElementoSel = 0
        VisualizzaFormDlgAnagrafica(strCarattere)
    End Sub

    ''' <summary>
    ''' Builds the lookup popup directly under the search box, using the box's screen coordinates
    ''' and width and a fixed height of 300. The caret is moved to the end so the seeded character
    ''' is kept while typing continues.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica(ByVal strCarattere As String)

        Dim dlgClienti As New dlgAnagrafica
        dlgClienti.txtCercaXRagSociale.Text = strCarattere & ""

        dlgClienti.txtCercaXRagSociale.SelectionStart = dlgClienti.txtCercaXRagSociale.Text.Length

        Dim strX As String
        Dim strY As String
        Dim intW As Integer

        ' Recuperiamo le coordinate del textBox
        strX = Recuperacoordinate_Oggetto(txtCercaXNominativo, "X")
        strY = Recuperacoordinate_Oggetto(txtCercaXNominativo, "Y")
        intW = txtCercaXNominativo.Width

        dlgClienti.ClientSize = New System.Drawing.Size(intW, 300)
        dlgClienti.Owner = Me
        ' The coordinate strings from Recuperacoordinate_Oggetto are converted implicitly to the
        ' Point's integer arguments.
        dlgClienti.Location = New System.Drawing.Point(strX, strY)
        dlgClienti.dgElencoNominativi.Visible = True
        dlgClienti.Visualizza(Me, 0, 0, "Rag Sociale")

        dlgClienti.Show()


    End Sub

    ''' <summary>
    ''' Opens the full name list through visElencoNominativiPerDoc, which reports the chosen
    ''' IDAnagrafica in intElementoSel. With no choice, only the trimmed search text is kept and
    ''' nothing is refiltered. With a choice, the id goes to txtIDAnagr, the box shows the stored
    ''' description, and Filtra runs.
    ''' </summary>
    Private Sub btnClienti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClienti.Click


        Try

            intElementoSel = Nothing 'resttituisce l'idAnagrafica selezionato nella form elenco nominativi

            visElencoNominativiPerDoc(Me, 0, 0) 'apre elenco nominativi


            Dim stringaTrim As String = Trim(txtCercaXNominativo.Text)


            If intElementoSel = Nothing Or intElementoSel = 0 Then
                'non ha selezionato nessun elemento dalla griglia
                If Len2(stringaTrim) = 0 Then
                    txtCercaXNominativo.Text = Nothing
                Else
                    txtCercaXNominativo.Text = stringaTrim
                End If
            Else 'ha selezionato un nominativo

                txtIDAnagr.Text = intElementoSel
                stringaTrim = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'")

                Dim strNoTrim As String = Trim(stringaTrim)
                txtCercaXNominativo.Text = strNoTrim
                Filtra()


            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The popup is placed at absolute screen coordinates under the search box, so moving this form
    ''' would leave it detached; it is closed instead.
    ''' </summary>
    Private Sub FrmSituazioneAssegni_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If
    End Sub

    ''' <summary>
    ''' Clears both the visible name and the hidden id, then refilters without a counterparty.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        txtCercaXNominativo.Text = Nothing
        txtCercaXNominativo.Focus()

        txtIDAnagr.Text = Nothing
        Filtra()

    End Sub

    ''' <summary>
    ''' Switches to the grouped view. The date range options are disabled, "up to today" is forced,
    ''' and only the two deposit-date orderings are offered. The flag stays lowered while the combo
    ''' is rebuilt, so its SelectedIndexChanged handler does not filter, and Filtra is called once
    ''' explicitly.
    ''' </summary>
    Private Sub chkRaggruppa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRaggruppa.Click

        bitAvviaFiltro = False
        chkRaggruppa.BackColor = Color.FromArgb(44, 149, 207)
        chkRaggruppa.ForeColor = Color.White

        chkVisAll.BackColor = Color.Transparent
        chkVisAll.ForeColor = Color.Black

        opzDateSaldo.Enabled = False

        opzDateScadenza.Enabled = False

        opzDate.Enabled = False

        opzAdOggi.Checked = True

        cmbOrdinaPer.Items.Clear()
        cmbOrdinaPer.Items.Add("Data Versamento Assegni (decrescente)")
        cmbOrdinaPer.Items.Add("Data Versamento Assegni (crescente)")
        cmbOrdinaPer.Text = "Data Versamento Assegni (decrescente)"
        Filtra()
        bitAvviaFiltro = True
    End Sub

    ''' <summary>
    ''' Switches to the detailed view, re-enables the date options and offers all nine orderings. As
    ''' in chkRaggruppa_Click, the flag suppresses filtering while the combo is rebuilt, and Filtra
    ''' runs once.
    ''' </summary>
    Private Sub chkVisAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVisAll.Click

        bitAvviaFiltro = False
        chkRaggruppa.BackColor = Color.Transparent
        chkRaggruppa.ForeColor = Color.Black

        chkVisAll.BackColor = Color.FromArgb(44, 149, 207)
        chkVisAll.ForeColor = Color.White

        opzDateSaldo.Enabled = True

        opzDateScadenza.Enabled = True

        opzDate.Enabled = True

        cmbOrdinaPer.Items.Clear()
        cmbOrdinaPer.Items.Add("Data Versamento Assegni (decrescente)")
        cmbOrdinaPer.Items.Add("Data Versamento Assegni (crescente)")
        cmbOrdinaPer.Items.Add("Data Documento (decrescente)")
        cmbOrdinaPer.Items.Add("Data Documento Assegni (crescente)")
        cmbOrdinaPer.Items.Add("Data Pagamento (decrescente)")
        cmbOrdinaPer.Items.Add("Data Pagamento Assegni (crescente)")
        cmbOrdinaPer.Items.Add("Data Scadenza (decrescente)")
        cmbOrdinaPer.Items.Add("Data Scadenza Assegni (crescente)")
        cmbOrdinaPer.Items.Add("Rag. Sociale / Nominativo")
        cmbOrdinaPer.Text = "Data Versamento Assegni (decrescente)"
        Filtra()
        bitAvviaFiltro = True
    End Sub

    Private Sub cmbOrdinaPer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOrdinaPer.SelectedIndexChanged

        ' Skipped while the view handlers rebuild the combo, which would otherwise refilter on
        ' every item change.
        If bitAvviaFiltro = True Then
            Filtra()
        End If

    End Sub

    ''' <summary>
    ''' The +/- cell expands a grouped row into its detail rows, or collapses it again. Expanding
    ''' queries the cheques with the same counterparty and deposit date and hands them to
    ''' AddRowsChild. Collapsing removes, from DSDettagliAssegni, only the rows whose AddChild value
    ''' equals CreaKeyAddChild for that counterparty and date.
    ''' </summary>
    Private Sub dgPagamenti_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPagamenti.CellContentClick

        ' Header clicks arrive with RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub

        If dgPagamenti.CurrentRow Is Nothing Then Exit Sub
        ' The row and column come from CurrentRow and CurrentCell, not from e, so they are
        ' expected to match the clicked cell.
        Dim introw As Integer = dgPagamenti.CurrentRow.Index
        Dim intcol As Integer = dgPagamenti.CurrentCell.ColumnIndex

        If dgPagamenti.Rows(introw).Cells("colDettPagamenti").ColumnIndex = intcol Then


            If dgPagamenti.Rows(introw).Cells("colDettPagamenti").Value = "+" Then


                dgPagamenti.Rows(introw).Cells("colDettPagamenti").Value = "-"


                Dim SBCondAggiuntive As New StringBuilder

                Dim intCodAnag As Integer = Convert.ToInt32(dgPagamenti.Rows(introw).Cells("ncol_IDAnagrafica").Value)

                ' A row without a deposit date matches only cheques whose deposit date is also
                ' NULL, which keeps undeposited cheques together in one group.
                Dim DataPagamento As Date? = ToNullableDate(dgPagamenti.Rows(introw).Cells("ColDataVersamentoAssegno").Value)
                If DataPagamento IsNot Nothing Then
                    SBCondAggiuntive.Append(FiltroDataGiorno("A.DataVersamentoAssegno", DataPagamento.Value))
                Else
                    SBCondAggiuntive.Append(" AND A.DataVersamentoAssegno IS NULL ")
                End If

                ' The cashed or to-be-cashed choice narrows the detail rows the same way; with
                ' neither option checked, both kinds are included.
                If opzDaIncassare.Checked Then
                    SBCondAggiuntive.Append(" AND A.AssegnoIncassato = 0 ")
                ElseIf opzIncassati.Checked Then
                    SBCondAggiuntive.Append(" AND A.AssegnoIncassato = 1 ")
                End If


                ' Detail query: only document types 2, 12 and 8 and the two cheque payment types.
                ' Amounts are summed per payment and document, and the newest deposit dates come
                ' first.
                Dim strSql As String = "SELECT TOP (100) PERCENT A.IDModPagamento, A.IDAnagrafica, A.TipoDocumento, " & _
                "SUM(A.ImportoDocumento) AS ImportoDocumento, A.AccreditoIn, SUM(A.ImportoSaldato) AS ImportoSaldato, A.TipoPagamento, " & _
                    "A.DataVersamentoAssegno, A.AssegnoIncassato, SUM(A.ImportoRata) AS ImportoRata, B.IDDocumento, B.NumeroDocumento, " & _
                 "B.DescrizioneDoc, A.IDPagamento, A.DataFattura " & _
                "FROM TabPagamenti AS A INNER JOIN TabDocumenti AS B ON A.IDDocumento = B.IDDocumento " & _
                "WHERE A.TipoDocumento IN (2, 12, 8) AND A.TipoPagamento IN (N'Assegno', N'Assegno circolare') AND LEN(A.TipoPagamento) <> 0 " & _
                "AND A.IDAnagrafica = " & intCodAnag & " " & SBCondAggiuntive.ToString & _
                "GROUP BY A.IDModPagamento, A.IDAnagrafica, A.TipoDocumento, A.AccreditoIn, A.TipoPagamento, A.DataVersamentoAssegno, A.AssegnoIncassato, B.IDDocumento, B.NumeroDocumento, B.DescrizioneDoc, A.IDPagamento, A.DataFattura " & _
                "ORDER BY A.DataVersamentoAssegno DESC"

                AddRowsChild(strSql, introw, intCodAnag)

            Else
                '--vice-versa per togliere (sotto)righe (solo le i child create col pulsante +/-)
                If dgPagamenti.Rows(introw).Cells("colDettPagamenti").Value = "-" Then
                    dgPagamenti.Rows(introw).Cells("colDettPagamenti").Value = "+"

                    Dim intIDAnagrafica As Integer = Convert.ToInt32(dgPagamenti.Rows(introw).Cells("ncol_IDAnagrafica").Value)
                    Dim DataVersAssegno As Date? = ToNullableDate(dgPagamenti.Rows(introw).Cells("ColDataVersamentoAssegno").Value)
                    Dim addchildImp As String = CreaKeyAddChild(intIDAnagrafica, DataVersAssegno)
                    ' Single quotes in the key are doubled so the DataTable.Select expression
                    ' stays a valid string literal.
                    Dim rowsDel As DataRow() = DSDettagliAssegni.Tables("TabPagamenti").Select("AddChild = '" & addchildImp.Replace("'", "''") & "'")
                    For Each rowEff As DataRow In rowsDel
                        DSDettagliAssegni.Tables("TabPagamenti").Rows.Remove(rowEff)
                    Next


                End If
            End If
        End If
    End Sub

End Class
