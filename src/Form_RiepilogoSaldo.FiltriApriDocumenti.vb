Imports System.Data.SqlClient
Imports System.Text
Imports GalsaNor.Mod_SqlDataHelper

Partial Public Class Form_RiepilogoSaldo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three direction options share one pattern: highlight the clicked button and reset the
    ''' other two, close dlgAnagrafica if it is open, enable the number box that fits the direction,
    ''' then call filtra. "All documents" enables both number boxes and is the only direction option
    ''' that shows the residual-balance print button.
    ''' </summary>
    Private Sub opzTuttiDoc_Click(sender As Object, e As EventArgs) Handles opzTuttiDoc.Click
        opzTuttiDoc.BackColor = Color.FromArgb(44, 149, 207)
        opzTuttiDoc.ForeColor = Color.White
        opzPagInEntrata.BackColor = Color.Transparent
        opzPagInEntrata.ForeColor = Color.Black
        opzPagInUscita.BackColor = Color.Transparent
        opzPagInUscita.ForeColor = Color.Black
        ' The name dialog is closed whenever the direction changes, so it never stays open while
        ' the list switches between customers and suppliers.
        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If
        txtNumDocumento.Enabled = True
        txtNumFattFornitore.Enabled = True
        btnStampaSaldoResiduo.Visible = True
        filtra()
    End Sub

    ''' <summary>
    ''' Incoming direction: only txtNumDocumento stays enabled, and the residual-balance print
    ''' button is hidden.
    ''' </summary>
    Private Sub opzPagInEntrata_Click(sender As Object, e As EventArgs) Handles opzPagInEntrata.Click
        opzPagInEntrata.BackColor = Color.FromArgb(44, 149, 207)
        opzPagInEntrata.ForeColor = Color.White
        opzTuttiDoc.BackColor = Color.Transparent
        opzTuttiDoc.ForeColor = Color.Black
        opzPagInUscita.BackColor = Color.Transparent
        opzPagInUscita.ForeColor = Color.Black
        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If
        txtNumDocumento.Enabled = True
        txtNumFattFornitore.Enabled = False
        btnStampaSaldoResiduo.Visible = False
        filtra()
    End Sub

    ''' <summary>
    ''' Outgoing direction: only txtNumFattFornitore stays enabled, and the residual-balance print
    ''' button is hidden.
    ''' </summary>
    Private Sub opzPagInUscita_Click(sender As Object, e As EventArgs) Handles opzPagInUscita.Click
        opzPagInUscita.BackColor = Color.FromArgb(44, 149, 207)
        opzPagInUscita.ForeColor = Color.White
        opzTuttiDoc.BackColor = Color.Transparent
        opzTuttiDoc.ForeColor = Color.Black
        opzPagInEntrata.BackColor = Color.Transparent
        opzPagInEntrata.ForeColor = Color.Black
        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If
        txtNumDocumento.Enabled = False
        txtNumFattFornitore.Enabled = True
        btnStampaSaldoResiduo.Visible = False
        filtra()
    End Sub

    ''' <summary>
    ''' Returning to the ungrouped list hides the residual-balance print button. Filter panels and
    ''' grid columns are switched back before filtra runs, so the grid is laid out for per-document
    ''' rows when it is refilled.
    ''' </summary>
    Private Sub opzNessunRaggr_Click(sender As Object, e As EventArgs) Handles opzNessunRaggr.Click
        opzNessunRaggr.BackColor = Color.FromArgb(44, 149, 207)
        opzNessunRaggr.ForeColor = Color.White
        opzRaggrPerNome.BackColor = Color.Transparent
        opzRaggrPerNome.ForeColor = Color.Black
        btnStampaSaldoResiduo.Visible = False
        AbilitaDIsabilitaFiltri()
        filtra()
    End Sub

    ''' <summary>
    ''' Grouping by name shows the residual-balance print button and hides PanInfoSelezionati.
    ''' AbilitaDIsabilitaFiltri runs before filtra so the per-document controls are already disabled
    ''' when the grouped data arrives.
    ''' </summary>
    Private Sub opzRaggrPerNome_Click(sender As Object, e As EventArgs) Handles opzRaggrPerNome.Click
        opzNessunRaggr.BackColor = Color.Transparent
        opzNessunRaggr.ForeColor = Color.Black
        opzRaggrPerNome.BackColor = Color.FromArgb(44, 149, 207)
        opzRaggrPerNome.ForeColor = Color.White
        btnStampaSaldoResiduo.Visible = True
        PanInfoSelezionati.Visible = False
        AbilitaDIsabilitaFiltri()
        filtra()

    End Sub

    ''' <summary>
    ''' Reads the Checked state of the two grouping options. If neither is checked, nothing changes.
    ''' Column names must match the designer names of dgSaldoFatture exactly, because every column
    ''' is looked up by string.
    ''' </summary>
    Public Sub AbilitaDIsabilitaFiltri()

        ' Ungrouped mode shows every per-document column and enables all filter panels. It hides
        ' col_TotaleSaldoResiduo, which is shown only when grouping.
        If opzNessunRaggr.Checked = True Then
            grp_FIltraPeriodo.Enabled = True
            panCategorieNOminativo.Enabled = True
            grp_Numerazione.Enabled = True
            cmbOrdinaPer.Enabled = True
            dgSaldoFatture.Columns.Item("col_DataDocumento").Visible = True
            dgSaldoFatture.Columns.Item("col_DescrizioneDoc").Visible = True
            dgSaldoFatture.Columns.Item("col_Numerazione").Visible = True
            dgSaldoFatture.Columns.Item("col_Pagato").Visible = True
            dgSaldoFatture.Columns.Item("DataSaldoDoc").Visible = True
            dgSaldoFatture.Columns.Item("col_StatoPagamento").Visible = True
            dgSaldoFatture.Columns.Item("col_DettPagamenti").Visible = True
            dgSaldoFatture.Columns.Item("col_TotaleSaldato").Visible = True
            dgSaldoFatture.Columns.Item("col_TotaleSaldoResiduo").Visible = False
        ElseIf opzRaggrPerNome.Checked = True Then
            panCategorieNOminativo.Enabled = False
            grp_Numerazione.Enabled = False
            cmbOrdinaPer.Enabled = False
            dgSaldoFatture.Columns.Item("col_DataDocumento").Visible = False
            dgSaldoFatture.Columns.Item("col_DescrizioneDoc").Visible = False
            dgSaldoFatture.Columns.Item("col_Numerazione").Visible = False
            dgSaldoFatture.Columns.Item("col_Pagato").Visible = False
            dgSaldoFatture.Columns.Item("DataSaldoDoc").Visible = False
            dgSaldoFatture.Columns.Item("col_StatoPagamento").Visible = False
            dgSaldoFatture.Columns.Item("col_DettPagamenti").Visible = False
            dgSaldoFatture.Columns.Item("col_TotaleSaldato").Visible = False
            dgSaldoFatture.Columns.Item("col_TotaleSaldoResiduo").Visible = True
        End If
    End Sub


    ''' <summary>
    ''' "Up to today" needs no date range, so the range label is hidden and the list is refiltered
    ''' straight away.
    ''' </summary>
    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click
        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzAdOggi.ForeColor = Color.White
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzDateSaldo.BackColor = Color.Transparent
        opzDateSaldo.ForeColor = Color.Black
        lblDate.Visible = False
        filtra()
    End Sub

    ''' <summary>
    ''' Opens FiltraIntervalloDate modally. DataInizio and DataFine are read only after the dialog
    ''' has closed, both for the label text and for the check below.
    ''' </summary>
    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White
        opzDateSaldo.BackColor = Color.Transparent
        opzDateSaldo.ForeColor = Color.Black
        FiltraIntervalloDate.ShowDialog()
        lblDate.Visible = True
        lblDate.Text = "dal " & DataInizio & " al " & DataFine

        ' filtra runs only when at least one of the two dates differs from the default Date value.
        ' If both are still default, the label shows and the option stays selected, but the grid
        ' is not refreshed.
        If DataInizio = Nothing And DataFine = Nothing Then
        Else
            filtra()
        End If
    End Sub

    ''' <summary>
    ''' Same range dialog as opzDate. In RaggruppaPagamentiPerNominativo this option filters on
    ''' DataSaldoDoc instead of DataDocumento.
    ''' </summary>
    Private Sub opzDateSaldo_Click(sender As Object, e As EventArgs) Handles opzDateSaldo.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzDateSaldo.BackColor = Color.FromArgb(44, 149, 207)
        opzDateSaldo.ForeColor = Color.White
        FiltraIntervalloDate.ShowDialog()
        lblDate.Visible = True
        lblDate.Text = "dal " & DataInizio & " al " & DataFine

        If DataInizio = Nothing And DataFine = Nothing Then
        Else
            filtra()
        End If
    End Sub

    ''' <summary>
    ''' The three status options map to the Pagato clause in RaggruppaPagamentiPerNominativo. This
    ''' one adds no clause, opzSaldate adds Pagato = 1, and opzDaSaldare adds Pagato = 0.
    ''' </summary>
    Private Sub opzSaldateENonSaldate_Click(sender As Object, e As EventArgs) Handles opzSaldateENonSaldate.Click
        opzSaldateENonSaldate.BackColor = Color.FromArgb(44, 149, 207)
        opzSaldateENonSaldate.ForeColor = Color.White
        opzSaldate.BackColor = Color.Transparent
        opzSaldate.ForeColor = Color.Black
        opzDaSaldare.BackColor = Color.Transparent
        opzDaSaldare.ForeColor = Color.Black
        filtra()
    End Sub

    Private Sub opzSaldate_Click(sender As Object, e As EventArgs) Handles opzSaldate.Click
        opzSaldateENonSaldate.BackColor = Color.Transparent
        opzSaldateENonSaldate.ForeColor = Color.Black
        opzSaldate.BackColor = Color.FromArgb(44, 149, 207)
        opzSaldate.ForeColor = Color.White
        opzDaSaldare.BackColor = Color.Transparent
        opzDaSaldare.ForeColor = Color.Black
        filtra()
    End Sub

    Private Sub opzDaSaldare_Click(sender As Object, e As EventArgs) Handles opzDaSaldare.Click
        opzSaldateENonSaldate.BackColor = Color.Transparent
        opzSaldateENonSaldate.ForeColor = Color.Black
        opzSaldate.BackColor = Color.Transparent
        opzSaldate.ForeColor = Color.Black
        opzDaSaldare.BackColor = Color.FromArgb(44, 149, 207)
        opzDaSaldare.ForeColor = Color.White
        filtra()
    End Sub

    ''' <summary>
    ''' The yellow and white colours mark the focused number box.
    ''' </summary>
    Private Sub txtNumDoc_GotFocus(sender As Object, e As EventArgs) Handles txtNumFattFornitore.GotFocus
        YellowColor(txtNumFattFornitore)
    End Sub
    Private Sub txtNumDoc_LostFocus(sender As Object, e As EventArgs) Handles txtNumFattFornitore.LostFocus
        WhiteColor(txtNumFattFornitore)
        ' filtra runs once when the box loses focus, in addition to the runs already triggered by
        ' each text change.
        filtra()
    End Sub
    ''' <summary>
    ''' Runs filtra on every keystroke, so typing "123" refilters three times.
    ''' </summary>
    Private Sub txtNumDoc_TextChanged(sender As Object, e As EventArgs) Handles txtNumFattFornitore.TextChanged
        filtra()
    End Sub


    ''' <summary>
    ''' Builds one WHERE fragment in strCriteri from the name, category, status and date controls.
    ''' It appends that fragment to every SELECT of the chosen direction, fills a new DataSet and
    ''' stores it in DSRaggruppaPagamenti. A SELECT text is built only when the incoming or outgoing
    ''' option is checked. Any exception is reported in a message box and not rethrown.
    ''' </summary>
    Public Sub RaggruppaPagamentiPerNominativo()
        Dim StringaSQL01 As String
        Dim strCriteri As StringBuilder
        Dim strCerca, strCercaNumFattFornit As String
        Try

            Dim Giorno As Integer = Convert.ToInt32(DataNow.Day())
            Dim Mese As Integer = (DataNow.Month())
            Dim Anno As Integer = DataNow.Year

            strCriteri = New StringBuilder

            ' Blank name text leaves strCerca as Nothing, so neither the LIKE clause nor the
            ' @Nominativo parameter is added.
            If Len2(txtCercaXNominativo.Text) = 0 Then
                strCerca = Nothing
            Else
                strCerca = Trim(txtCercaXNominativo.Text)
            End If

            ' VB string comparison treats Nothing and "" as equal, so text that trims to "" also
            ' adds no clause. The name is a prefix match: "Ros" matches "Rossi", with the percent
            ' sign added in SQL rather than in the parameter value.
            If strCerca <> Nothing Then
                strCriteri.Append(" AND RagSociale_Nominativo LIKE @Nominativo + '%'")
            End If

            ' The category id comes from SelectedValue. A value that Convert.ToInt32 cannot
            ' convert throws into the Catch below, so no query runs.
            If Len2(cmbCategNominativo.Text) <> 0 Then
                Dim intIDCategNominativo As Integer = Convert.ToInt32(cmbCategNominativo.SelectedValue)
                strCriteri.Append(" AND IDcategoriaCliente = " & intIDCategNominativo)
            End If

            If opzSaldate.Checked = True Then
                strCriteri.Append(" AND Pagato = 1 ")
            ElseIf opzDaSaldare.Checked = True Then
                strCriteri.Append(" AND Pagato = 0 ")
            End If
            ' .Date strips the time part from both limits before FiltroDataDaA builds the range
            ' clause for the chosen column.
            If opzDate.Checked = True Then
                strCriteri.Append(FiltroDataDaA("DataDocumento", DataInizio.Date, DataFine.Date))
            End If

            If opzDateSaldo.Checked = True Then
                strCriteri.Append(FiltroDataDaA("DataSaldoDoc", DataInizio.Date, DataFine.Date))
            End If

            strCercaNumFattFornit = Trim(txtNumFattFornitore.Text)
            If strCercaNumFattFornit <> Nothing Then
                strCriteri.Append(" AND Numerazione LIKE @NumFattFornit + '%'")
            End If

            ' Every SELECT is restricted to the current company, so totals never mix companies.
            Dim intAziendaCorr As Integer = intIDAziendaCorrente

            ' Incoming totals combine two grouped SELECTs with UNION. Type 12 amounts are summed
            ' with a minus sign. Each half is grouped separately, so a name with documents in both
            ' halves gives two rows, for example 1000 and -200, not one row of 800. The final
            ' ORDER BY sorts the whole union by name. Both halves get the same criteria, and the
            ' single @Nominativo parameter serves both references.
            If opzPagInEntrata.Checked = True Then
                StringaSQL01 = "SELECT IDAnagrafica, RagSociale_Nominativo, SUM(NettoAPagare) AS [NettoAPagare], SUM(TotaleSaldato) AS [TotaleSaldato], SUM(TotaleSaldoResiduo) AS [TotaleSaldoResiduo] FROM  TabDocumenti" _
                    & " WHERE (IDAzienda = " & intAziendaCorr & ")" _
                    & " AND (TipoDocumento = 2 OR TipoDocumento = 8 OR TipoDocumento = 9 OR TipoDocumento = 13) " & (strCriteri.ToString.Substring(0)) _
                    & " GROUP BY IDAnagrafica, RagSociale_Nominativo  UNION " _
                    & " SELECT IDAnagrafica, RagSociale_Nominativo, SUM(- NettoAPagare) AS [NettoAPagare], SUM( - TotaleSaldato) AS [TotaleSaldato], SUM( - TotaleSaldoResiduo) AS [TotaleSaldoResiduo] FROM  TabDocumenti" _
                    & " WHERE (IDAzienda = " & intAziendaCorr & ")" _
                    & " AND (TipoDocumento = 12) " & (strCriteri.ToString.Substring(0)) _
                    & " GROUP BY IDAnagrafica, RagSociale_Nominativo  ORDER BY RagSociale_Nominativo "
            ElseIf opzPagInUscita.Checked = True Then
                ' Outgoing totals use one grouped SELECT over types 10 and 3, with no sign change.
                StringaSQL01 = "SELECT IDAnagrafica, RagSociale_Nominativo, SUM(NettoAPagare) AS [NettoAPagare], SUM(TotaleSaldato) AS [TotaleSaldato], SUM(TotaleSaldoResiduo) AS [TotaleSaldoResiduo] FROM  TabDocumenti" _
                    & " WHERE (IDAzienda = " & intAziendaCorr & ")" _
                    & " AND (TipoDocumento = 10 OR TipoDocumento = 3 ) " & (strCriteri.ToString.Substring(0)) _
                    & " GROUP BY IDAnagrafica, RagSociale_Nominativo ORDER BY RagSociale_Nominativo "
            End If

            Dim ConnectString01 As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim MyCommand01 As New SqlClient.SqlDataAdapter(StringaSQL01, ConnectString01)
            If strCerca <> Nothing Then
                MyCommand01.SelectCommand.Parameters.AddWithValue("@Nominativo", strCerca)
            End If
            If strCercaNumFattFornit <> Nothing Then
                MyCommand01.SelectCommand.Parameters.AddWithValue("@NumFattFornit", Trim(strCercaNumFattFornit))
            End If
            Dim DSCercaDoc As New DataSet
            ' Fill loads the grouped rows into a table named "TabDocumenti", which is the name the
            ' rest of the screen reads.
            Try
                ConnectString01.Open() : MyCommand01.Fill(DSCercaDoc, "TabDocumenti")
            Finally
                ConnectString01.Dispose()
            End Try

            ' Assigned only after Fill succeeds. On an exception the old grouped dataset is kept.
            DSRaggruppaPagamenti = DSCercaDoc

        Catch ex As Exception
            MessageBox.Show("Errore durante il raggruppamento dei pagamenti per nominativo." + vbCrLf + ex.Message, "Riepilogo saldo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmbOrdinaPer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOrdinaPer.SelectedIndexChanged
        filtra()
    End Sub

    ''' <summary>
    ''' Clears the category text, so the next filter run finds the category empty and builds no
    ''' category clause.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        cmbCategNominativo.Text = Nothing
    End Sub

    ''' <summary>
    ''' Category changes refilter only when bitAvviaFiltro is True. Any exception from filtra here
    ''' is swallowed without a message.
    ''' </summary>
    Private Sub cmbCategFornitore_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategNominativo.SelectedIndexChanged
        Try
            If bitAvviaFiltro = True Then
                filtra()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reacts only to clicks on the col_StatoPagamento button column. It works from CurrentCell
    ''' rather than the event arguments, restyles the clicked row, opens the document with the form
    ''' that matches its type, then restores the selection to that row.
    ''' </summary>
    Private Sub dgContiFornitore_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgSaldoFatture.CellClick

        ' Stops on an empty grid, which also keeps Rows.Item(0) further down valid.
        If dgSaldoFatture.Rows.Count = 0 Then Exit Sub

        Dim CurrentCellStatoPagato As DataGridViewCell = dgSaldoFatture.CurrentCell

        Dim CurrentColumnSel As Integer = CurrentCellStatoPagato.ColumnIndex
        Dim CurrentRowSel As Integer = CurrentCellStatoPagato.RowIndex

        If CurrentColumnSel = FnumCol(dgSaldoFatture, "col_StatoPagamento") Then
            ' Continues only if the status cell is actually selected, so a click that left the
            ' selection elsewhere does nothing.
            If dgSaldoFatture.Rows(CurrentRowSel).Cells("col_StatoPagamento").Selected = False Then Exit Sub
            ' Resets the row background, then marks the paid amount in green and the remaining
            ' amount in orange for the row being opened.
            dgSaldoFatture.Rows(CurrentRowSel).DefaultCellStyle.BackColor = Color.White
            dgSaldoFatture.Rows(CurrentRowSel).Cells("col_TotaleSaldato").Style.BackColor = Color.FromArgb(192, 255, 192)
            dgSaldoFatture.Rows(CurrentRowSel).Cells("col_TotaleSaldato").Style.ForeColor = Color.Black
            dgSaldoFatture.Rows(CurrentRowSel).Cells("col_TotaleSaldoResiduo").Style.BackColor = Color.FromArgb(255, 224, 192)
            dgSaldoFatture.Rows(CurrentRowSel).Cells("col_TotaleSaldoResiduo").Style.ForeColor = Color.Black

            Dim IDDocumento As Integer = CType(dgSaldoFatture("col_IDDocumento", CurrentRowSel).Value, Integer)
            Dim IDTipoDoc As Integer
            Dim CodDoc As String
            IDTipoDoc = CType(dgSaldoFatture("col_TipoDocumento", CurrentRowSel).Value, Integer)
            ' The row index is taken before any document form is opened, so the same row can be
            ' reselected afterwards.
            Dim IndiceRigaSelez As Integer = Me.dgSaldoFatture.CurrentRow.Index

            ' Types 12 and 2, and any type not listed, go to the sales document form. Only type 2
            ' passes a document code, which SQL_RicavaTipoFatt reads for that id. The other listed
            ' types each have their own opener.
            Select Case IDTipoDoc
                Case 12
                    ApriDocumentoDiVendita(Me, IDDocumento, IDTipoDoc, Nothing)
                Case 2  'FATTURA
                    CodDoc = SQL_RicavaTipoFatt(IDDocumento) 'estraggo il carattere che identifica il tipo di fattura
                    ApriDocumentoDiVendita(Me, IDDocumento, IDTipoDoc, CodDoc)
                Case 8
                    ApriVenditaBanco(Me, IDDocumento, IDTipoDoc)
                Case 10
                    ApriRegFattCarico(Me, IDDocumento, IDTipoDoc)
                Case 11 'DDT ricevuto
                    ApriDDTDaFornitore(Me, IDDocumento)
                Case 3
                    ApriFatturaFornitore(Me, IDDocumento, IDTipoDoc)
                Case 13
                    ApriRegNotaAccFornitore(Me, IDDocumento, IDTipoDoc)
                Case Else
                    ApriDocumentoDiVendita(Me, IDDocumento, IDTipoDoc, Nothing)
            End Select

            ' Row 0 is deselected first, then the clicked row is selected. This leaves the clicked
            ' row highlighted even when it is row 0.
            dgSaldoFatture.Rows.Item(0).Selected = False
            dgSaldoFatture.Rows.Item(IndiceRigaSelez).Selected = True

        End If
    End Sub

    ''' <summary>
    ''' Opens a sales document read-only (Registra = False) and modeless, owned by the calling form,
    ''' and only if VerificaPrivilegiAperturaDocVendita allows the type. The order matters: the type
    ''' is set first, then the fields are cleared, then the document is loaded. The tab is then set
    ''' to index 2 and the new-document button is hidden.
    ''' </summary>
    Sub ApriDocumentoDiVendita(ByVal frm As Form, ByVal intIDDoc As Integer, intIDTipoDoc As Integer, strCodiceDoc As String)
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = True Then
            Dim frmDocumenti As New Form_Documenti
            frmDocumenti.Owner = frm
            frmDocumenti.Registra = False
            frmDocumenti.SelezionaTipoDoc(intIDTipoDoc, strCodiceDoc)
            frmDocumenti.PulisciCampi()
            frmDocumenti.VIsualizzaDocumento(intIDDoc)
            frmDocumenti.TabControl1.SelectedIndex = 2
            frmDocumenti.btnNuovo.Visible = False
            frmDocumenti.Show()
        End If
    End Sub

    ''' <summary>
    ''' Allows only one counter-sale window. If a form with VBTouch_Screen's name is already open, a
    ''' message is shown and nothing else is opened.
    ''' </summary>
    Sub ApriVenditaBanco(ByVal frm As Form, ByVal intIDVenditaABanco As Integer, ByVal intIDTipoDoc As Integer)
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = True Then
            If VerificaFormAperto(VBTouch_Screen.Name) = True Then
                MessageBox.Show("Form Reg. Vendita a Banco già aperto!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim FormTouchscreen As New VBTouch_Screen
                FormTouchscreen.Owner = frm
                FormTouchscreen.Registra = False
                ' Column setup and type initialisation run before clearing and loading, which is
                ' the order the touch form is prepared in here. The caption includes the year of
                ' DataNow.
                FormTouchscreen.ValorizzaNumCol()
                FormTouchscreen.Inizializza(intIDTipoDoc)
                FormTouchscreen.PulisciCampi()
                FormTouchscreen.SQLVIsualizzaDocumento(intIDVenditaABanco)
                FormTouchscreen.Text = My.Application.Info.Title & " - Documento di Vendita al Banco - Anno:" & Convert.ToInt32(DataNow.Year)
                FormTouchscreen.TabConfigurazione.SelectedIndex = 2
                FormTouchscreen.btnNuovo.Visible = False
                FormTouchscreen.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' SelezionaTipoDoc takes no argument, so intTipoDocumento must be set before it is called.
    ''' Otherwise the form would be prepared for the wrong type.
    ''' </summary>
    Sub ApriRegFattCarico(ByVal frm As Form, ByVal intIDFattura As Integer, ByVal intIDTipoDoc As Integer)
        Dim FormFattCarMagazzino As New Form_FattCaricoMagazzino
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = True Then
            FormFattCarMagazzino.Owner = frm
            FormFattCarMagazzino.Registra = False
            FormFattCarMagazzino.intTipoDocumento = intIDTipoDoc
            FormFattCarMagazzino.SelezionaTipoDoc()
            FormFattCarMagazzino.PulisciCampi()
            FormFattCarMagazzino.SQLVIsualizzaDocumento(intIDFattura)
            FormFattCarMagazzino.TabControl1.SelectedIndex = 3
            FormFattCarMagazzino.btnNuovo.Visible = False
            FormFattCarMagazzino.Show()
        End If
    End Sub

    ''' <summary>
    ''' Supplier invoices are opened with the type set and combo boxes filled before the fields are
    ''' cleared and the record is loaded. False is passed to SQLVIsualizzaDocumento, and the form
    ''' opens on tab 1.
    ''' </summary>
    Sub ApriFatturaFornitore(ByVal frm As Form, ByVal intIDRegFatt As Integer, ByVal intIDTipoDoc As Integer)
        Dim FormRegFatture As New Form_RegFatture
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = True Then
            FormRegFatture.Owner = frm
            FormRegFatture.TipoDoc(intIDTipoDoc)
            FormRegFatture.PopolaComboBox()
            FormRegFatture.PulisciCampi()
            FormRegFatture.SQLVIsualizzaDocumento(intIDRegFatt, False)
            FormRegFatture.TabControl1.SelectedIndex = 1
            FormRegFatture.btnNuovo.Visible = False
            FormRegFatture.Show()
        End If
    End Sub

    ''' <summary>
    ''' Supplier credit notes follow the same sequence as supplier invoices, but use TabSchede and
    ''' VIsualizzaDocumento.
    ''' </summary>
    Sub ApriRegNotaAccFornitore(ByVal frm As Form, ByVal intIDRegNC As Integer, ByVal intIDTipoDoc As Integer)
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = True Then
            Dim frmRegNotaCreditoVendita As New Form_RegNCreditoForn
            frmRegNotaCreditoVendita.Owner = frm
            frmRegNotaCreditoVendita.TipoDoc(intIDTipoDoc)
            frmRegNotaCreditoVendita.PopolaComboBox()
            frmRegNotaCreditoVendita.PulisciCampi()
            frmRegNotaCreditoVendita.VIsualizzaDocumento(intIDRegNC, False)
            frmRegNotaCreditoVendita.TabSchede.SelectedIndex = 1
            frmRegNotaCreditoVendita.btnNuovo.Visible = False
            frmRegNotaCreditoVendita.Show()
        End If
    End Sub

    ''' <summary>
    ''' Creates the print form owned by this screen and passes whether grouping by name is active.
    ''' It feeds the form data according to TipoDiStampa, then shows it modally. An unrecognised
    ''' TipoDiStampa still shows the dialog, but StampaRiepilogoSaldo is never called.
    ''' </summary>
    Sub SelTIpoStampa(ByVal TipoRecord As String, ByVal TipoDiStampa As String)

        Dim Frmstamp As New Form_StampaRiepSaldo
        Frmstamp.Owner = Me


        Dim bRaggrPerNome As Boolean
        If opzRaggrPerNome.Checked = True Then bRaggrPerNome = True Else bRaggrPerNome = False

        If TipoDiStampa = "StampaDettagliPag" Then

            ' CreaDatasetDettagliPagamenti is called twice, once for the binding source and once
            ' for the print, so two separate datasets are built from the same TipoRecord.
            DTDettPagamentiBindingSource.DataSource = CreaDatasetDettagliPagamenti(TipoRecord)
            Frmstamp.StampaRiepilogoSaldo(CreaDatasetDettagliPagamenti(TipoRecord), "StampaDettagliPag", "", bRaggrPerNome)

        ElseIf TipoDiStampa = "StampaElenco" Then


            ' The list prints take their totals from the on-screen labels, so the printed totals
            ' are exactly what the screen shows after the last filter run.
            Dim valTotSaldatoAv As String = Convert.ToString(lblTotSaldatoAvere.Text)
            Dim valTotSaldatoDA As String = Convert.ToString(lblTotSaldatoDare.Text)
            Dim valTotResiduoAv As String = Convert.ToString(lblTotResiduoAvere.Text)
            Dim valTotResiduoDA As String = Convert.ToString(lblTotResiduoDare.Text)
            Dim valTotImportoDocAv As String = Convert.ToString(lblTotImportoDocAvere.Text)
            Dim valTotImportoDocDA As String = Convert.ToString(lblTotImportoDocDare.Text)
            Dim valTotResiduo As String = Convert.ToString(lblTotaleResiduo.Text)
            Dim valTotImportoDoc As String = Convert.ToString(lblTotaleImportoDoc.Text)

            ' CDec parses the label text using the current culture. Under an Italian culture
            ' "1.234,50" becomes 1234.50. Text that is not a number throws here, and no Try
            ' catches it in this method.
            Frmstamp.valTotSaldatoAvere = CDec(valTotSaldatoAv)
            Frmstamp.valTotSaldatoDare = CDec(valTotSaldatoDA)
            Frmstamp.valTotResiduoAvere = CDec(valTotResiduoAv)
            Frmstamp.valTotResiduoDare = CDec(valTotResiduoDA)
            Frmstamp.valTotImportoDocAvere = CDec(valTotImportoDocAv)
            Frmstamp.valTotImportoDocDare = CDec(valTotImportoDocDA)
            Frmstamp.valTotaleResiduo = CDec(valTotResiduo)
            Frmstamp.valTotaleImportoDoc = CDec(valTotImportoDoc)

            ' The list print uses DSFiltraRiepilogoSaldoPagamenti as its data source, not the
            ' grouped dataset, whichever grouping mode is active.
            Frmstamp.StampaRiepilogoSaldo(DSFiltraRiepilogoSaldoPagamenti, "StampaElenco", "", bRaggrPerNome)

        ElseIf TipoDiStampa = "StampaElencoSaldoResiduo" Then


            ' This branch matches "StampaElenco" line for line, except for the mode string passed
            ' to StampaRiepilogoSaldo.
            Dim valTotSaldatoAv As String = Convert.ToString(lblTotSaldatoAvere.Text)
            Dim valTotSaldatoDA As String = Convert.ToString(lblTotSaldatoDare.Text)
            Dim valTotResiduoAv As String = Convert.ToString(lblTotResiduoAvere.Text)
            Dim valTotResiduoDA As String = Convert.ToString(lblTotResiduoDare.Text)
            Dim valTotImportoDocAv As String = Convert.ToString(lblTotImportoDocAvere.Text)
            Dim valTotImportoDocDA As String = Convert.ToString(lblTotImportoDocDare.Text)
            Dim valTotResiduo As String = Convert.ToString(lblTotaleResiduo.Text)
            Dim valTotImportoDoc As String = Convert.ToString(lblTotaleImportoDoc.Text)

            Frmstamp.valTotSaldatoAvere = CDec(valTotSaldatoAv)
            Frmstamp.valTotSaldatoDare = CDec(valTotSaldatoDA)
            Frmstamp.valTotResiduoAvere = CDec(valTotResiduoAv)
            Frmstamp.valTotResiduoDare = CDec(valTotResiduoDA)
            Frmstamp.valTotImportoDocAvere = CDec(valTotImportoDocAv)
            Frmstamp.valTotImportoDocDare = CDec(valTotImportoDocDA)
            Frmstamp.valTotaleResiduo = CDec(valTotResiduo)
            Frmstamp.valTotaleImportoDoc = CDec(valTotImportoDoc)

            Frmstamp.StampaRiepilogoSaldo(DSFiltraRiepilogoSaldoPagamenti, "StampaElencoSaldoResiduo", "", bRaggrPerNome)

        End If
        ' Modal, so this screen stays blocked until the print form is closed.
        Frmstamp.ShowDialog()
        Frmstamp.Dispose()
    End Sub


End Class
