Imports System.IO
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Data.OleDb
Imports System.Management

Imports Bukimedia.PrestaSharp
Imports Bukimedia.PrestaSharp.Factories
Imports Bukimedia.PrestaSharp.Entities
Imports System.Text
Imports System.Windows.Forms.DataVisualization.Charting
Imports ClosedXML
Imports ClosedXML.Excel
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports System.Security
Imports System.Security.Permissions

Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts an arrow image in each revenue cell by comparing it with the same row's cell for the
    ''' previous year. For years {2021, 2022, 2023}, colRicavo2021 is compared with colRicavo2022
    ''' and the image goes on the 2022 cell, then 2022 with 2023; at the third pass arrCnt reaches
    ''' 3, which equals Count, and the method exits. The first year's cells never get an image.
    ''' </summary>
    Sub ConfrontaValoriRicavo(ArrayAnni As ArrayList)

        Dim arrCnt = 0
        For Each x In ArrayAnni
            Dim valA1 = "colRicavo" & ArrayAnni.Item(arrCnt)
            arrCnt += 1
            If arrCnt = ArrayAnni.Count Then Exit Sub
            Dim valA2 = "colRicavo" & ArrayAnni.Item(arrCnt)
            For Each rx As DataGridViewRow In dgAndamentoRicavo.Rows
                ' The cell values are compared as Object, so the comparison is resolved at run
                ' time from the values' actual types; each compared cell must be a
                ' TextAndImageCell for the cast to succeed.
                If rx.Cells(valA1).Value < rx.Cells(valA2).Value Then
                    DirectCast(rx.Cells(valA2), TextAndImageCell).Image = My.Resources.up_20px
                ElseIf rx.Cells(valA1).Value > rx.Cells(valA2).Value Then
                    DirectCast(rx.Cells(valA2), TextAndImageCell).Image = My.Resources.down_20px
                ElseIf rx.Cells(valA1).Value = rx.Cells(valA2).Value Then
                    DirectCast(rx.Cells(valA2), TextAndImageCell).Image = My.Resources.equal_sign_20px
                End If
            Next
        Next

    End Sub

    Private Sub BtnAnalizza_Click(sender As Object, e As EventArgs) Handles BtnAnalizza.Click

        ' Attendere is shown before the analysis and closed after it, with the wait cursor set for
        ' the same span; because the analysis runs on the UI thread, the form does not respond
        ' until it returns.
        Attendere.Show()
        Me.Cursor = Cursors.WaitCursor
        AndamentoPerAnnoVenditaArticoli()
        Attendere.Close()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub txtCodArticolo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodArticolo.KeyDown
        ' While Len2 reports zero for the code text, focus stays in the box and Enter starts
        ' nothing, so an empty code filter never triggers the analysis.
        If VerificaLunghezzaNulla.Len2(txtCodArticolo.Text) = 0 Then
            txtCodArticolo.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Attendere.Show()
            Me.Cursor = Cursors.WaitCursor
            AndamentoPerAnnoVenditaArticoli()
            Attendere.Close()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub txtDescrizione_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizione.KeyDown
        ' Follows the same rule as the code box: an empty description keeps focus, and only Enter
        ' on a non-empty text starts the analysis.
        If VerificaLunghezzaNulla.Len2(txtDescrizione.Text) = 0 Then
            txtDescrizione.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Attendere.Show()
            Me.Cursor = Cursors.WaitCursor
            AndamentoPerAnnoVenditaArticoli()
            Attendere.Close()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub opzRaggruppaPerArticolo_Click(sender As Object, e As EventArgs) Handles opzRaggruppaPerArticolo.Click
        ' Article filters apply only when grouping by article, so the filter panel is enabled only
        ' for that option.
        PanelFiltriArt.Enabled = True

    End Sub

    Private Sub opzRaggruppaPerCategoria_Click(sender As Object, e As EventArgs) Handles opzRaggruppaPerCategoria.Click
        ' Both filter boxes are emptied, so no article code or description remains in them while
        ' grouping by category.
        PanelFiltriArt.Enabled = False
        txtCodArticolo.Text = Nothing
        txtDescrizione.Text = Nothing
    End Sub

    Private Sub btnEsportaAnalisi_Click(sender As Object, e As EventArgs) Handles btnEsportaAnalisi.Click
        ' An empty sales grid means no analysis has been run yet, so the user is told to start one
        ' instead of being offered a save dialog.
        If dgArticoliAndamentoVendita.RowCount > 0 Then

            Dim sfdResoContable As New SaveFileDialog With {
                .FileName = "Analisi vendite",
                .Filter = "csv files (*.csv)|*.csv",
                .FilterIndex = 1,
                .Title = "Salva il file in: "
            }
            If sfdResoContable.ShowDialog = DialogResult.OK Then
                Dim f = sfdResoContable.FileName
                ' The grid's DataSource is passed as a DataTable, so the grid needs to be bound to
                ' a DataTable here; the completion message is shown only when ExpCsv succeeds.
                If ExpCsv(dgArticoliAndamentoVendita.DataSource, f, True) Then
                    MessageBoxAutoClose.Show("Esportazione Dati completata!", "Info")
                End If
            End If
        Else
            MessageBoxAutoClose.Show("Avviare analisi", "Attenzione")
        End If
    End Sub

    ''' <summary>
    ''' Writes two sections to one UTF-8 file: the sales trend taken from dt, then the revenue
    ''' grid's selected rows. Fields are joined with ";", and the trailing separator is trimmed from
    ''' each line. Returns True only when every write completes; on any exception it shows the
    ''' message and returns False.
    ''' </summary>
    Function ExpCsv(dt As DataTable, CsvPathAndFileName As String, ColumnsHeader As Boolean) As Boolean
        Dim bln As Boolean = False
        'da una datatable scrive un file csv (punto e virgola come separatore di campo)
        Try
            Using sw As New System.IO.StreamWriter(CsvPathAndFileName, False, System.Text.Encoding.UTF8)
                '  Scritture in formato csv (per excel)
                'Utilizzo come separatore ";" per excel
                Dim numcol As Integer
                Dim line As String = ""
                numcol = dt.Columns.Count
                Dim a, b, c As Integer
                sw.WriteLine("Analisi e trend vendite articoli")
                If ColumnsHeader Then
                    For a = 0 To numcol - 1
                        ' The header line uses the DataTable column names, in the same order as
                        ' the values written for each row below.
                        line = line & dt.Columns.Item(a).ColumnName & ";"
                    Next
                    line = line.TrimEnd(";")
                    sw.WriteLine(line)
                End If
                For Each r As DataRow In dt.Rows
                    line = ""
                    For b = 0 To numcol - 1
                        line = line & CampoCsv(r(b).ToString) & ";"
                    Next
                    If line.Length > 0 Then line = line.Remove(line.Length - 1)
                    ' Carriage returns and line feeds inside values are removed, so each DataRow
                    ' stays on exactly one CSV line.
                    line = line.ToString.Replace(vbCr, "")
                    line = line.ToString.Replace(vbLf, "")
                    sw.WriteLine(line)
                Next

                sw.WriteLine("")
                sw.WriteLine("")
                sw.WriteLine("Analisi ricavi sulle vendite")

                Dim ln As String = ""
                Dim numCols As Integer
                numCols = dgAndamentoRicavo.Columns.Count
                If ColumnsHeader Then
                    For c = 0 To numCols - 1
                        ' The revenue header uses the grid's HeaderText for every column,
                        ' including column 0.
                        ln = ln & dgAndamentoRicavo.Columns.Item(c).HeaderText & ";"
                    Next
                    ln = ln.TrimEnd(";")
                    sw.WriteLine(ln)
                End If
                ' Only rows selected in the revenue grid are exported; with no selection this
                ' section contains just its title and header.
                For Each rws As DataGridViewRow In dgAndamentoRicavo.SelectedRows
                    ln = ""
                    For n = 1 To numCols - 1
                        ln = ln & CampoCsv(rws.Cells(n).Value.ToString) & ";"
                    Next
                    If ln.Length > 0 Then ln = ln.Remove(ln.Length - 1)
                    ln = ln.ToString.Replace(vbCr, "")
                    ln = ln.ToString.Replace(vbLf, "")
                    ' Data starts at column 1, so a leading ";" adds an empty first field. This
                    ' keeps each value under its header: with columns Articolo, 2022 and 2023, the
                    ' header is "Articolo;2022;2023" and a row becomes ";100;120".
                    sw.WriteLine(";" & ln)
                Next
                sw.Close()
                bln = True
            End Using
        Catch ex As Exception
            bln = False
            MsgBox(ex.Message)
        End Try
        Return bln
    End Function

    ''' <summary>
    ''' Adds trend arrows to the sales grid, re-entering itself on the UI thread through Invoke when
    ''' it is called from another thread. With 7 columns and article grouping, NumColTrend is 3;
    ''' with 10 rows, the progress maximum is 3 × 10 = 30. If neither option is checked, NumColTrend
    ''' keeps its earlier value.
    ''' </summary>
    Sub AvviaThread()
        Try
            If Me.InvokeRequired Then

                Me.Invoke(New TrendVenditaArticoli(AddressOf AvviaThread))
            Else

                Dim numcol As Integer = dgArticoliAndamentoVendita.ColumnCount

                If opzRaggruppaPerArticolo.Checked = True Then
                    _NumColTrend = numcol - 4
                Else
                    If opzRaggruppaPerCategoria.Checked = True Then
                        _NumColTrend = numcol - 3

                    End If

                End If

                Dim rig As Integer = dgArticoliAndamentoVendita.RowCount

                _NumRowsTrend = rig
                Dim totaleCelle As Integer = _NumColTrend * _NumRowsTrend
                _SommaColXRighe = totaleCelle

                Dim i As Integer = 0

                Dim ArrayAnni As Integer

                Dim ctr = 0
                ArrayAnni = NewArrayAnnoTrend.Count
                For Each x In NewArrayAnnoTrend
                    ' Sales columns are named "col" plus the year; the arrow goes on the later
                    ' year's cell, as in ConfrontaValoriRicavo.
                    Dim valA1 = "col" & NewArrayAnnoTrend.Item(ctr)
                    ctr += 1
                    If ctr = NewArrayAnnoTrend.Count Then Exit Sub
                    Dim valA2 = "col" & NewArrayAnnoTrend.Item(ctr)

                    For Each r As DataGridViewRow In dgArticoliAndamentoVendita.Rows

                        If r.Cells(valA1).Value < r.Cells(valA2).Value Then

                            DirectCast(r.Cells(valA2), TextAndImageCell).Image = My.Resources.up_20px
                        ElseIf r.Cells(valA1).Value > r.Cells(valA2).Value Then

                            DirectCast(r.Cells(valA2), TextAndImageCell).Image = My.Resources.down_20px
                        ElseIf r.Cells(valA1).Value = r.Cells(valA2).Value Then

                            DirectCast(r.Cells(valA2), TextAndImageCell).Image = My.Resources.equal_sign_20px
                        End If

                        ' i is not reset between year pairs, so it holds the running number of
                        ' cells visited and is the value passed to the progress bar.
                        i += 1

                    Next

                    ' After each year pair, the running count is sent to up and then closeThread
                    ' is invoked.
                    Me.Invoke(up, i)

                    Me.Invoke(closeThread)
                Next
            End If

        Catch ex As Exception
            ' Any exception ends the walk; the error is discarded and closeThread is still
            ' invoked.
            Err.Clear()
            Me.Invoke(closeThread)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the progress bar with its maximum taken from SommaColXRighe, so _SommaColXRighe needs
    ''' to be set before the first call.
    ''' </summary>
    Private Sub UpdateValue(val As Integer)

        ProgressBarTrend.Visible = True
        ProgressBarTrend.Maximum = _SommaColXRighe
        ProgressBarTrend.Value = val

    End Sub

    ''' <summary>
    ''' Gives access to the year list that AvviaThread reads, so it is set before the trend is
    ''' computed.
    ''' </summary>
    Public Property _NewArrayTrend() As ArrayList
        Get
            Return NewArrayAnnoTrend
        End Get
        Set(ByVal value As ArrayList)
            NewArrayAnnoTrend = value

        End Set
    End Property
    ''' <summary>
    ''' Number of year columns counted for progress: the grid's column count minus 4 for article
    ''' grouping or minus 3 for category grouping.
    ''' </summary>
    Public Property _NumColTrend() As Integer
        Get
            Return NumColTrend

        End Get
        Set(ByVal value As Integer)
            NumColTrend = value
        End Set
    End Property

    ''' <summary>
    ''' Row count of the sales grid, captured by AvviaThread.
    ''' </summary>
    Public Property _NumRowsTrend() As Integer
        Get
            Return NumRowsTrend

        End Get
        Set(ByVal value As Integer)
            NumRowsTrend = value
        End Set
    End Property

    ''' <summary>
    ''' Columns times rows, the total number of cells the progress bar measures against.
    ''' </summary>
    Public Property _SommaColXRighe() As Integer
        Get
            Return SommaColXRighe

        End Get
        Set(ByVal value As Integer)
            SommaColXRighe = value
        End Set
    End Property
    ''' <summary>
    ''' Forces a full collection and waits for pending finalizers; SuppressFinalize(Me) stops the
    ''' form's own finalizer from running later.
    ''' </summary>
    Private Sub EndThread()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()

    End Sub

    Private Sub btnElencoScadenzeVeicolo_Click(sender As Object, e As EventArgs) Handles btnElencoScadenzeVeicolo.Click
        AperturaForm.ApriElencoScadenzeVeicoli(Me)
    End Sub

    Private Sub btnSincronizzaWMS_Click(sender As Object, e As EventArgs) Handles btnSincronizzaWMS.Click
        Me.Cursor = Cursors.WaitCursor
        ' The sync form is shown modeless and owned by this form, so it stays above the dashboard
        ' and closes when the dashboard closes.
        Dim frmtrf As New frmSincronizzaWMS
        frmtrf.Owner = Me
        frmtrf.Show()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnSettingWMS_Click(sender As Object, e As EventArgs) Handles btnSettingWMS.Click
        Me.Cursor = Cursors.WaitCursor
        Dim frmtrf As New frmConfigWMS
        frmtrf.Owner = Me
        frmtrf.Show()
        Me.Cursor = Cursors.Default
    End Sub

    'riepilogo ordini aperti

    ''' <summary>
    ''' Counts documents with a NULL Evaso, using TipoDocumento 5 for the customer label and 4 for
    ''' the supplier label. It writes to labels, so it is run through WorkRiepilogoDocAperti on the
    ''' UI thread.
    ''' </summary>
    Sub _RiepilogoDocAperti()

        Dim Viz1 As String = VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) AS Num FROM TabDocumenti WHERE (Evaso IS NULL) AND (TipoDocumento = 5)", Nothing)

        Dim Viz2 As String = VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) AS Num FROM TabDocumenti WHERE (Evaso IS NULL) AND (TipoDocumento = 4)", Nothing)

        lblOrdiniClienti.Text = "Ordini clienti da evadere: " & Viz1
        lblOrdiniFornitori.Text = "Ordini fornitori da evadere: " & Viz2

    End Sub

    ''' <summary>
    ''' A new thread is created on each call, and thRiepilogo keeps only the latest one.
    ''' </summary>
    Sub RiepilogoDocAperti()
        thRiepilogo = New System.Threading.Thread(AddressOf WorkRiepilogoDocAperti)
        thRiepilogo.Start()
    End Sub

    ''' <summary>
    ''' Waits 500 ms and then invokes the count on the UI thread. If the form's handle does not
    ''' exist yet, InvokeRequired is False and nothing runs; exceptions from the invoke, such as one
    ''' on a disposed form, are swallowed.
    ''' </summary>
    Sub WorkRiepilogoDocAperti()

        Dim del As _DelRiepilogo = New _DelRiepilogo(AddressOf _RiepilogoDocAperti)
        Threading.Thread.Sleep(500)
        If Me.InvokeRequired Then
            Try
                Me.Invoke(del)

            Catch ex As Exception
            End Try
        End If
    End Sub

    'scadenzario
    ''' <summary>
    ''' Opens the schedule form only when the schedules button is enabled and the configured
    ''' reminder setting converts to True; since it runs inside WorkScadenze's Invoke, any exception
    ''' it raises is swallowed there.
    ''' </summary>
    Sub _VisualizzaScadenze()

        If btnElencoScadenze.Enabled = True Then
            Dim AvvisaScadenze = Mod_CreaFileConfig._AvvisaScadenze()
            If Convert.ToBoolean(AvvisaScadenze) = True Then
                Dim f As Form_Scadenzario = New Form_Scadenzario
                f.Owner = Me
                f.Show()
                f.BringToFront()
                ' FiltraScadenze is called after Show, once the form and its controls exist.
                f.FiltraScadenze()
            End If
        End If

    End Sub

    Sub VisualizzaScadenze()
        thScadenze = New System.Threading.Thread(AddressOf WorkScadenze)
        thScadenze.Start()
    End Sub

    ''' <summary>
    ''' Follows the same delay-and-invoke pattern as WorkRiepilogoDocAperti.
    ''' </summary>
    Sub WorkScadenze()

        Dim del As _DelScadenze = New _DelScadenze(AddressOf _VisualizzaScadenze)
        Threading.Thread.Sleep(500)
        If Me.InvokeRequired Then
            Try
                Me.Invoke(del)

            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The check box stores the locked state: clicking while unchecked locks and shows the lock
    ''' icon, and clicking while checked unlocks.
    ''' </summary>
    Private Sub BtnBloccaPulsanti_Click(sender As Object, e As EventArgs) Handles BtnBloccaPulsanti.Click
        If CheckBoxBloccaPulsanti.Checked = False Then
            BtnBloccaPulsanti.Image = My.Resources.lock_24px
            BtnBloccaPulsanti.Text = "Pulsanti bloccati"
            CheckBoxBloccaPulsanti.Checked = True
        Else
            BtnBloccaPulsanti.Image = My.Resources.padlock_24px
            BtnBloccaPulsanti.Text = "Pulsanti sbloccati"
            CheckBoxBloccaPulsanti.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Imports account types from the rows returned by sql, which must supply Descrizione,
    ''' Tipologia and IDTipoConto. Codes are prefix plus counter: with intCodContoPA1 = 1 and
    ''' intCodContoPA2 = 0, the first Attività row gets CodPiano "11" and the next "12". The
    ''' counters are ByVal, so the caller's values do not change.
    ''' </summary>
    Private Sub _InsertUpdateInTabCOnti(ByVal sql As String, ByVal intCodContoEC1 As Integer, ByVal intCodContoEC2 As Integer, ByVal intCodContoPA1 As Integer, ByVal intCodContoPA2 As Integer)

        Dim SezBil, TipoConto, TipologiaCEPA, CodPiano1, CodPiano2 As String
        Using myConnection As New SqlConnection(DB_connessione.GetConnectionString)
            Dim com1 As New SqlCommand(sql, myConnection)
            com1.Connection.Open()
            ' CloseConnection ties the connection's lifetime to the reader, so reader.Close also
            ' closes the connection.
            Dim reader As SqlDataReader = com1.ExecuteReader(CommandBehavior.CloseConnection)
            While reader.Read()

                Dim str1 As String = Trim(reader("Descrizione").ToString())
                Dim Tipologia As String = Trim(reader("Tipologia").ToString)
                Dim IDTipoConto As Integer = reader("IDTipoConto")

                If Tipologia = "Attività" OrElse Tipologia = "Passività" Then

                    SezBil = "Patrimoniale"
                    If Tipologia = "Attività" Then
                        TipoConto = "PA"
                    ElseIf Tipologia = "Passività" Then
                        TipoConto = "PP"

                    End If
                    CodPiano1 = Convert.ToString(intCodContoPA1)
                    ' The counter advances for every matching row read, including rows skipped
                    ' below as already imported, so numbering follows source row order.
                    intCodContoPA2 += 1
                    CodPiano2 = Convert.ToString(intCodContoPA2)
                Else
                    ' Costo, Ricavo and any other type are filed as Economico, as the other copies file them.
                    SezBil = "Economico"
                    TipoConto = "EC"
                    CodPiano1 = Convert.ToString(intCodContoEC1)
                    intCodContoEC2 += 1
                    CodPiano2 = Convert.ToString(intCodContoEC2)
                End If

                Dim CodPiano = CodPiano1 & CodPiano2

                Dim IdExport, CodCliente, CodFornitore, CodContropartita As String

                IdExport = ""
                CodCliente = ""
                CodFornitore = ""
                CodContropartita = ""

                ' Rows whose IDTipoConto is already stored as IDTipoContoOld are skipped, so
                ' repeating the import adds no duplicates.
                If VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) FROM Tab_TipoConto WHERE IDTipoContoOld = '" & IDTipoConto & "'", Nothing) = 0 Then

                    ' Description and type pass through Apici before being placed inside the
                    ' quoted N'' literals; the other values are built in this method.
                    VariabiliGlobali.cl._sql_comando("INSERT INTO [Tab_TipoConto] ([CodConto],[CodConto1],[CodConto2],[Descrizione],[SezioneBilancio],[Tipologia],[A],[B],[C],[D],[Visibile], [CodContropartita], [IDTipoContoOld]) VALUES(N'" & CodPiano & "', N'" & CodPiano1 & "',  N'" & CodPiano2 & "',  N'" & Mod_FunzioniSQL.Apici(str1) & "',N'" & SezBil & "', N'" & Mod_FunzioniSQL.Apici(Tipologia) & "', N'" & TipoConto & "', N'" & CodCliente & "', N'" & CodFornitore & "', N'" & IdExport & "', 1, N'" & CodContropartita & "', " & IDTipoConto & ")", "")
                End If

            End While
            reader.Close()
        End Using
    End Sub

    Sub _Navigate()

        Dim ListaSiti As String() = {"vendor-software.example"}
        Dim Address As String
        Dim Locat As Integer = 100
        For i = 0 To UBound(ListaSiti)
            ' Len returns a non-zero length for non-empty strings, which converts to True here.
            If Len(ListaSiti(i)) Then

                Address = ListaSiti(i)
                Dim AxWebBrowser1 As New System.Windows.Forms.WebBrowser

                AxWebBrowser1.Location = New System.Drawing.Point(Locat, 3)
                AxWebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
                AxWebBrowser1.Name = "WebBrowser1"
                AxWebBrowser1.Size = New System.Drawing.Size(100, 62)
                AxWebBrowser1.Visible = False
                PanelTestata.Controls.Add(AxWebBrowser1)

                If String.IsNullOrEmpty(Address) OrElse Address.Equals("about:blank") Then
                    Return
                End If
                If Not Address.StartsWith("http://") AndAlso Not Address.StartsWith("https://") Then
                    Address = "http://" & Address
                End If
                Try
                    AxWebBrowser1.ScriptErrorsSuppressed = True
                    AxWebBrowser1.Navigate(New Uri(Address))
                Catch ex As System.UriFormatException
                    Return
                End Try
            End If
            Locat += 100

        Next
    End Sub

    Sub Navigate()
        thNavigate = New System.Threading.Thread(AddressOf Work)
        thNavigate.Start()
    End Sub

    Sub Work()

        Dim del As _DelNavigate = New _DelNavigate(AddressOf _Navigate)
        ' Waits 3.5 seconds before the browsers are created on the UI thread; the invoke follows
        ' the same rules as WorkRiepilogoDocAperti.
        Threading.Thread.Sleep(3500)
        If Me.InvokeRequired Then
            Try
                Me.Invoke(del)

            Catch ex As Exception
            End Try
        End If
    End Sub

    Sub VerificaAggiornamenti()
        thAgg = New System.Threading.Thread(AddressOf WorkVerificaAggiornamenti)
        thAgg.Start()

    End Sub

    Sub WorkVerificaAggiornamenti()
        ' Runs _VerificaAggiornamenti on the UI thread after a 500 ms delay, swallowing any
        ' exception from the invoke.
        Dim del As _VerAggiorn = New _VerAggiorn(AddressOf _VerificaAggiornamenti)
        Threading.Thread.Sleep(500)
        If Me.InvokeRequired Then
            Try
                Me.Invoke(del)

            Catch ex As Exception
            End Try
        End If
    End Sub

End Class
