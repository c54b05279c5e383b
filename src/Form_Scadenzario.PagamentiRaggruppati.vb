Imports ClosedXML.Excel
Imports GalsaNor.AdvancedDataGridView

Partial Public Class Form_Scadenzario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WorkPagRaggruppati uses this to wrap _Scad_PagRaggruppati and pass it to Invoke, so the work
    ''' runs on the form's thread.
    ''' </summary>
    Public Delegate Sub _DelFiltraScadenzeRaggruppate()

    ''' <summary>
    ''' Reads and shows its data on the form's own thread, because it touches controls; background
    ''' callers must reach it through WorkPagRaggruppati. It makes four passes of two queries each:
    ''' instalments in, instalments out, cheques in, cheques out. The first query of each pass feeds
    ''' the grids, filtered by the day window. The second adds tree nodes with no window filter. The
    ''' grids are not cleared here, only the tree.
    ''' </summary>
    Public Sub _Scad_PagRaggruppati()
        Dim NodoF As TreeNode
        Dim nData As Date
        Dim dTot As Decimal
        Dim strDateTot As String
        Dim strDescrizione As String
        Dim intIDAnag As Integer

        ' Only the tree is emptied; rows already in the two grids stay unless cleared before this
        ' call.
        TreeViewFatture.Nodes.Clear()

        ' Passing Nothing instead of "per_nominativo" gives rows with an amount, a due date and an
        ' Entrata flag, with no counterparty. Each row is tested against the window on its own.
        dsPagRagrE = SQL_DSTabPagamentiRaggruppatoEntrata(Nothing)
        For n = 0 To dsPagRagrE.Tables(0).Rows.Count - 1
            ' Item returns Object and is converted implicitly here, so a DBNull amount or date
            ' would raise an exception and stop the whole refresh.
            dTot = dsPagRagrE.Tables(0).Rows(n).Item("ImportoRata")
            nData = dsPagRagrE.Tables(0).Rows(n).Item("DataScadenzaRata")
            Dim blnEntrata As Boolean = dsPagRagrE.Tables(0).Rows(n).Item("Entrata")

            ' The decimal count and currency come from the program's settings, so the amount text
            ' follows the configured format.
            strDateTot = Format(dTot, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))

            ' With DateInterval.Day, DateDiff counts day boundaries crossed, and the week
            ' arguments have no effect. With the reference day on the 10th, a date on the 13th
            ' gives 3 and a date on the 8th gives -2.
            Dim NumGiorni As Long = DateDiff(DateInterval.Day, dteDataCorrente, nData, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

            If visScadenzeScadute.Checked = True Then

                ' Only the upper bound applies here. With a 7-day window, -2 (overdue) and 7 pass,
                ' while 8 does not.
                If NumGiorni <= NumGiorniPreavviso Then
                    'obbligatoriamente dovrò associare la scadenza a una fattura perchè questo è il DGV delle scadenze
                    InseriscInGridRaggruppato("Incasso scadenze" & vbCrLf &
                                        "con data: " & nData & vbCrLf &
                                        "totale: " & strDateTot & vbCrLf &
                                        "giorni alla scadenza: " & NumGiorni, "Entrata", NumGiorni)
                End If

            Else

                ' Both bounds apply here. With a 7-day window, -2 is dropped and 0 through 7 pass.
                ' `And` evaluates both sides, which is harmless for these comparisons.
                If NumGiorni >= 0 And NumGiorni <= NumGiorniPreavviso Then
                    'obbligatoriamente dovrò associare la scadenza a una fattura perchè questo è il DGV delle scadenze
                    InseriscInGridRaggruppato("Incasso scadenze" & vbCrLf &
                                        "con data: " & nData & vbCrLf &
                                        "totale: " & strDateTot & vbCrLf &
                                        "giorni alla scadenza: " & NumGiorni, "Entrata", NumGiorni)
                End If

            End If

        Next

        ' Totals per counterparty and date. Every returned row becomes a node whatever its day
        ' count or the checkbox states, so the tree can list items the grids filtered out.
        dsPagRagrE = SQL_DSTabPagamentiRaggruppatoEntrata("per_nominativo")
        For n = 0 To dsPagRagrE.Tables(0).Rows.Count - 1
            strDescrizione = dsPagRagrE.Tables(0).Rows(n).Item("RagSociale_Nominativo")
            dTot = dsPagRagrE.Tables(0).Rows(n).Item("ImportoRata")
            intIDAnag = dsPagRagrE.Tables(0).Rows(n).Item("IDAnagrafica")

            strDateTot = Format(dTot, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
            nData = dsPagRagrE.Tables(0).Rows(n).Item("DataScadenzaRata")

            Dim NumGiorni As Long = DateDiff(DateInterval.Day, dteDataCorrente, nData, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            ' Node text repeats the amount, date and day count, since nodes carry no separate
            ' columns.
            NodoF = TreeViewFatture.Nodes.Add(strDescrizione & " - Totale: " & strDateTot & " - con data: " & nData & " - giorni alla scadenza: " & NumGiorni)
            ' A new Font object is created for each node.
            NodoF.NodeFont = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            ' Green marks incoming instalments; outgoing ones are red, incoming cheques use the
            ' Highlight color, and outgoing cheques are orange. Child documents are always blue
            ' and underlined.
            NodoF.ForeColor = Color.Green

            ' nData.Date drops the time part before the lookup, so the child list is asked for by
            ' calendar day together with the counterparty ID.
            dsPagFattureE = SQL_DSTabPagamentiFattureE(nData.Date, intIDAnag)
            For n1 = 0 To dsPagFattureE.Tables(0).Rows.Count - 1
                Dim dNodo As TreeNode
                strDescrizione = dsPagFattureE.Tables(0).Rows(n1).Item("DescrizioneDoc")
                dNodo = NodoF.Nodes.Add(strDescrizione)
                dNodo.ForeColor = Color.Blue
                dNodo.NodeFont = New Font("Microsoft Sans Serif", 8.25, FontStyle.Underline, GraphicsUnit.Point, CType(0, Byte))
            Next
        Next

        ' Mirrors the incoming instalment pass, reading the Uscita flag and tagging grid entries
        ' "Uscita".
        dsPagRagrU = SQL_DSTabPagamentiRaggruppatoUscita(Nothing)
        For n = 0 To dsPagRagrU.Tables(0).Rows.Count - 1
            dTot = dsPagRagrU.Tables(0).Rows(n).Item("ImportoRata")
            nData = dsPagRagrU.Tables(0).Rows(n).Item("DataScadenzaRata")
            Dim blnUscita As Boolean = dsPagRagrU.Tables(0).Rows(n).Item("Uscita")
            strDateTot = Format(dTot, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))

            Dim NumGiorni As Long = DateDiff(DateInterval.Day, dteDataCorrente, nData, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

            ' Like the incoming pass, the overdue checkbox for instalments decides whether
            ' negative day counts are allowed.
            If visScadenzeScadute.Checked = True Then

                If NumGiorni <= NumGiorniPreavviso Then
                    'obbligatoriamente dovrò associare la scadenza a una fattura perchè questo è il DGV delle scadenze
                    InseriscInGridRaggruppato("Pagamento scadenze" & vbCrLf &
                                        "con data: " & nData & vbCrLf &
                                        "totale: " & strDateTot & vbCrLf &
                                        "giorni alla scadenza: " & NumGiorni, "Uscita", NumGiorni)
                End If

            Else

                If NumGiorni >= 0 And NumGiorni <= NumGiorniPreavviso Then
                    'obbligatoriamente dovrò associare la scadenza a una fattura perchè questo è il DGV delle scadenze
                    InseriscInGridRaggruppato("Pagamento scadenze" & vbCrLf &
                                        "con data: " & nData & vbCrLf &
                                        "totale: " & strDateTot & vbCrLf &
                                        "giorni alla scadenza: " & NumGiorni, "Uscita", NumGiorni)
                End If

            End If
        Next

        ' Outgoing counterparty totals; nodes are added after all the incoming ones, so the tree
        ' lists incoming items first.
        dsPagRagrU = SQL_DSTabPagamentiRaggruppatoUscita("per_nominativo")
        For n = 0 To dsPagRagrU.Tables(0).Rows.Count - 1
            strDescrizione = dsPagRagrU.Tables(0).Rows(n).Item("RagSociale_Nominativo")
            dTot = dsPagRagrU.Tables(0).Rows(n).Item("ImportoRata")
            intIDAnag = dsPagRagrU.Tables(0).Rows(n).Item("IDAnagrafica")

            strDateTot = Format(dTot, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
            nData = dsPagRagrU.Tables(0).Rows(n).Item("DataScadenzaRata")

            Dim NumGiorni As Long = DateDiff(DateInterval.Day, dteDataCorrente, nData, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            Dim MyNodeF As TreeNode
            MyNodeF = TreeViewFatture.Nodes.Add(strDescrizione & " - Totale: " & strDateTot & " - con data: " & nData & " - giorni alla scadenza: " & NumGiorni)
            MyNodeF.NodeFont = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            MyNodeF.ForeColor = Color.Red

            ' Child documents for outgoing instalments come from a separate query keyed the same
            ' way, by calendar day and counterparty ID.
            dsPagFattureU = SQL_DSTabPagamentiFattureU(nData.Date, intIDAnag)
            For n1 = 0 To dsPagFattureU.Tables(0).Rows.Count - 1
                Dim MyNodeFIGLIO As TreeNode
                strDescrizione = dsPagFattureU.Tables(0).Rows(n1).Item("DescrizioneDoc")
                MyNodeFIGLIO = MyNodeF.Nodes.Add(strDescrizione)
                MyNodeFIGLIO.ForeColor = Color.Blue
                MyNodeFIGLIO.NodeFont = New Font("Microsoft Sans Serif", 8.25, FontStyle.Underline, GraphicsUnit.Point, CType(0, Byte))
            Next
        Next

        ' Cheques are dated by DataVersamentoAssegno, not DataScadenzaRata, and use
        ' visAssegniScaduti instead of visScadenzeScadute for the overdue choice.
        dsPagAssegniRagrEntrata = DS_Scad_AssegniRaggruppatoEntrata(Nothing)
        For n = 0 To dsPagAssegniRagrEntrata.Tables(0).Rows.Count - 1
            dTot = dsPagAssegniRagrEntrata.Tables(0).Rows(n).Item("ImportoRata")
            nData = dsPagAssegniRagrEntrata.Tables(0).Rows(n).Item("DataVersamentoAssegno")
            Dim blnEntrata As Boolean = dsPagAssegniRagrEntrata.Tables(0).Rows(n).Item("Entrata")
            strDateTot = Format(dTot, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))

            Dim NumGiorni As Long = DateDiff(DateInterval.Day, dteDataCorrente, nData, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

            If visAssegniScaduti.Checked = True Then

                If NumGiorni <= NumGiorniPreavviso Then
                    'obbligatoriamente dovrò associare la scadenza a una fattura perchè questo è il DGV delle scadenze
                    InseriscInGridRaggruppato("Versamenti assegni in entrata" & vbCrLf &
                                        "con data: " & nData & vbCrLf &
                                        "totale: " & strDateTot & vbCrLf &
                                        "giorni alla scadenza: " & NumGiorni, "AssegniE", NumGiorni)
                End If

            Else

                ' Same 0-to-window test as for instalments, so with the checkbox off a deposit
                ' dated yesterday (-1) is left out.
                If NumGiorni >= 0 And NumGiorni <= NumGiorniPreavviso Then
                    'obbligatoriamente dovrò associare la scadenza a una fattura perchè questo è il DGV delle scadenze
                    InseriscInGridRaggruppato("Versamenti assegni in entrata" & vbCrLf &
                                        "con data: " & nData & vbCrLf &
                                        "totale: " & strDateTot & vbCrLf &
                                        "giorni alla scadenza: " & NumGiorni, "AssegniE", NumGiorni)
                End If

            End If
        Next

        ' Per-counterparty cheque totals. This call also overwrites the dataset that the row-count
        ' check after the passes reads.
        dsPagAssegniRagrEntrata = DS_Scad_AssegniRaggruppatoEntrata("per_nominativo")
        For n = 0 To dsPagAssegniRagrEntrata.Tables(0).Rows.Count - 1
            Dim MyNode As TreeNode
            strDescrizione = dsPagAssegniRagrEntrata.Tables(0).Rows(n).Item("RagSociale_Nominativo")
            dTot = dsPagAssegniRagrEntrata.Tables(0).Rows(n).Item("ImportoRata")
            intIDAnag = dsPagAssegniRagrEntrata.Tables(0).Rows(n).Item("IDAnagrafica")
            strDateTot = Format(dTot, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
            nData = dsPagAssegniRagrEntrata.Tables(0).Rows(n).Item("DataVersamentoAssegno")

            Dim NumGiorni As Long = DateDiff(DateInterval.Day, dteDataCorrente, nData, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

            MyNode = TreeViewFatture.Nodes.Add(strDescrizione & " - Totale: " & strDateTot & " - con data: " & nData & " - giorni alla scadenza: " & NumGiorni)
            MyNode.NodeFont = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            MyNode.ForeColor = SystemColors.Highlight
            ' Documents behind one cheque node, looked up by deposit day and counterparty ID.
            dsPagAssegni_Non_RagrEntrata = DS_Scad_AssegniNonRaggruppatoEntrata(nData.Date, intIDAnag)
            For n1 = 0 To dsPagAssegni_Non_RagrEntrata.Tables(0).Rows.Count - 1
                Dim MyNodeFIGLIO As TreeNode
                strDescrizione = dsPagAssegni_Non_RagrEntrata.Tables(0).Rows(n1).Item("DescrizioneDoc")
                MyNodeFIGLIO = MyNode.Nodes.Add(strDescrizione)
                MyNodeFIGLIO.ForeColor = Color.Blue
                MyNodeFIGLIO.NodeFont = New Font("Microsoft Sans Serif", 8.25, FontStyle.Underline, GraphicsUnit.Point, CType(0, Byte))
            Next
        Next

        ' Mirrors the incoming cheque pass, reading the Uscita flag and tagging grid entries
        ' "AssegniU".
        dsPagAssegniRagrUscita = DS_Scad_AssegniRaggruppatoUscita(Nothing)
        For n = 0 To dsPagAssegniRagrUscita.Tables(0).Rows.Count - 1
            dTot = dsPagAssegniRagrUscita.Tables(0).Rows(n).Item("ImportoRata")
            nData = dsPagAssegniRagrUscita.Tables(0).Rows(n).Item("DataVersamentoAssegno")
            Dim blnUscita As Boolean = dsPagAssegniRagrUscita.Tables(0).Rows(n).Item("Uscita")
            strDateTot = Format(dTot, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))

            Dim NumGiorni As Long = DateDiff(DateInterval.Day, dteDataCorrente, nData, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

            If visAssegniScaduti.Checked = True Then

                If NumGiorni <= NumGiorniPreavviso Then
                    'obbligatoriamente dovrò associare la scadenza a una fattura perchè questo è il DGV delle scadenze
                    InseriscInGridRaggruppato("Versamenti assegni in uscita" & vbCrLf &
                                        "con data: " & nData & vbCrLf &
                                        "totale: " & strDateTot & vbCrLf &
                                        "giorni alla scadenza: " & NumGiorni, "AssegniU", NumGiorni)
                End If

            Else

                If NumGiorni >= 0 And NumGiorni <= NumGiorniPreavviso Then
                    'obbligatoriamente dovrò associare la scadenza a una fattura perchè questo è il DGV delle scadenze
                    InseriscInGridRaggruppato("Versamenti assegni in uscita" & vbCrLf &
                                        "con data: " & nData & vbCrLf &
                                        "totale: " & strDateTot & vbCrLf &
                                        "giorni alla scadenza: " & NumGiorni, "AssegniU", NumGiorni)
                End If

            End If
        Next

        ' Outgoing cheque totals per counterparty; these orange nodes are the last top-level nodes
        ' in the tree.
        dsPagAssegniRagrUscita = DS_Scad_AssegniRaggruppatoUscita("per_nominativo")
        For n = 0 To dsPagAssegniRagrUscita.Tables(0).Rows.Count - 1
            strDescrizione = dsPagAssegniRagrUscita.Tables(0).Rows(n).Item("RagSociale_Nominativo")
            dTot = dsPagAssegniRagrUscita.Tables(0).Rows(n).Item("ImportoRata")
            intIDAnag = dsPagAssegniRagrUscita.Tables(0).Rows(n).Item("IDAnagrafica")

            strDateTot = Format(dTot, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
            nData = dsPagAssegniRagrUscita.Tables(0).Rows(n).Item("DataVersamentoAssegno")

            Dim NumGiorni As Long = DateDiff(DateInterval.Day, dteDataCorrente, nData, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            Dim MyNodeF As TreeNode
            MyNodeF = TreeViewFatture.Nodes.Add(strDescrizione & " - Totale: " & strDateTot & " - con data: " & nData & " - giorni alla scadenza: " & NumGiorni)
            MyNodeF.NodeFont = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            MyNodeF.ForeColor = Color.Orange

            dsPagAssegni_Non_RagrUscita = DS_Scad_AssegniNonRaggruppatoUscita(nData.Date, intIDAnag)
            For n1 = 0 To dsPagAssegni_Non_RagrUscita.Tables(0).Rows.Count - 1
                Dim MyNodeFIGLIO As TreeNode
                strDescrizione = dsPagAssegni_Non_RagrUscita.Tables(0).Rows(n1).Item("DescrizioneDoc")
                MyNodeFIGLIO = MyNodeF.Nodes.Add(strDescrizione)
                MyNodeFIGLIO.ForeColor = Color.Blue
                MyNodeFIGLIO.NodeFont = New Font("Microsoft Sans Serif", 8.25, FontStyle.Underline, GraphicsUnit.Point, CType(0, Byte))
            Next
        Next

        ' Runs only when the per-counterparty cheque query returned at least one row. An empty
        ' result skips the call.
        If dsPagAssegniRagrEntrata.Tables(0).Rows.Count > 0 Then FiltraAssegniRaggruppatiEntrata()

        If dsPagAssegniRagrUscita.Tables(0).Rows.Count > 0 Then FiltraAssegniRaggruppatiUscita()

        ' Empty-grid case: the image column is hidden and the row template is made as tall as the
        ' grid, so the single message row fills it.
        If dgScadenzeEntrata.RowCount = 0 Then
            dgScadenzeEntrata.Columns("col_immagineE").Visible = False
            dgScadenzeEntrata.RowTemplate.Height = dgScadenzeEntrata.Height
            Dim rowC As Integer = 0
            ' RowCount is 0 in this branch, so the message row added next has index 0.
            rowC = dgScadenzeEntrata.RowCount 'conto il numero di righe
            dgScadenzeEntrata.Rows.Add()
            dgScadenzeEntrata.Item(ncol_Descrizione, rowC).Value = "...nessun pagamento in entrata"
            dgScadenzeEntrata.Refresh()
        End If

        ' Same empty-grid handling for outgoing items, with the row height taken from
        ' dgScadenzeUscite's own Height.
        If dgScadenzeUscite.RowCount = 0 Then
            dgScadenzeUscite.Columns("col_immagineU").Visible = False
            dgScadenzeUscite.RowTemplate.Height = dgScadenzeUscite.Height
            Dim rowC As Integer = 0
            rowC = dgScadenzeUscite.RowCount 'conto il numero di righe
            dgScadenzeUscite.Rows.Add()
            dgScadenzeUscite.Item("DescrizioneU", rowC).Value = "...nessun pagamento in uscita"
            dgScadenzeUscite.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Entry point for a background refresh: it returns at once, and the refresh happens later on
    ''' the form's thread through WorkPagRaggruppati. Each call starts a new thread, so quick
    ''' repeated calls can queue several refreshes, each adding to the grids again.
    ''' </summary>
    Public Sub Scad_PagRaggruppati()
        thFiltraScadenzeRaggruppate = New System.Threading.Thread(AddressOf WorkPagRaggruppati)
        thFiltraScadenzeRaggruppate.Start()
    End Sub

    ''' <summary>
    ''' Thread body: it waits, then hands _Scad_PagRaggruppati to the form's thread with a
    ''' synchronous Invoke. The worker blocks until the whole refresh has finished.
    ''' </summary>
    Public Sub WorkPagRaggruppati()
        Dim mydel As New _DelFiltraScadenzeRaggruppate(AddressOf _Scad_PagRaggruppati)
        ' The 500 ms pause happens on the worker, so the form's thread stays free during it.
        System.Threading.Thread.Sleep(500)
        ' InvokeRequired is False when this runs on the form's own thread, or while the form's
        ' handle does not exist yet. In both cases no refresh happens, so this method only has an
        ' effect on a worker thread.
        If Me.InvokeRequired Then
            Try
                ' Invoke rethrows on this thread any exception raised inside _Scad_PagRaggruppati.
                ' The Catch shows its message unless the form is closing, and the thread then ends.
                Me.Invoke(mydel)
            Catch ex As Exception
                If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                    MessageBox.Show(ex.Message, "Scadenzario", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Try
        End If
    End Sub

End Class
