Imports System.Windows.Forms

Partial Public Class Form_RiepilogoSaldo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a one-table, seven-string-column DataSet laid out as a printable report: for each
    ''' document a caption row, its header row(s), an instalment caption row and one row per
    ''' instalment. "StampaSelezione" takes IDs from the selected grid rows, "StampaFiltro" from the
    ''' filtered dataset, and any other value returns the empty table. Example: documents with 3 and
    ''' 0 instalments each returning one header row give 4+3 + 3+0 = 10 rows.
    ''' </summary>
    Public Function CreaDatasetDettagliPagamenti(ByVal tipostampa As String) As DataSet
        Dim ds As New DataSet
        Dim dt As New DataTable
        Try
            ' Document IDs in gathering order; nothing removes repeats, so an ID that appears
            ' twice prints its block twice.
            Dim coll As New Collection

            ' All columns are strings because caption text and formatted amounts share the same
            ' columns; Col6 and Col7 are only filled for instalment rows.
            dt.Columns.Add(New DataColumn("DescrizioneDocumento", GetType(String)))
            dt.Columns.Add(New DataColumn("Col2", GetType(String)))
            dt.Columns.Add(New DataColumn("Col3", GetType(String)))
            dt.Columns.Add(New DataColumn("Col4", GetType(String)))
            dt.Columns.Add(New DataColumn("Col5", GetType(String)))
            dt.Columns.Add(New DataColumn("Col6", GetType(String)))
            dt.Columns.Add(New DataColumn("Col7", GetType(String)))

            If tipostampa = "StampaSelezione" Then
                For Each row As DataGridViewRow In dgSaldoFatture.SelectedRows
                    Dim idDoc As Integer = DbInteger(GetGridCellValue(row, "col_IDDocumento"))
                    ' IDs that convert to 0 are skipped so no block is printed for a row without a
                    ' document.
                    If idDoc <> 0 Then coll.Add(idDoc)
                Next
            ElseIf tipostampa = "StampaFiltro" Then
                If Not DSFiltraRiepilogoSaldoPagamenti Is Nothing AndAlso DSFiltraRiepilogoSaldoPagamenti.Tables.Count > 0 Then
                    For Each row As DataRow In DSFiltraRiepilogoSaldoPagamenti.Tables(0).Rows
                        Dim idDoc As Integer = DbInteger(row("IDDocumento"))
                        If idDoc <> 0 Then coll.Add(idDoc)
                    Next
                End If
            End If

            ' With no IDs the caller still gets a DataSet whose Tables(0) carries the full column
            ' schema, just with no rows.
            If coll.Count = 0 Then
                ds.Tables.Add(dt)
                Return ds
            End If

            For Each elem As Object In coll
                Dim idDoc As Integer = DbInteger(elem)
                If idDoc = 0 Then Continue For

                ' The caption row is repeated before every document so each block reads on its own
                ' in the printout.
                Dim row As DataRow = dt.NewRow
                row("DescrizioneDocumento") = "Descrizione Documento"
                row("Col2") = "Data Doc."
                row("Col3") = "Totale Doc."
                row("Col4") = "Totale Saldato"
                row("Col5") = "Totale residuo"
                row("Col6") = ""
                row("Col7") = ""
                dt.Rows.Add(row)

                ' Header values for this single document; if no table comes back the block keeps
                ' only its caption row.
                Dim ds1 As DataSet = cl._DataSet(String.Format("SELECT DescrizioneDoc, DataDocumento, NettoAPagare, TotaleSaldato, TotaleSaldoResiduo FROM TabDocumenti WHERE IDDocumento = {0}", idDoc), "TabDocumenti")
                If Not ds1 Is Nothing AndAlso ds1.Tables.Count > 0 Then
                    For Each row1 As DataRow In ds1.Tables(0).Rows
                        ' A nullable date lets a missing DataDocumento reach DataPerDescrizione as
                        ' Nothing instead of failing a Date conversion here.
                        Dim dataDoc As Date? = ToNullableDate(row1("DataDocumento"))

                        Dim tmp1 As DataRow = dt.NewRow
                        tmp1("DescrizioneDocumento") = SafeText(row1("DescrizioneDoc"))
                        tmp1("Col2") = DataPerDescrizione(dataDoc)
                        ' "{0:N2}" uses the current culture with two decimals and group
                        ' separators, e.g. 1234.5 becomes "1.234,50" under it-IT or "1,234.50"
                        ' under en-US.
                        tmp1("Col3") = String.Format("{0:N2}", DbDecimal(row1("NettoAPagare")))
                        tmp1("Col4") = String.Format("{0:N2}", DbDecimal(row1("TotaleSaldato")))
                        tmp1("Col5") = String.Format("{0:N2}", DbDecimal(row1("TotaleSaldoResiduo")))
                        dt.Rows.Add(tmp1)
                    Next
                End If

                ' Second caption row; its blank DescrizioneDocumento makes the instalment lines
                ' sit under the document line.
                Dim row2 As DataRow = dt.NewRow
                row2("DescrizioneDocumento") = ""
                row2("Col2") = "Data Scad."
                row2("Col3") = "Importo Rata."
                row2("Col4") = "Data Pagamento"
                row2("Col5") = "Saldato"
                row2("Col6") = "Tipo Pagamento"
                row2("Col7") = "Note"
                dt.Rows.Add(row2)

                ' Instalment rows for the same document; DescrizionePagamento is selected but not
                ' copied to any column.
                Dim ds2 As DataSet = cl._DataSet(String.Format("SELECT DataScadenzaRata, ImportoRata, DataPagamento, Saldato, DescrizionePagamento, TipoPagamento, Note FROM TabPagamenti WHERE IDDocumento = {0}", idDoc), "TabPagamenti")
                If Not ds2 Is Nothing AndAlso ds2.Tables.Count > 0 Then
                    For Each row3 As DataRow In ds2.Tables(0).Rows
                        Dim scad As Date? = ToNullableDate(row3("DataScadenzaRata"))
                        Dim pay As Date? = ToNullableDate(row3("DataPagamento"))

                        Dim row4 As DataRow = dt.NewRow
                        row4("DescrizioneDocumento") = ""
                        row4("Col2") = DataPerDescrizione(scad)
                        row4("Col3") = String.Format("{0:N2}", DbDecimal(row3("ImportoRata")))
                        row4("Col4") = DataPerDescrizione(pay)
                        ' Saldato is printed as "SI" or "NO" rather than as a boolean.
                        row4("Col5") = If(DbBoolean(row3("Saldato")) = True, "SI", "NO")
                        row4("Col6") = SafeText(row3("TipoPagamento"))
                        row4("Col7") = SafeText(row3("Note"))
                        dt.Rows.Add(row4)
                    Next
                End If
            Next

            ds.Tables.Add(dt)
            Return ds
        Catch ex As Exception
            MessageBox.Show("Errore durante la preparazione dei dettagli dei pagamenti per la stampa." & vbCrLf & ex.Message, "Stampa riepilogo saldo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' DataTableCollection.Add throws for a table that already belongs to a DataSet, so the
            ' check keeps the error path from failing a second time; rows added before the error
            ' stay in the returned table.
            If dt.DataSet Is Nothing Then ds.Tables.Add(dt)
            Return ds
        End Try
    End Function
    ''' <summary>
    ''' Only empties the combo's text to drop the payment-method filter; no filtra call is made
    ''' here.
    ''' </summary>
    Private Sub lnkAnnullaFiltroModPag_Click(sender As System.Object, e As System.EventArgs) Handles lnkAnnullaFiltroModPag.Click
        cmbModPagamento.Text = Nothing
    End Sub
    Private Sub cmbModPagamento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbModPagamento.SelectedIndexChanged
        If bitAvviaFiltro = True Then filtra()
    End Sub
    ''' <summary>
    ''' intElementoSel is zeroed before the category form opens so that a value left over from
    ''' earlier is not read as a new choice; afterwards the list is reloaded and the grid is always
    ''' refiltered.
    ''' </summary>
    Private Sub btnCategNominativo_Click(sender As System.Object, e As System.EventArgs) Handles btnCategNominativo.Click
        intElementoSel = 0
        Call AperturaForm.ApriCategoriaNominativo(Me)
        ' The current text is captured before PopolaCategoriaNominativo reloads the list and the
        ' next line clears it.
        Dim txt As String = Trim(cmbCategNominativo.Text)

        Call PopolaCategoriaNominativo()
        cmbCategNominativo.Text = Nothing
        ' Zero means nothing was picked, so the previous text is put back; any other value is
        ' treated as the ID to select.
        If intElementoSel = 0 Or intElementoSel = 0 Then
            If Len2(txt) = 0 Then
                cmbCategNominativo.Text = Nothing
            Else
                cmbCategNominativo.Text = txt
            End If
        Else
            ' Selecting by SelectedValue matches the item by its ID rather than by its displayed
            ' text.
            cmbCategNominativo.SelectedValue = intElementoSel
        End If
        filtra()
    End Sub
    ''' <summary>
    ''' Every change to the document-number text refilters the grid, one query per keystroke.
    ''' </summary>
    Private Sub txtNumDocRicevuto_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtNumDocumento.TextChanged
        filtra()
    End Sub
    ''' <summary>
    ''' Backspace wipes both the visible name and the hidden txtIDAnagr ID, so the customer filter
    ''' is removed entirely instead of being edited character by character.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCercaXNominativo.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtCercaXNominativo.Text = Nothing
                txtIDAnagr.Text = Nothing
                filtra()
        End Select
    End Sub
    ''' <summary>
    ''' Any key other than Backspace (char 8) and Space (char 32) opens the search dialog seeded
    ''' with the typed character; Backspace is handled in KeyDown.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress
        If e.KeyChar <> Convert.ToChar(Keys.Back) Then
            If e.KeyChar <> Convert.ToChar(Keys.Space) Then ApriDLgRicerca(e.KeyChar)
        End If
    End Sub
    Private Sub txtCercaXNominativo_GotFocus(sender As Object, e As System.EventArgs) Handles txtCercaXNominativo.GotFocus
        Call YellowColor(txtCercaXNominativo)
    End Sub
    Private Sub txtCercaXNominativo_LostFocus(sender As Object, e As System.EventArgs) Handles txtCercaXNominativo.LostFocus
        Call WhiteColor(txtCercaXNominativo)
    End Sub
    Private Sub btnApriDlgAnagrafica_Click(sender As System.Object, e As System.EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca(Nothing)
    End Sub
    ''' <summary>
    ''' Opens the customer search only when no dlgAnagrafica is already open, zeroing intElementoSel
    ''' first.
    ''' </summary>
    Public Sub ApriDLgRicerca(ByVal strCarattere As String)
        If Not VerificaFormAperto("dlgAnagrafica") = True Then
            intElementoSel = 0
            Call VisualizzaFormDlgAnagrafica(strCarattere)
        End If
    End Sub
    ''' <summary>
    ''' Shows the search dialog without blocking, placed at txtCercaXNominativo's coordinates with
    ''' the same width and a fixed 300-pixel height, so it works like a drop-down under the box.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica(ByVal strCarattere As String)
        Dim frm As New dlgAnagrafica
        frm.txtCercaXRagSociale.Text = strCarattere & ""
        ' The caret goes after the seeded character so the user keeps typing in the dialog without
        ' overwriting it.
        frm.txtCercaXRagSociale.SelectionStart = frm.txtCercaXRagSociale.Text.Length

        Dim x As String = Recuperacoordinate_Oggetto(txtCercaXNominativo, "X")
        Dim y As String = Recuperacoordinate_Oggetto(txtCercaXNominativo, "Y")
        Dim w As Integer = txtCercaXNominativo.Width
        frm.ClientSize = New Size(w, 300)
        ' As an owned form the dialog stays above this form and is minimised and closed together
        ' with it.
        frm.Owner = Me
        ' Recuperacoordinate_Oggetto returns strings, which CInt converts for the dialog's
        ' location.
        frm.Location = New Point(CInt(x), CInt(y))
        frm.dgElencoNominativi.Visible = True
        frm.Visualizza(Me, 0, 0, "Rag Sociale")
        frm.Show()
    End Sub
    ''' <summary>
    ''' After the list form closes, a nonzero intElementoSel sets the hidden customer ID, shows that
    ''' customer's name and refilters; zero keeps the typed text and does not refilter.
    ''' </summary>
    Private Sub btnClienti_Click(sender As System.Object, e As System.EventArgs) Handles btnClienti.Click
        Try
            intElementoSel = 0
            Call AperturaForm.visElencoNominativiPerDoc(Me, 0, 0)
            Dim txt As String = Trim(txtCercaXNominativo.Text)

            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(txt) = 0 Then
                    txtCercaXNominativo.Text = Nothing
                Else
                    txtCercaXNominativo.Text = txt
                End If
            Else
                txtIDAnagr.Text = CStr(intElementoSel)
                ' The name shown comes from ANAGRAFICA by the chosen ID, not from the text that
                ' was in the box.
                txt = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica = " & CStr(intElementoSel))
                txtCercaXNominativo.Text = Trim(txt)
                filtra()
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante la selezione del nominativo." & vbCrLf & ex.Message, "Riepilogo saldo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The search dialog is placed at the text box's coordinates, so it is closed whenever this
    ''' form moves rather than left behind.
    ''' </summary>
    Private Sub Form_RiepilogoSaldo_Move(sender As System.Object, e As System.EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgAnagrafica") = True Then Call ChiusuraForm_PerNome("dlgAnagrafica")
    End Sub
    ''' <summary>
    ''' Focus goes straight to the customer search box, and the form opens maximised when the
    ''' chkMaxGestPagamenti setting is on.
    ''' </summary>
    Private Sub Form_RiepilogoSaldo_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        txtCercaXNominativo.Focus()
        If _VisStatoCheckBox("chkMaxGestPagamenti", "") = True Then Me.WindowState = FormWindowState.Maximized

    End Sub
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Prints the whole filtered list; nothing happens when the grid is empty.
    ''' </summary>
    Private Sub btnStampaElenco_Click(sender As System.Object, e As System.EventArgs) Handles btnStampaElenco.Click
        If dgSaldoFatture.RowCount <> 0 Then
            Call SelTIpoStampa("StampaFiltro", "StampaElenco")
        End If
    End Sub
    ''' <summary>
    ''' The print-type form is modal and receives this form's Name through FormChiamante.
    ''' </summary>
    Private Sub btnStampaDettagli_Click(sender As System.Object, e As System.EventArgs) Handles btnStampaDettagli.Click
        If dgSaldoFatture.RowCount <> 0 Then
            Dim frm As New FormSelTipoStampaPag
            frm.Owner = Me
            frm.FormChiamante = Me.Name
            frm.TipoDiStampa = "StampaDettagliPag"
            frm.ShowDialog(Me)
            frm = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Same as the list print but with the "StampaElencoSaldoResiduo" layout.
    ''' </summary>
    Private Sub btnStampaSaldoResiduo_Click(sender As System.Object, e As System.EventArgs) Handles btnStampaSaldoResiduo.Click
        If dgSaldoFatture.RowCount <> 0 Then
            Call SelTIpoStampa("StampaFiltro", "StampaElencoSaldoResiduo")
        End If
    End Sub
    ''' <summary>
    ''' Removes the customer filter (both name and hidden ID) and refilters.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        txtCercaXNominativo.Text = Nothing
        txtCercaXNominativo.Focus()
        txtIDAnagr.Text = Nothing
        filtra()
    End Sub


    ''' <summary>
    ''' Sums the four amount columns over the selected rows and shows the panel only when more than
    ''' one row is selected and the grid is not grouped by name. Residual is Avere minus Dare: Avere
    ''' 100 and 50 with Dare 30 and 20 gives 150 − 50 = 100. CDec on a DBNull cell throws
    ''' InvalidCastException, which hides the panel.
    ''' </summary>
    Public Sub visPanSelezionati()
        If opzRaggrPerNome.Checked = True Then
            PanInfoSelezionati.Visible = False
            Exit Sub
        End If

        Dim ImportoDoc As Decimal
        Dim ImportoDocSaldato As Decimal
        Dim ImportoDocAvere As Decimal
        Dim ImportoDocDare As Decimal

        Dim ImportoTotaleDoc As Decimal
        Dim ImportoTotaleDocSaldato As Decimal
        Dim ImportoTotaleAvere As Decimal
        Dim ImportoTotaleDare As Decimal

        Try
            If dgSaldoFatture.SelectedRows.Count > 1 Then
                ' The panel stays hidden while the labels are recalculated and is shown only once
                ' the loop has completed.
                PanInfoSelezionati.Visible = False

                For Each r As DataGridViewRow In dgSaldoFatture.SelectedRows
                    ImportoDoc = CDec(r.Cells("col_NettoAPagare").Value)
                    ImportoDocSaldato = CDec(r.Cells("col_TotaleSaldato").Value)
                    ImportoDocAvere = CDec(r.Cells("TotAvere").Value)
                    ImportoDocDare = CDec(r.Cells("TotDare").Value)

                    ImportoTotaleDoc = ImportoTotaleDoc + ImportoDoc
                    ImportoTotaleDocSaldato = ImportoTotaleDocSaldato + ImportoDocSaldato
                    ImportoTotaleAvere = ImportoTotaleAvere + ImportoDocAvere
                    ImportoTotaleDare = ImportoTotaleDare + ImportoDocDare

                    ' The labels are rewritten on every pass, so they hold the full totals only
                    ' after the last selected row.
                    lblToTSaldato.Text = "Importo Saldato: " & Format(ImportoTotaleDocSaldato, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
                    lblTotAvere.Text = "Importo Avere: " & Format(ImportoTotaleAvere, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
                    lblTotDare.Text = "Importo Dare: " & Format(ImportoTotaleDare, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
                    lblTotResiduo.Text = "Importo Residuo: " & Format(ImportoTotaleAvere - ImportoTotaleDare, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))

                Next

                lblTotDocSel.Text = "Doc. selezionati: " & CStr(dgSaldoFatture.SelectedRows.Count)
                PanInfoSelezionati.Visible = True
            Else
                PanInfoSelezionati.Visible = False
            End If
        Catch ex As Exception
            PanInfoSelezionati.Visible = False
        End Try
    End Sub
    ''' <summary>
    ''' Delegate used to marshal visPanSelezionati back onto the form's UI thread.
    ''' </summary>
    Public Delegate Sub VisTotSelez()
    ''' <summary>
    ''' The worker thread exists only to call Invoke; because the UI thread is still inside
    ''' CellMouseUp at that moment, visPanSelezionati runs only after that handler returns and
    ''' messages are pumped.
    ''' </summary>
    Public Sub InvokeVisTotSelect()
        Me.thVisTotSelez = New System.Threading.Thread(AddressOf WorkVisTotSelect)
        Me.thVisTotSelez.Start()
    End Sub
    Public Sub WorkVisTotSelect()
        Dim d As New VisTotSelez(AddressOf visPanSelezionati)
        ' InvokeRequired is True on the worker thread; if this is ever called on the UI thread it
        ' does nothing.
        If Me.InvokeRequired Then
            ' Exceptions from Invoke, such as the form being disposed while the thread runs, are
            ' swallowed so the worker ends silently.
            Try
                Me.Invoke(d)
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub dgSaldoFatture_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgSaldoFatture.CellMouseUp
        InvokeVisTotSelect()
    End Sub

    ''' <summary>
    ''' Opens the document-type form without blocking; the grid is not refiltered from here.
    ''' </summary>
    Private Sub btnNuovo_Click(sender As System.Object, e As System.EventArgs) Handles btnNuovo.Click
        Dim frm As New frmTipoDoc
        frm.Owner = Me
        frm.Show()

    End Sub
    ''' <summary>
    ''' Header clicks come with RowIndex −1 and are ignored; only clicks in the col_DettPagamenti
    ''' button column open the instalments.
    ''' </summary>
    Private Sub dgSaldoFatture_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgSaldoFatture.CellContentClick
        Try
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse dgSaldoFatture.Rows.Count = 0 Then Exit Sub

            If e.ColumnIndex = FnumCol(dgSaldoFatture, "col_DettPagamenti") Then
                Dim row As DataGridViewRow = dgSaldoFatture.Rows(e.RowIndex)
                Dim intIDdoc As Integer = DbInteger(GetGridCellValue(row, "col_IDDocumento"))
                Dim intTipoDoc As Integer = DbInteger(GetGridCellValue(row, "col_TipoDocumento"))
                Dim intIDanagrafica As Integer = DbInteger(GetGridCellValue(row, "IDAnagrafica"))

                ' A row without a document ID cannot open frmDettRate, so the user is warned
                ' instead.
                If intIDdoc = 0 Then
                    MessageBox.Show("Impossibile aprire i pagamenti: ID documento non valido.", "Apri pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                Dim frm As New frmDettRate

                frm.Owner = Me
                frm._intIDDoc = intIDdoc
                frm._intTipoDoc = intTipoDoc
                frm._intIDAnagrafica = intIDanagrafica
                ' Modal: the grid is not refiltered afterwards, focus only returns to the search
                ' box.
                frm.ShowDialog()
                txtCercaXNominativo.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante l'apertura dei pagamenti del documento." & vbCrLf & ex.Message, "Apri pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnSaldaDocumenti_Click(sender As System.Object, e As System.EventArgs) Handles btnSaldaDocumenti.Click

        Call saldaDocumenti()

    End Sub

    ''' <summary>
    ''' Gathers IDPagamento values for the selected rows: per document when ungrouped, and every
    ''' payment of the customer's IDAnagrafica when grouped by name. Exactly one ID opens
    ''' frmImpostaPagato in single-payment mode, more open it in multiple mode; e.g. two documents
    ''' with 2 and 1 payments give 3 IDs and the multiple mode.
    ''' </summary>
    Public Sub saldaDocumenti()
        Dim intRighe As Integer
        Try
            If dgSaldoFatture.RowCount = 0 Then Exit Sub
            'imposta pagamento per selezione multipla
            'prelevo il numero di documenti selezionati contenente pagamenti
            'nella dgSaldoFatture

            ' Build a flat collection of payment IDs for the selected visual rows
            CollectionPagSelect.Clear()
            For Each row As DataGridViewRow In dgSaldoFatture.SelectedRows
                Dim ds As DataSet = Nothing
                ' With neither option checked ds stays Nothing and the row is skipped.
                If opzNessunRaggr.Checked = True Then
                    Dim idDoc As Integer = DbInteger(GetGridCellValue(row, "col_IDDocumento"))
                    If idDoc <> 0 Then
                        ds = cl._DataSet("SELECT IDPagamento FROM TabPagamenti WHERE IDDocumento = " & CStr(idDoc), "TabPagamenti")
                    End If

                ElseIf opzRaggrPerNome.Checked = True Then
                    Dim idAnagraPag As Integer = DbInteger(GetGridCellValue(row, "IDAnagrafica"))
                    If idAnagraPag <> 0 Then
                        ds = cl._DataSet("SELECT IDPagamento FROM TabPagamenti WHERE IDAnagrafica = " & CStr(idAnagraPag), "TabPagamenti")
                    End If
                End If

                If ds Is Nothing OrElse ds.Tables.Count = 0 Then Continue For

                For Each row0 As DataRow In ds.Tables(0).Rows
                    Dim valID As Integer = DbInteger(row0("IDPagamento"))
                    ' IDs of 0 are left out; the count of what remains decides between single and
                    ' multiple mode.
                    If valID <> 0 Then CollectionPagSelect.Add(valID)
                Next
            Next

            intRighe = CollectionPagSelect.Count
            If intRighe = 0 Then
                MessageBox.Show("Selezionare almeno un documento che contenga pagamenti.", "Imposta pagamento", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If intRighe = 1 Then
                ' Collection is 1-based, so Item(1) is the only element.
                Dim intID As Integer = DbInteger(CollectionPagSelect.Item(1))
                If intID = 0 Then
                    MessageBox.Show("L'ID del pagamento selezionato non è valido.", "Imposta pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                Dim frmpag As New frmImpostaPagato
                frmpag.Owner = Me
                frmpag.PopolaTipoPagamentoFattPA()
                frmpag.cmbTipoPagamento.Text = Nothing
                frmpag._intIDpag = intID
                ' Pass the collection like in imposta pagato per multi selection
                frmpag.CollectionPagSelect = CollectionPagSelect
                frmpag.ImpostaPerSingoloPagamento()
                frmpag.ShowDialog()
            Else
                'richiamo direttamente la form senza carcare il tipo di pagamento
                Dim frmpag2 As New frmImpostaPagato
                frmpag2.Owner = Me
                frmpag2.PopolaTipoPagamentoFattPA()
                frmpag2.cmbTipoPagamento.Text = Nothing
                frmpag2.ImpostaPerSelezioneMUltipla(CollectionPagSelect)
                frmpag2.ShowDialog()
            End If
            ' The grid is refiltered after the dialog closes so totals reflect the new payments;
            ' frmImpostaPagato holds this same Collection object, so clearing it afterwards also
            ' empties what the dialog was given.
            filtra()

            ' Clear the selection after processing
            CollectionPagSelect.Clear()
            txtCercaXNominativo.Focus()
        Catch ex As Exception
            ' Emptied on error as well so no leftover IDs remain after a failed run.
            CollectionPagSelect.Clear()
            MessageBox.Show("Errore durante la preparazione dei pagamenti da saldare." & vbCrLf & ex.Message, "Imposta pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
