Imports System.Text
Partial Public Class FrmSituazioneAssegni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Highlights the expiry-date option, lets the user pick a range in FiltraIntervalloDate, shows
    ''' that range in lblDate and reloads the grid. The deposit-date and payment-date handlers below
    ''' follow the same steps.
    ''' </summary>
    Private Sub opzDateScadenza_Click(sender As Object, e As EventArgs) Handles opzDateScadenza.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black

        opzDateVersamentoAssegni.BackColor = Color.Transparent
        opzDateVersamentoAssegni.ForeColor = Color.Black

        opzDateSaldo.BackColor = Color.Transparent
        opzDateSaldo.ForeColor = Color.Black

        ' The chosen option gets this blue background with white text, and every other option in
        ' the group goes back to transparent with black text. Filtra reads Checked, not these
        ' colours.
        opzDateScadenza.BackColor = Color.FromArgb(44, 149, 207)
        opzDateScadenza.ForeColor = Color.White

        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black

        ' The dialog is modal, so DataInizio and DataFine are read only after it closes.
        FiltraIntervalloDate.ShowDialog()

        lblDate.Visible = True
        lblDate.Text = "dal " & DataInizio & " al " & DataFine

        ' When both dates still hold the default Date value (Nothing compared with a Date), the
        ' grid is left as it was. If only one is set, Filtra runs and its start-after-end check
        ' applies.
        If DataInizio = Nothing And DataFine = Nothing Then

        Else
            Filtra()
        End If


    End Sub

    Private Sub opzDateVersamentoAssegni_Click(sender As Object, e As EventArgs) Handles opzDateVersamentoAssegni.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black

        opzDateVersamentoAssegni.BackColor = Color.FromArgb(44, 149, 207)
        opzDateVersamentoAssegni.ForeColor = Color.White

        opzDateSaldo.BackColor = Color.Transparent
        opzDateSaldo.ForeColor = Color.Black

        opzDateScadenza.BackColor = Color.Transparent
        opzDateScadenza.ForeColor = Color.Black

        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black

        FiltraIntervalloDate.ShowDialog()

        lblDate.Visible = True
        lblDate.Text = "dal " & DataInizio & " al " & DataFine

        If DataInizio = Nothing And DataFine = Nothing Then

        Else
            Filtra()
        End If
    End Sub

    Private Sub opzDateSaldo_Click(sender As Object, e As EventArgs) Handles opzDateSaldo.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black

        opzDateVersamentoAssegni.BackColor = Color.Transparent
        opzDateVersamentoAssegni.ForeColor = Color.Black

        opzDateSaldo.BackColor = Color.FromArgb(44, 149, 207)
        opzDateSaldo.ForeColor = Color.White

        opzDateScadenza.BackColor = Color.Transparent
        opzDateScadenza.ForeColor = Color.Black

        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black

        FiltraIntervalloDate.ShowDialog()

        lblDate.Visible = True
        lblDate.Text = "dal " & DataInizio & " al " & DataFine

        If DataInizio = Nothing And DataFine = Nothing Then

        Else
            Filtra()
        End If
    End Sub

    ''' <summary>
    ''' The three cashed-status handlers only move the highlight and call Filtra. Filtra maps
    ''' opzDaIncassare to AssegnoIncassato = 0, opzIncassati to 1, and opzTutti to no condition.
    ''' </summary>
    Private Sub opzTutti_Click(sender As Object, e As EventArgs) Handles opzTutti.Click
        opzDaIncassare.BackColor = Color.Transparent
        opzDaIncassare.ForeColor = Color.Black

        opzIncassati.BackColor = Color.Transparent
        opzIncassati.ForeColor = Color.Black

        opzTutti.BackColor = Color.FromArgb(44, 149, 207)
        opzTutti.ForeColor = Color.White

        Filtra()
    End Sub

    Private Sub opzIncassati_Click(sender As Object, e As EventArgs) Handles opzIncassati.Click
        opzDaIncassare.BackColor = Color.Transparent
        opzDaIncassare.ForeColor = Color.Black

        opzIncassati.BackColor = Color.FromArgb(44, 149, 207)
        opzIncassati.ForeColor = Color.White

        opzTutti.BackColor = Color.Transparent
        opzTutti.ForeColor = Color.Black

        Filtra()
    End Sub

    Private Sub opzDaIncassare_Click(sender As Object, e As EventArgs) Handles opzDaIncassare.Click
        opzDaIncassare.BackColor = Color.FromArgb(44, 149, 207)
        opzDaIncassare.ForeColor = Color.White

        opzIncassati.BackColor = Color.Transparent
        opzIncassati.ForeColor = Color.Black

        opzTutti.BackColor = Color.Transparent
        opzTutti.ForeColor = Color.Black

        Filtra()
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' After the settle dialog closes, focus goes back to the name search box so the user can keep
    ''' filtering.
    ''' </summary>
    Private Sub btnStatoPagamento_Click(sender As Object, e As EventArgs) Handles btnStatoPagamento.Click
        ImpostaSaldato()
        txtCercaXNominativo.Focus()
    End Sub
    ''' <summary>
    ''' Reads the IDs of all selected rows and opens frmImpostaPagato, either for a single payment
    ''' or for the whole selection.
    ''' </summary>
    Sub ImpostaSaldato()
        If dgPagamenti.RowCount = 0 Then Exit Sub 'Non ci sono pagamenti da saldare

        Dim intIDPag As Int32

        ' Cleared first because an earlier call may have left early without reaching the final
        ' Clear.
        CollectionPagSelect.Clear()


        Dim SelectedRowCollection As DataGridViewSelectedRowCollection
        SelectedRowCollection = dgPagamenti.SelectedRows
        For Each rowSelezionata As DataGridViewRow In SelectedRowCollection
            ' A selected row with no payment ID stops the whole action with a warning, even if
            ' other selected rows have IDs. IDs already added stay in the collection until the
            ' next Clear.
            If rowSelezionata.Cells("ncol_IDPagamento").Value Is DBNull.Value Then
                MessageBoxAutoClose.Show("Selezionare un pagamento!", "Attenzione")
                Exit Sub
            End If

            ' The cell value is converted to Int32 on assignment. After the loop, intIDPag holds
            ' the ID of the last row visited, which is the only ID when a single row is selected.
            intIDPag = rowSelezionata.Cells("ncol_IDPagamento").Value

            CollectionPagSelect.Add(intIDPag)
        Next

        ' With one ID, the dialog is set up for that single payment and the grid is reloaded
        ' afterwards. With more than one, the collection itself is handed to the dialog.
        If CollectionPagSelect.Count = 1 Then
            Dim intCurrentRow As Integer = dgPagamenti.CurrentRow.Index
            Dim frmImpostaSaldato As New frmImpostaPagato
            frmImpostaSaldato.Owner = Me
            frmImpostaSaldato.PopolaTipoPagamentoFattPA()
            frmImpostaSaldato.cmbTipoPagamento.Text = Nothing
            frmImpostaSaldato._intIDpag = intIDPag
            frmImpostaSaldato.ImpostaPerSingoloPagamento()
            frmImpostaSaldato.ShowDialog()
            Filtra()
        ElseIf CollectionPagSelect.Count > 1 Then
            Dim frmImpostaSaldato As New frmImpostaPagato
            frmImpostaSaldato.Owner = Me
            frmImpostaSaldato.PopolaTipoPagamentoFattPA()
            frmImpostaSaldato.cmbTipoPagamento.Text = Nothing
            ' The dialog receives CollectionPagSelect itself, which is emptied below only after
            ' the modal ShowDialog has returned.
            frmImpostaSaldato.ImpostaPerSelezioneMUltipla(CollectionPagSelect)
            frmImpostaSaldato.ShowDialog()
        End If

        CollectionPagSelect.Clear()


    End Sub

    Private Sub dgPagamenti_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgPagamenti.RowEnter

    End Sub

    ''' <summary>
    ''' With an empty grid there is nothing to collect, so Elimina is not reached.
    ''' </summary>
    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        If dgPagamenti.RowCount = 0 Then Exit Sub 'Non ci sono pagamenti da eliminare 

        Elimina()
    End Sub

    ''' <summary>
    ''' Collects the selected payment IDs and asks for one confirmation covering all of them. It
    ''' then looks up each ID's document type, document ID and document amount, and deletes the
    ''' payment through EliminaPagamento.
    ''' </summary>
    Sub Elimina()

        Dim intIDPag As Int32

        Dim intIDTipoDoc As Int32
        Dim intIDDOc As Int32
        Dim ImportoDoc As Decimal

        CollectionPagSelect.Clear()

        Dim SelectedRowCollection As DataGridViewSelectedRowCollection

        SelectedRowCollection = dgPagamenti.SelectedRows
        For Each rowSelezionata As DataGridViewRow In SelectedRowCollection

            If rowSelezionata.Cells("ncol_IDPagamento").Value Is DBNull.Value Then
                MessageBoxAutoClose.Show("Selezionare un pagamento!", "Attenzione")
                Exit Sub
            End If

            intIDPag = rowSelezionata.Cells("ncol_IDPagamento").Value

            CollectionPagSelect.Add(intIDPag)
        Next


        ' Reached when no row is selected, since with no IDs there is nothing to confirm.
        If CollectionPagSelect.Count = 0 Then Exit Sub

        If CollectionPagSelect.Count > 0 Then
            ' The question shows how many payments will be removed; for example, three selected
            ' rows give "delle 3 voci selezionate". Answering No clears the collection and leaves
            ' without deleting anything.
            If MessageBox.Show("Procedere con l'eliminazione delle " & CollectionPagSelect.Count & " voci selezionate?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                For Each vItem In CollectionPagSelect
                    intIDPag = Convert.ToInt32(vItem)

                    ' Reads the payment's own row back from TabPagamenti to get the document type,
                    ' document ID and document amount that EliminaPagamento needs.
                    Dim DsDocumento As DataSet = SQL_DSTabPagamenti("AND IDPagamento = '" & intIDPag & "'", Nothing)
                    ' If more than one row comes back, the values of the last one are kept.
                    For n = 0 To DsDocumento.Tables(0).Rows.Count - 1
                        intIDTipoDoc = DsDocumento.Tables(0).Rows(n)("TipoDocumento")
                        intIDDOc = DsDocumento.Tables(0).Rows(n)("IDDocumento")
                        ImportoDoc = DsDocumento.Tables(0).Rows(n)("ImportoDocumento")
                    Next

                    ' vItem is passed as the payment ID; it is the same Int32 that was added to
                    ' the collection.
                    EliminaPagamento(vItem, intIDTipoDoc, intIDDOc, ImportoDoc)
                Next

            Else
                CollectionPagSelect.Clear()
                Exit Sub
            End If
        End If

        CollectionPagSelect.Clear()

    End Sub

    ''' <summary>
    ''' Removes the accounting entries tied to the payment, then the payment itself, reloads the
    ''' grid, and finally updates the settled total of the owning document using its type, ID and
    ''' amount.
    ''' </summary>
    Public Sub EliminaPagamento(intIDPag As Int32, intIDTipoDoc As Int32, intIDDOc As Int32, ImportoDoc As Decimal)

        ' Entries that refer to this payment ID are removed first, before the payment row itself.
        SQL_DeleteInTabPrimaNotaCont(0, intIDPag, Nothing, Nothing)
        SQL_EliminaPagamento(" AND IDPagamento = '" & intIDPag & "'")

        ' Called once per deleted payment, so deleting N selected rows reloads the grid N times.
        Filtra()
        ' Runs after the payment row has been deleted, using the document values that were read
        ' before the deletion.
        Modulo_AggiornaSaldoTotali.SQL_AggiornaTotaleSaldatoNeiDoc(intIDTipoDoc, intIDDOc, ImportoDoc)

    End Sub

    ''' <summary>
    ''' Builds one WHERE fragment from the counterpart, cashed status, date option, document type
    ''' and payment type. It then binds either a grouped per-counterpart summary or a flat payment
    ''' list to dgPagamenti, and hands the detail rows to CalcTotaliPerFiltro.
    ''' </summary>
    Public Sub Filtra()
        Dim sqlFilter As String = ""

        ' Only the date part is kept; for example, 15/03 at 18:30 becomes 15/03 at 00:00. Times
        ' therefore never affect the range passed to FiltroDataDaA.
        Dim DataIni As DateTime = DataInizio.Date
        Dim DataFin As DateTime = DataFine.Date

        Try

            ' A reversed range stops the reload before any query runs, so the grid keeps its
            ' previous data.
            If DataIni > DataFin Then
                MessageBox.Show("La data Inizio non può essere maggiore della data Fine ricerca!", "Errore criterio ricerca", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim FiltroSql As New StringBuilder

            Dim IDAnagr As Integer = 0
            ' An empty txtIDAnagr leaves IDAnagr at 0, and 0 adds no counterpart condition.
            ' Non-numeric text makes Convert.ToInt32 throw, which the Catch below reports.
            If VerificaLunghezzaNulla.Len2(txtIDAnagr.Text) <> 0 Then IDAnagr = Convert.ToInt32(txtIDAnagr.Text)
            If IDAnagr <> 0 Then FiltroSql.Append(" AND P.IDAnagrafica = " & IDAnagr)


            ' opzTutti adds no condition here, so both cashed and uncashed cheques are returned.
            If opzDaIncassare.Checked = True Then
                FiltroSql.Append(" AND P.AssegnoIncassato = 0 ")

            ElseIf opzIncassati.Checked = True Then
                FiltroSql.Append(" AND P.AssegnoIncassato = 1 ")
            End If

            ' Each date option filters on a different column. With opzAdOggi checked, or none of
            ' these, no date condition is added at all.
            If opzDateScadenza.Checked = True Then
                FiltroSql.Append(FiltroDataDaA("P.DataScadenzaRata", DataIni, DataFin))
            End If
            If opzDate.Checked = True Then
                FiltroSql.Append(FiltroDataDaA("P.DataFattura", DataIni, DataFin))
            End If
            If opzDateSaldo.Checked = True Then
                FiltroSql.Append(FiltroDataDaA("P.DataPagamento", DataIni, DataFin))
            End If
            If opzDateVersamentoAssegni.Checked = True Then
                FiltroSql.Append(FiltroDataDaA("P.DataVersamentoAssegno", DataIni, DataFin))
            End If

            Dim OrderBy As String = ""
            ' SelectedIndex follows the order of the cmbOrdinaPer items. Index -1 (nothing chosen)
            ' or any index above 8 falls into Case Else and sorts by deposit date descending, the
            ' same as index 0.
            Select Case cmbOrdinaPer.SelectedIndex
                Case 0 'Data versamento decresc
                    OrderBy = " ORDER BY P.DataVersamentoAssegno DESC"
                Case 1 'Data versamento cresc
                    OrderBy = " ORDER BY P.DataVersamentoAssegno"
                Case 2 'Data Fattura decresc
                    OrderBy = " ORDER BY P.DataFattura DESC"
                Case 3 'Data Fattura cresc
                    OrderBy = " ORDER BY P.DataFattura"
                Case 4 'Descrizione pagamento
                    OrderBy = " ORDER BY P.DescrizionePagamento DESC"
                Case 5 'Descrizione pagamento
                    OrderBy = " ORDER BY P.DescrizionePagamento"
                Case 6 'scaden
                    OrderBy = " ORDER BY P.DataScadenzaRata DESC"
                Case 7 'scaden
                    OrderBy = " ORDER BY P.DataScadenzaRata"
                Case 8 'Nominativo
                    OrderBy = " ORDER BY P.RagSociale_Nominativo"
                Case Else
                    OrderBy = " ORDER BY P.DataVersamentoAssegno DESC"
            End Select

            Dim strTipoDocumento As String = ""
            ' When neither opzCliente nor opzFornitore is checked, the list is the union of both
            ' sets, so only these seven document types ever appear.
            If opzCliente.Checked = True Then
                strTipoDocumento = " AND P.TipoDocumento IN (2, 12, 8) "
            ElseIf opzFornitore.Checked = True Then
                strTipoDocumento = " AND P.TipoDocumento IN (3, 10, 13, 14) "
            Else
                strTipoDocumento = " AND P.TipoDocumento IN (2, 12, 8, 3, 10, 13, 14) "
            End If

            Dim strTipoPagamento As String = ""
            ' Any other chosen type is trimmed and passed through Apici before being placed
            ' between quotes.
            If cmbTipoPagamento.Text <> "Mostra Tutto" Then
                strTipoPagamento = " AND P.TipoPagamento = '" & Apici(Trim(cmbTipoPagamento.Text)) & "' "
            Else
                ' "Mostra Tutto" does not mean every payment type: it limits the list to the two
                ' cheque types, so other payments never reach this form.
                strTipoPagamento = " AND P.TipoPagamento IN ('Assegno', 'Assegno circolare') " &
                                   " AND LEN(P.TipoPagamento) <> 0 "
            End If


            ' In grouped mode the grid shows summed amounts per counterpart and deposit date
            ' instead of single payments. The document columns are hidden and the name and detail
            ' columns are shown.
            If chkRaggruppa.Checked = True Then

                dgPagamenti.Columns("colDettPagamenti").DefaultCellStyle.BackColor = Color.White

                dgPagamenti.Columns("ncol_DescrizioneDoc").Visible = False
                dgPagamenti.Columns("ncol_DataFattura").Visible = False
                dgPagamenti.Columns("ncol_ImportoDocumento").Visible = False

                dgPagamenti.Columns("col_nominativo").Visible = True
                dgPagamenti.Columns("colDettPagamenti").Visible = True

                ' Rows are grouped by IDAnagrafica, name and DataVersamentoAssegno. For example,
                ' cheques of 100 and 200 from one customer deposited on the same day give one row
                ' with ImportoRata 300, while a third cheque deposited on another day gives a
                ' second row. Payments with IDAnagrafica 0 or below are left out.
                Dim OrderByRaggruppa As String = OrderBy.Replace("P.DataFattura", "MAX(P.DataFattura)").Replace("P.DescrizionePagamento", "MAX(P.DescrizionePagamento)").Replace("P.DataScadenzaRata", "MAX(P.DataScadenzaRata)")
                sqlFilter = "SELECT " &
                                            "P.IDAnagrafica, " &
                                            "P.RagSociale_Nominativo, " &
                                            "SUM(P.ImportoRata) AS ImportoRata, " &
                                            "SUM(P.ImportoDocumento) AS ImportoDocumento, " &
                                            "SUM(P.ImportoSaldato) AS ImportoSaldato, " &
                                            "P.DataVersamentoAssegno " &
                                        "FROM TabPagamenti P " &
                                        "INNER JOIN TabDocumenti D ON P.IDDocumento = D.IDDocumento " &
                                        "WHERE P.IDAnagrafica > 0 " &
                                              FiltroSql.ToString &
                                              strTipoDocumento &
                                              strTipoPagamento &
                                        " GROUP BY P.IDAnagrafica, P.RagSociale_Nominativo, P.DataVersamentoAssegno " &
                                        OrderByRaggruppa

                DSDettagliAssegni = cl._DataSet(sqlFilter, "TabPagamenti")
                ' IDAnagrafica stays in the table but its column mapping is set to Hidden.
                DSDettagliAssegni.Tables("TabPagamenti").Columns("IDAnagrafica").ColumnMapping = MappingType.Hidden
                ' The grouped query returns only the grouping and summed fields, so these columns
                ' are added to give the grid's other columns a field of the matching name. For the
                ' fetched rows they start as DBNull.
                DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("AddChild", System.Type.GetType("System.String"))
                DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("DettPagamenti", System.Type.GetType("System.String"))

                DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("AssegnoIncassato", System.Type.GetType("System.Boolean"))
                DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("IDPagamento", System.Type.GetType("System.String"))
                DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("IDDocumento", System.Type.GetType("System.String"))
                DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("NumeroDocumento", System.Type.GetType("System.String"))
                DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("DescrizioneDoc", System.Type.GetType("System.String"))
                DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("DataFattura", System.Type.GetType("System.String"))
                DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("IDModPagamento", System.Type.GetType("System.String"))
                DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("AccreditoIn", System.Type.GetType("System.String"))
                DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("TipoPagamento", System.Type.GetType("System.String"))
                DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("TipoDocumento", System.Type.GetType("System.String"))

                ' Every summary row gets AddChild "-1", DettPagamenti "+" and IDDocumento "0"; all
                ' the other added columns stay DBNull.
                For Each riga As DataRow In DSDettagliAssegni.Tables("TabPagamenti").Rows
                    riga("AddChild") = "-1"
                    riga("DettPagamenti") = "+"
                    riga("IDDocumento") = "0"
                Next

                ' Sorting by column header is switched off while grouped, and switched back to
                ' Automatic in flat mode.
                For Each col As DataGridViewColumn In dgPagamenti.Columns
                    col.SortMode = DataGridViewColumnSortMode.NotSortable
                Next

                dgPagamenti.AutoGenerateColumns = False 'Settati a livello di Columns, qui a False
                dgPagamenti.DataSource = DSDettagliAssegni.Tables("TabPagamenti")

                'datasource dettaglio
                sqlFilter = "SELECT " &
                            "P.IDPagamento, " &
                            "P.IDModPagamento, " &
                            "P.IDAnagrafica, " &
                            "P.RagSociale_Nominativo, " &
                            "P.IDDocumento, " &
                            "P.TipoDocumento, " &
                            "P.NumeroDocumento, " &
                            "P.DescrizioneDoc, " &
                            "P.ImportoDocumento, " &
                            "P.DataFattura, " &
                            "P.ImportoRata, " &
                            "P.AccreditoIn, " &
                            "P.DescrizionePagamento, " &
                            "P.ImportoSaldato, " &
                            "P.DataPagamento, " &
                            "P.Saldato, " &
                            "P.Entrata, " &
                            "P.Uscita, " &
                            "P.DataScadenzaRata, " &
                            "P.TipoPagamento, " &
                            "D.Pagato, " &
                            "P.Acconto, " &
                            "P.AssegnoIncassato, " &
                            "P.DataVersamentoAssegno " &
                        "FROM TabPagamenti P " &
                        "INNER JOIN TabDocumenti D ON P.IDDocumento = D.IDDocumento " &
                        "WHERE P.IDPagamento > 0 " &
                              FiltroSql.ToString &
                              strTipoDocumento &
                              strTipoPagamento &
                              OrderBy

                ' This query repeats the flat-mode SELECT with the same filter strings and order.
                ' FiltraDettagliPagamenti therefore holds the individual payments behind the
                ' grouped rows, while the grid shows only the sums.
                FiltraDettagliPagamenti = cl._DataSet(sqlFilter, "TabPagamenti")
                ' Receives the same filter fragments used by both queries.
                CalcTotaliPerFiltro(FiltraDettagliPagamenti, FiltroSql.ToString, strTipoDocumento, strTipoPagamento)

            Else

                ' Flat mode reverses the column visibility set in grouped mode, so switching
                ' chkRaggruppa always leaves one of the two layouts in place.
                dgPagamenti.Columns("ncol_DescrizioneDoc").Visible = True
                dgPagamenti.Columns("ncol_DataFattura").Visible = True
                dgPagamenti.Columns("ncol_ImportoDocumento").Visible = True

                dgPagamenti.Columns("col_nominativo").Visible = False
                dgPagamenti.Columns("colDettPagamenti").Visible = False

                sqlFilter = "SELECT " &
                                            "P.IDPagamento, " &
                                            "P.IDModPagamento, " &
                                            "P.IDAnagrafica, " &
                                            "P.RagSociale_Nominativo, " &
                                            "P.IDDocumento, " &
                                            "P.TipoDocumento, " &
                                            "P.NumeroDocumento, " &
                                            "P.DescrizioneDoc, " &
                                            "P.ImportoDocumento, " &
                                            "P.DataFattura, " &
                                            "P.ImportoRata, " &
                                            "P.AccreditoIn, " &
                                            "P.DescrizionePagamento, " &
                                            "P.ImportoSaldato, " &
                                            "P.DataPagamento, " &
                                            "P.Saldato, " &
                                            "P.Entrata, " &
                                            "P.Uscita, " &
                                            "P.DataScadenzaRata, " &
                                            "P.TipoPagamento, " &
                                            "D.Pagato, " &
                                            "P.Acconto, " &
                                            "P.AssegnoIncassato, " &
                                            "P.DataVersamentoAssegno " &
                                        "FROM TabPagamenti P " &
                                        "INNER JOIN TabDocumenti D ON P.IDDocumento = D.IDDocumento " &
                                        "WHERE P.IDPagamento > 0 " &
                                              FiltroSql.ToString &
                                              strTipoDocumento &
                                              strTipoPagamento &
                                              OrderBy

                ' Same SELECT as the grouped-mode detail query, but bound straight to the grid.
                DSDettagliAssegni = cl._DataSet(sqlFilter, "TabPagamenti")

                ' Header sorting is allowed again because each grid row is one payment.
                For Each col As DataGridViewColumn In dgPagamenti.Columns
                    col.SortMode = DataGridViewColumnSortMode.Automatic
                Next

                dgPagamenti.AutoGenerateColumns = False 'Settati a livello di Columns, qui a False
                dgPagamenti.DataSource = DSDettagliAssegni.Tables("TabPagamenti")

                ' Both fields now refer to the same DataSet, so the totals are computed from
                ' exactly the rows the grid shows.
                FiltraDettagliPagamenti = DSDettagliAssegni

                CalcTotaliPerFiltro(FiltraDettagliPagamenti, FiltroSql.ToString, strTipoDocumento, strTipoPagamento)

            End If

        Catch ex As Exception
            ' Any failure in building, running or binding the query shows the exception text
            ' together with the SQL last assigned to sqlFilter. sqlFilter holds no query yet if
            ' the failure came first, for example from a non-numeric ID.
            MessageBox.Show(ex.Message & vbNewLine & vbNewLine & "SQL:" & vbNewLine & sqlFilter, "Errore filtro assegni", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

End Class
