Imports System.Drawing.Imaging
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Data
Imports System.Text

Partial Public Class SituazionePagamenti
    Inherits System.Windows.Forms.Form

    Private Sub SituazionePagamenti_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' Runs after Load, so it can move focus to the name search box. It maximizes the window only
    ''' when the saved chkMaxGestPagamenti setting is on.
    ''' </summary>
    Private Sub SituazionePagamenti_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtCercaXNominativo.Focus()
        If _VisStatoCheckBox("chkMaxGestPagamenti", "") = True Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' The order matters here. The guard flag goes up first, the combos and options get their
    ''' defaults, the flag comes down in Finally even if setup fails, and only then does Filtra run.
    ''' The amount formats are applied after the grid has been bound.
    ''' </summary>
    Private Sub SituazionePagamenti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        _formInCaricamento = True
        Try
            PopolaTipoPagamentoFattPA()
            ' Restores the last saved sort choice for this form. When nothing is saved, index 0 is
            ' used, which Filtra turns into ordering by TabPagamenti.DataFattura.
            If Len2(Mod_CreaFileConfig._VisStatoCampoTesto("cmbOrdinaPer", Me.Name)) = 0 Then
                cmbOrdinaPer.SelectedIndex = 0
            Else
                cmbOrdinaPer.Text = _VisStatoCampoTesto("cmbOrdinaPer", Me.Name)
            End If

            ' These assignments only set Checked, so the Click handlers that would repaint the
            ' options and request a filter are not run from here.
            opzAdOggi.Checked = True

            opzDaSaldare.Checked = True

            ' Both texts are cleared so the first query carries no name filter and no
            ' TipoPagamento filter. Binding the combo in PopolaTipoPagamentoFattPA would otherwise
            ' leave a description showing.
            txtCercaXNominativo.Text = Nothing
            cmbTipoPagamento.Text = Nothing

        Catch ex As Exception
            MessageBox.Show("Errore caricamento form pagamenti: " & ex.Message)
        Finally
            _formInCaricamento = False
        End Try

        Filtra()

        Me.ActiveControl = txtCercaXNominativo
        ' All four amount columns share one format, built from the number of decimals used for
        ' document totals and the current currency.
        dgPagamenti.Columns("ncol_ImportoDocumento").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
        dgPagamenti.Columns("ncol_ImportoSaldato").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
        dgPagamenti.Columns("ncol_ImportoRata").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
        dgPagamenti.Columns("ncol_ImportoResiduo").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)

    End Sub

    ''' <summary>
    ''' Each of the three direction options highlights itself and resets the other two to
    ''' transparent and black. After the form has loaded, it also clears the name search, closes
    ''' dlgAnagrafica if it is open, and refilters only when the option really ended up checked.
    ''' </summary>
    Private Sub opzTuttiDoc_Click(sender As System.Object, e As System.EventArgs) Handles opzTuttiDoc.Click
        opzTuttiDoc.BackColor = Color.FromArgb(44, 149, 207)
        opzTuttiDoc.ForeColor = Color.White

        opzPagInEntrata.BackColor = Color.Transparent
        opzPagInEntrata.ForeColor = Color.Black
        opzPagInUscita.BackColor = Color.Transparent
        opzPagInUscita.ForeColor = Color.Black

        ' Clearing the name box here keeps a search meant for one direction from carrying over to
        ' the other list.
        If _formInCaricamento = False Then
            txtCercaXNominativo.Text = Nothing

            If VerificaFormAperto("dlgAnagrafica") = True Then ChiusuraForm_PerNome("dlgAnagrafica")
            If opzTuttiDoc.Checked = True Then RichiediFiltro()
        End If
    End Sub
    Private Sub opzPagInEntrata_Click(sender As System.Object, e As System.EventArgs) Handles opzPagInEntrata.Click

        opzPagInEntrata.BackColor = Color.FromArgb(44, 149, 207)
        opzPagInEntrata.ForeColor = Color.White
        opzTuttiDoc.BackColor = Color.Transparent
        opzTuttiDoc.ForeColor = Color.Black
        opzPagInUscita.BackColor = Color.Transparent
        opzPagInUscita.ForeColor = Color.Black

        If _formInCaricamento = False Then
            txtCercaXNominativo.Text = Nothing


            If VerificaFormAperto("dlgAnagrafica") = True Then ChiusuraForm_PerNome("dlgAnagrafica")
            If opzPagInEntrata.Checked = True Then RichiediFiltro()
        End If
    End Sub
    Private Sub opzPagInUscita_Click(sender As System.Object, e As System.EventArgs) Handles opzPagInUscita.Click
        opzPagInUscita.BackColor = Color.FromArgb(44, 149, 207)
        opzPagInUscita.ForeColor = Color.White
        opzTuttiDoc.BackColor = Color.Transparent
        opzTuttiDoc.ForeColor = Color.Black
        opzPagInEntrata.BackColor = Color.Transparent
        opzPagInEntrata.ForeColor = Color.Black

        If _formInCaricamento = False Then
            txtCercaXNominativo.Text = Nothing


            If VerificaFormAperto("dlgAnagrafica") = True Then ChiusuraForm_PerNome("dlgAnagrafica")
            If opzPagInUscita.Checked = True Then RichiediFiltro()
        End If
    End Sub

    ''' <summary>
    ''' Shows the list without any date-range condition: Filtra adds a date filter only for the
    ''' other three date options. It also hides the label that shows the chosen range.
    ''' </summary>
    Private Sub opzAdOggi_Click(sender As System.Object, e As System.EventArgs) Handles opzAdOggi.Click
        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzAdOggi.ForeColor = Color.White
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzDateScadenza.BackColor = Color.Transparent
        opzDateScadenza.ForeColor = Color.Black
        opzDateSaldo.BackColor = Color.Transparent
        opzDateSaldo.ForeColor = Color.Black
        lblDate.Visible = False

        If _formInCaricamento = False Then
            If opzAdOggi.Checked = True Then RichiediFiltro()
        End If
    End Sub

    ''' <summary>
    ''' The three date-range options share one pattern. They highlight themselves, open
    ''' FiltraIntervalloDate modally, and show the range it leaves in VariabiliGlobali.DataInizio
    ''' and DataFine. They skip the refresh when both bounds are still Nothing. The label is updated
    ''' before that check, so it changes even when no query follows.
    ''' </summary>
    Private Sub opzDate_Click(sender As System.Object, e As System.EventArgs) Handles opzDate.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzDateScadenza.BackColor = Color.Transparent
        opzDateScadenza.ForeColor = Color.Black
        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White
        opzDateSaldo.BackColor = Color.Transparent
        opzDateSaldo.ForeColor = Color.Black

        ' ShowDialog blocks until the range dialog closes, so the dates read on the following
        ' lines are the ones just chosen.
        FiltraIntervalloDate.ShowDialog()
        lblDate.Visible = True
        lblDate.Text = "dal " & VariabiliGlobali.DataInizio & " al " & VariabiliGlobali.DataFine

        If _formInCaricamento = False Then
            'Se le date sono letteralmente "vuote" = 0..
            If VariabiliGlobali.DataInizio = Nothing And VariabiliGlobali.DataFine = Nothing Then
                Exit Sub
            Else
                If opzDate.Checked = True Then RichiediFiltro()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as opzDate, except that Filtra applies the range to TabPagamenti.DataScadenzaRata
    ''' instead of DataFattura.
    ''' </summary>
    Private Sub opzDateScadenza_Click(sender As System.Object, e As System.EventArgs) Handles opzDateScadenza.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzDateScadenza.BackColor = Color.FromArgb(44, 149, 207)
        opzDateScadenza.ForeColor = Color.White
        opzDateSaldo.BackColor = Color.Transparent
        opzDateSaldo.ForeColor = Color.Black

        FiltraIntervalloDate.ShowDialog()
        lblDate.Visible = True
        lblDate.Text = "dal " & VariabiliGlobali.DataInizio & " al " & VariabiliGlobali.DataFine

        If _formInCaricamento = False Then
            'Se le date sono letteralmente "vuote" = 0..
            If VariabiliGlobali.DataInizio = Nothing And VariabiliGlobali.DataFine = Nothing Then
                Exit Sub
            Else
                If opzDateScadenza.Checked = True Then RichiediFiltro()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow again, with the range applied to TabPagamenti.DataPagamento in Filtra.
    ''' </summary>
    Private Sub opzDateSaldo_Click(sender As System.Object, e As System.EventArgs) Handles opzDateSaldo.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzDateScadenza.BackColor = Color.Transparent
        opzDateScadenza.ForeColor = Color.Black
        opzDateSaldo.BackColor = Color.FromArgb(44, 149, 207)
        opzDateSaldo.ForeColor = Color.White

        FiltraIntervalloDate.ShowDialog()
        lblDate.Visible = True
        lblDate.Text = "dal " & VariabiliGlobali.DataInizio & " al " & VariabiliGlobali.DataFine

        If _formInCaricamento = False Then
            'Se le date sono letteralmente "vuote" = 0..
            If VariabiliGlobali.DataInizio = Nothing And VariabiliGlobali.DataFine = Nothing Then
                Exit Sub
            Else
                If opzDateSaldo.Checked = True Then RichiediFiltro()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chooses no condition on TabPagamenti.Saldato. Filtra adds "Saldato = 1" only for opzSaldate
    ''' and "Saldato = 0" only for opzDaSaldare.
    ''' </summary>
    Private Sub opzSaldateENonSaldate_Click(sender As System.Object, e As System.EventArgs) Handles opzSaldateENonSaldate.Click

        opzSaldateENonSaldate.BackColor = Color.FromArgb(44, 149, 207)
        opzSaldateENonSaldate.ForeColor = Color.White
        opzSaldate.BackColor = Color.Transparent
        opzSaldate.ForeColor = Color.Black
        opzDaSaldare.BackColor = Color.Transparent
        opzDaSaldare.ForeColor = Color.Black

        If _formInCaricamento = False Then
            If opzSaldateENonSaldate.Checked = True Then RichiediFiltro()
        End If
    End Sub

    Private Sub opzSaldate_Click(sender As System.Object, e As System.EventArgs) Handles opzSaldate.Click

        opzSaldateENonSaldate.BackColor = Color.Transparent
        opzSaldateENonSaldate.ForeColor = Color.Black
        opzSaldate.BackColor = Color.FromArgb(44, 149, 207)
        opzSaldate.ForeColor = Color.White
        opzDaSaldare.BackColor = Color.Transparent
        opzDaSaldare.ForeColor = Color.Black

        If _formInCaricamento = False Then
            If opzSaldate.Checked = True Then RichiediFiltro()
        End If
    End Sub

    Private Sub opzDaSaldare_Click(sender As System.Object, e As System.EventArgs) Handles opzDaSaldare.Click

        opzSaldateENonSaldate.BackColor = Color.Transparent
        opzSaldateENonSaldate.ForeColor = Color.Black
        opzSaldate.BackColor = Color.Transparent
        opzSaldate.ForeColor = Color.Black
        opzDaSaldare.BackColor = Color.FromArgb(44, 149, 207)
        opzDaSaldare.ForeColor = Color.White

        If _formInCaricamento = False Then
            If opzDaSaldare.Checked = True Then RichiediFiltro()
        End If
    End Sub

    ''' <summary>
    ''' Fills the payment type combo from the codes whose TipoCodifica is 'MP'. It shows Descrizione
    ''' and keeps IDCodifica as the value. Filtra, however, filters on the shown text, not on the
    ''' value.
    ''' </summary>
    Public Sub PopolaTipoPagamentoFattPA()
        Dim OggDSTabCodificaFattPA As New Data.DataSet
        Dim OggClsDatiDocumento As New ClDatiDocumento

        OggClsDatiDocumento.DSTabCodificaFattPA("WHERE TipoCodifica = 'MP'")

        OggDSTabCodificaFattPA = OggClsDatiDocumento.DS_TabCodificaFattPA

        ' The table name must match the one filled by DS_TabCodificaFattPA. Setting DataSource
        ' selects a row, which is why Load clears the text afterwards.
        cmbTipoPagamento.DataSource = OggDSTabCodificaFattPA.Tables("TabCodificaFattPA")
        cmbTipoPagamento.DisplayMember = "Descrizione"
        cmbTipoPagamento.ValueMember = "IDCodifica"

    End Sub

    Private Sub btnChiudi_Click(sender As System.Object, e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Private Sub btnStatoPagamento_Click(sender As System.Object, e As System.EventArgs) Handles btnStatoPagamento.Click
        Call ImpostaSaldato()
        txtCercaXNominativo.Focus()
    End Sub

    ''' <summary>
    ''' Sends the selection to frmImpostaPagato in one of two modes. With exactly one row, the form
    ''' is told the single ID and, after the modal dialog closes, the list is refreshed and the same
    ''' row position is reselected. With several rows, it gets the whole ID collection.
    ''' </summary>
    Sub ImpostaSaldato()
        'Se nessun pagamento 
        If dgPagamenti.RowCount = 0 Then Exit Sub

        Dim intIDPag As Integer
        CollectionPagSelect.Clear()

        ' Each selected row adds its ID. After the loop, intIDPag holds the last one read, which
        ' for a one-row selection is the only ID.
        For Each row As DataGridViewRow In dgPagamenti.SelectedRows
            intIDPag = row.Cells("ncol_IDPagamento").Value
            CollectionPagSelect.Add(intIDPag)
        Next

        'Se i pagamenti selezionati sono 1..
        If CollectionPagSelect.Count = 1 Then
            Dim intRowIndex As Integer
            ' The position is saved before the dialog because Filtra rebinds the grid, and the row
            ' may move or drop out, for example when it becomes paid while "da saldare" is shown.
            intRowIndex = dgPagamenti.CurrentRow.Index

            Dim Frm As New frmImpostaPagato
            Frm.Owner = Me
            Frm._intIDpag = intIDPag
            Frm.CollectionPagSelect = CollectionPagSelect

            Frm.PopolaTipoPagamentoFattPA()
            Frm.cmbTipoPagamento.Text = Nothing

            Frm.ImpostaPerSingoloPagamento()
            Frm.ShowDialog()

            Filtra()
            ' Reselects only if the old index still exists. Example: the row was at index 5 and
            ' the refreshed list has 5 rows (indices 0 to 4). Then 5 < 5 is False and no row is
            ' reselected. Row 0's selection is cleared first so it does not stay selected beside
            ' the restored cell.
            If intRowIndex < dgPagamenti.RowCount Then
                dgPagamenti.Rows(0).Selected = False
                dgPagamenti.Item("ncol_DescrizioneDoc", intRowIndex).Selected = True
            End If

        ElseIf CollectionPagSelect.Count > 1 Then

            Dim Frm As New frmImpostaPagato
            Frm.Owner = Me

            Frm.PopolaTipoPagamentoFattPA()
            Frm.cmbTipoPagamento.Text = Nothing

            ' In this mode the form receives only the collection, and no single _intIDpag.
            Frm.ImpostaPerSelezioneMUltipla(CollectionPagSelect)

            Frm.ShowDialog()

        End If

        ' Cleared here for both branches, and also when nothing was selected.
        CollectionPagSelect.Clear()

    End Sub

    Private Sub btnElimina_Click(sender As System.Object, e As System.EventArgs) Handles btnElimina.Click
        'Se nessun pagamento 
        If dgPagamenti.RowCount = 0 Then Exit Sub

        Elimina()

    End Sub

    ''' <summary>
    ''' Gathers the selected IDs, asks once for confirmation with the count, and then deletes them
    ''' one at a time. Example: with 3 rows selected, the prompt reads "...delle 3 voci
    ''' selezionate?", and answering No clears the collection and leaves the data untouched.
    ''' </summary>
    Sub Elimina()
        Dim intIDPag As Integer

        For Each row As DataGridViewRow In dgPagamenti.SelectedRows
            intIDPag = row.Cells("ncol_IDPagamento").Value
            CollectionPagSelect.Add(intIDPag)
        Next

        If CollectionPagSelect.Count = 0 Then Exit Sub

        If CollectionPagSelect.Count > 0 Then
            Dim UserRisp As DialogResult

            Dim Str As String = Nothing
            Str = "Procedere con l'eliminazione delle " & CollectionPagSelect.Count & " voci selezionate?"

            UserRisp = MessageBox.Show(Str, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If UserRisp = DialogResult.Yes Then
                Dim intIDTd As Integer
                Dim intIDDoc As Integer
                Dim ImportoDoc As Decimal

                For Each Indice In CollectionPagSelect
                    intIDPag = System.Convert.ToInt32(Indice)
                    ' Each payment row is read again from the database to get the document type,
                    ' the document ID and the document amount that EliminaPagamento needs. If the
                    ' query returns several rows, the values from the last row are the ones used.
                    Dim OggDSPag As DataSet = SQL_DSTabPagamenti("AND IDPagamento = '" & intIDPag & "'", Nothing)

                    For i = 0 To OggDSPag.Tables(0).Rows.Count - 1
                        intIDTd = OggDSPag.Tables(0).Rows(i)!TipoDocumento
                        intIDDoc = OggDSPag.Tables(0).Rows(i)!IDDocumento
                        ImportoDoc = OggDSPag.Tables(0).Rows(i)!ImportoDocumento
                    Next
                    Call EliminaPagamento(Indice, intIDTd, intIDDoc, ImportoDoc)
                Next
            Else
                CollectionPagSelect.Clear()
                Exit Sub
            End If
        End If

        CollectionPagSelect.Clear()
    End Sub

    ''' <summary>
    ''' Removes the ledger entries tied to the payment before the payment itself. It then refreshes
    ''' the grid and finally recomputes the amount paid on the owning document, using the document
    ''' type, ID and amount captured before deletion. Because Filtra runs inside this method, a
    ''' multi-row delete refreshes the grid once per payment.
    ''' </summary>
    Sub EliminaPagamento(ByVal intIDPag As Integer, ByVal intIDTipoDoc As Integer, ByVal intIDDOc As Integer, ByVal ImportoDoc As Decimal)
        SQL_DeleteInTabPrimaNotaCont(0, intIDPag, Nothing, Nothing)

        SQL_EliminaPagamento(" AND IDPagamento = '" & intIDPag & "'")

        Filtra()

        SQL_AggiornaTotaleSaldatoNeiDoc(intIDTipoDoc, intIDDOc, ImportoDoc)

    End Sub

    ''' <summary>
    ''' Entry point for the option handlers. It does the same guard checks as Filtra, so a request
    ''' made during loading or during a running query is dropped rather than queued.
    ''' </summary>
    Private Sub RichiediFiltro()
        If _formInCaricamento Then Exit Sub
        If _filtraInEsecuzione Then Exit Sub

        Filtra()
    End Sub
    ''' <summary>
    ''' Builds one SELECT from the current controls and binds the grid to it. Every condition is
    ''' added as an " AND ..." fragment after the fixed "WHERE TabPagamenti.IDPagamento &gt; 0", so
    ''' any mix of filters joins up without tracking which one came first. Example: customer 42, "da
    ''' saldare" and "escludi acconti" give " AND TabPagamenti.IDAnagrafica = '42' AND
    ''' TabPagamenti.Saldato = 0  AND TabPagamenti.Acconto = 0 ".
    ''' </summary>
    Public Sub Filtra()
        If _formInCaricamento Then Exit Sub
        If _filtraInEsecuzione Then Exit Sub
        Try
            _filtraInEsecuzione = True
            Dim i As Integer

            Dim giorno = System.Convert.ToInt32(DataNow.Day())
            Dim mese = DataNow.Month
            Dim anno = DataNow.Year()

            Dim strOrdinaPer As String
            Dim DDocVerif As String

            Dim i1 As Integer
            Dim iDaA As New StringBuilder
            Dim IDAg As Integer

            ' An empty box becomes 0, and 0 means no customer filter. Text that CInt cannot
            ' convert throws, ends up in the Catch and shows the error box, and the grid keeps its
            ' previous data.
            If Len2(txtIDAnagr.Text) = 0 Then i1 = Nothing Else i1 = CInt(txtIDAnagr.Text)
            If i1 <> 0 Then
                iDaA.Append(" AND TabPagamenti.IDAnagrafica = '" & i1 & "'")
            End If

            ' The agent condition is on TabDocumenti. Payments that have no matching document
            ' through the LEFT JOIN have a NULL IDAgente, so they drop out whenever an agent is
            ' set.
            If Len2(txtIDAnagrAg.Text) = 0 Then IDAg = Nothing Else IDAg = CInt(txtIDAnagrAg.Text)
            If IDAg <> 0 Then
                iDaA.Append(" AND TabDocumenti.IDAgente = '" & IDAg & "'")
            End If


            If opzSaldate.Checked = True Then
                iDaA.Append(" AND TabPagamenti.Saldato = 1 ")
            ElseIf opzDaSaldare.Checked = True Then
                iDaA.Append(" AND TabPagamenti.Saldato = 0 ")
            End If

            ' "Includi acconti" adds no condition and so shows deposits and ordinary instalments
            ' together. The other two options pin Acconto to 1 or 0.
            If opzIncludiAcconti.Checked = False Then
                If opzSoloAcconti.Checked = True Then
                    iDaA.Append(" AND TabPagamenti.Acconto = 1 ")
                ElseIf opzEscludiAcconti.Checked = True Then
                    iDaA.Append(" AND TabPagamenti.Acconto = 0 ")
                End If
            End If


            ' At most one of the three date options is checked at a time. The chosen one decides
            ' which column FiltroDataDaA bounds with DataInizio and DataFine.
            If opzDateScadenza.Checked = True Then
                iDaA.Append(FiltroDataDaA("TabPagamenti.DataScadenzaRata ", DataInizio, DataFine))
            End If

            If opzDate.Checked = True Then
                iDaA.Append(FiltroDataDaA("TabPagamenti.DataFattura ", DataInizio, DataFine))
            End If

            If opzDateSaldo.Checked = True Then
                iDaA.Append(FiltroDataDaA("TabPagamenti.DataPagamento ", DataInizio, DataFine))
            End If

            Dim strTipoPagamento As String = ""
            ' Matches on the shown description text, not on IDCodifica. Single quotes are doubled
            ' so the text stays one SQL literal; for example, L'x becomes 'L''x'.
            strTipoPagamento = cmbTipoPagamento.Text.Trim
            If Len2(strTipoPagamento) = 0 Then
            Else
                iDaA.Append(" AND TabPagamenti.TipoPagamento = '" & strTipoPagamento.Replace("'", "''") & "'")
            End If


            If Len2(cmbAccreditoIn.Text) = 0 Then
            Else
                iDaA.Append(" AND TabPagamenti.AccreditoIn = '" & Trim(cmbAccreditoIn.Text).Replace("'", "''") & "'")
            End If

            ' A SelectedIndex of -1 (no choice) or any index above 3 falls into Case Else, which
            ' adds no ORDER BY clause, so the database decides the row order.
            i = CInt(cmbOrdinaPer.SelectedIndex)
            Select Case i
                Case 0
                    'Ordina per data fattura
                    strOrdinaPer = " ORDER BY TabPagamenti.DataFattura"
                Case 1
                    'Ordina per nominativo
                    strOrdinaPer = " ORDER BY TabPagamenti.RagSociale_Nominativo"
                Case 2
                    'Ordina per data pagamento
                    strOrdinaPer = " ORDER BY TabPagamenti.DataPagamento"
                Case 3
                    'Ordina per data scadenza rata
                    strOrdinaPer = " ORDER BY TabPagamenti.DataScadenzaRata"
                Case Else
                    strOrdinaPer = ""

            End Select

            Dim intIDRiferimentoAzienda As Integer = intIDAziendaCorrente

            DDocVerif = ""
            ' Each direction option restricts TipoDocumento to its own fixed list, and code 0 is
            ' in all three. If none of the options is checked, DDocVerif stays empty and no type
            ' condition is applied.
            If opzTuttiDoc.Checked = True Then
                DDocVerif = " AND TabPagamenti.TipoDocumento IN (0, 2, 3, 8, 9, 10, 12, 13, 14) "
            ElseIf opzPagInEntrata.Checked Then
                DDocVerif = " AND TabPagamenti.TipoDocumento IN (0, 2, 8, 9, 13) "
            ElseIf opzPagInUscita.Checked Then
                DDocVerif = " AND TabPagamenti.TipoDocumento IN (0, 3, 10, 12, 14) "
            End If

            Dim strSQL As String

            ' The LEFT OUTER JOIN keeps payments even when no TabDocumenti row matches. Pagato and
            ' IDAgente are then NULL for those payments.
            strSQL = "SELECT " & " TabPagamenti.IDPagamento, " &
                 " TabPagamenti.IDModPagamento, " &
                 " TabPagamenti.IDAnagrafica, " &
                 " TabPagamenti.IDDocumento, " &
                 " TabPagamenti.TipoDocumento, " &
                 " TabPagamenti.NumeroDocumento, " &
                 " TabPagamenti.DescrizioneDoc, " &
                 " TabPagamenti.ImportoDocumento, " &
                 " TabPagamenti.DataFattura, " &
                 " TabPagamenti.ImportoRata, " &
                 " TabPagamenti.AccreditoIn, " &
                 " TabPagamenti.DescrizionePagamento, " &
                         " TabPagamenti.ImportoSaldato, " &
                         "TabPagamenti.ImportoResiduo, " &
                " TabPagamenti.DataPagamento, " &
                " TabPagamenti.Saldato, " &
                " TabPagamenti.Entrata, " &
                " TabPagamenti.Uscita, " &
                " TabPagamenti.DataScadenzaRata, " &
                " TabPagamenti.TipoPagamento, " &
                " TabDocumenti.Pagato, " &
                " TabPagamenti.Acconto, " &
                        "TabPagamenti.RagSociale_Nominativo, " &
                        "TabDocumenti.IDAgente " &
                " FROM TabPagamenti LEFT OUTER JOIN " &
                 " TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento " &
                    " WHERE TabPagamenti.IDPagamento > 0 " & DDocVerif & iDaA.ToString() & strOrdinaPer

            ' The result table is named "TabPagamenti" so that the DataMember set below finds it.
            ' AutoGenerateColumns is turned off so that only the columns defined on the grid are
            ' shown.
            FiltraDettagliPagamenti = cl._DataSet(strSQL, "TabPagamenti")
            dgPagamenti.AutoGenerateColumns = False
            dgPagamenti.DataSource = FiltraDettagliPagamenti
            dgPagamenti.DataMember = "TabPagamenti"

            ' The totals get the same filter fragment as the list, though not the direction
            ' condition in DDocVerif or the ordering.
            CalcTotaliPAg(FiltraDettagliPagamenti, iDaA.ToString())

        Catch ex As Exception
            MessageBox.Show("Errore filtro pagamenti: " & ex.Message)
        Finally
            _filtraInEsecuzione = False
        End Try

    End Sub


End Class
