Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports Newtonsoft.Json
Imports Zen.Barcode

Partial Public Class OrdiniWeb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows progress for the third download on its own bar and label. The bar is scaled in
    ''' percent, so a file of unknown or very large size does not overflow its range. For example,
    ''' 512 of 2048 bytes fills a quarter of the bar while the label reads 25%. In the format
    ''' string, {3} is a line break, so the label shows three lines.
    ''' </summary>
    Private Sub W3_DownloadProgressChanged(
    ByVal sender As Object,
    ByVal e As DownloadProgressChangedEventArgs
) _
    Handles W3.DownloadProgressChanged

        prgAll3.Visible = True
        lblStatus3.Text = String.Format(
        "Bytes ricevuti: {0} {3}Dimensione file: {1} {3}Progresso: {2:N0}%",
        ModuloFunzioniVarie2.FormattaDimensione(e.BytesReceived),
        ModuloFunzioniVarie2.FormattaDimensione(e.TotalBytesToReceive),
        e.ProgressPercentage,
        Environment.NewLine)
        prgAll3.Maximum = 100
        prgAll3.Value = e.ProgressPercentage
    End Sub
    ''' <summary>
    ''' Same percent-scaled progress display as the other download handlers, bound to the fourth bar
    ''' and label.
    ''' </summary>
    Private Sub W4_DownloadProgressChanged(
    ByVal sender As Object,
    ByVal e As DownloadProgressChangedEventArgs
) _
    Handles W4.DownloadProgressChanged

        prgAll4.Visible = True
        lblStatus4.Text = String.Format(
        "Bytes ricevuti: {0} {3}Dimensione file: {1} {3}Progresso: {2:N0}%",
        ModuloFunzioniVarie2.FormattaDimensione(e.BytesReceived),
        ModuloFunzioniVarie2.FormattaDimensione(e.TotalBytesToReceive),
        e.ProgressPercentage,
        Environment.NewLine)
        prgAll4.Maximum = 100
        prgAll4.Value = e.ProgressPercentage
    End Sub
    ''' <summary>
    ''' Same percent-scaled progress display, bound to the fifth bar and label.
    ''' </summary>
    Private Sub W5_DownloadProgressChanged(
    ByVal sender As Object,
    ByVal e As DownloadProgressChangedEventArgs
) _
    Handles W5.DownloadProgressChanged

        prgAll5.Visible = True
        lblStatus5.Text = String.Format(
        "Bytes ricevuti: {0} {3}Dimensione file: {1} {3}Progresso: {2:N0}%",
        ModuloFunzioniVarie2.FormattaDimensione(e.BytesReceived),
        ModuloFunzioniVarie2.FormattaDimensione(e.TotalBytesToReceive),
        e.ProgressPercentage,
        Environment.NewLine)
        prgAll5.Maximum = 100
        prgAll5.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Progress for the download started by ImportaAllegatiWeb through W1. The bar is scaled in
    ''' percent, so it fills in proportion to the reported progress percentage.
    ''' </summary>
    Private Sub W_DownloadProgressChanged(
    ByVal sender As Object,
    ByVal e As DownloadProgressChangedEventArgs
) _
    Handles W1.DownloadProgressChanged

        prgAll1.Visible = True
        lblStatus1.Text = String.Format(
        "Bytes ricevuti: {0} {3}Dimensione file: {1} {3}Progresso: {2:N0}%",
        ModuloFunzioniVarie2.FormattaDimensione(e.BytesReceived),
        ModuloFunzioniVarie2.FormattaDimensione(e.TotalBytesToReceive),
        e.ProgressPercentage,
        Environment.NewLine)
        prgAll1.Maximum = 100
        prgAll1.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' When the download fails, the error text goes to the shared lblMsg and the method returns.
    ''' The status label therefore keeps its last progress text instead of showing "Completato!".
    ''' </summary>
    Private Sub W1_DownloadFileCompleted(
  ByVal sender As Object,
  ByVal e As System.ComponentModel.AsyncCompletedEventArgs
) _
  Handles W1.DownloadFileCompleted

        If Not e.Error Is Nothing Then
            lblMsg.Text = "Si è verificato un errore: " & e.Error.Message
            Return
        End If

        lblStatus1.Text = "Completato!"
    End Sub
    ''' <summary>
    ''' Same completion pattern as the other downloads: errors go to the shared lblMsg and stop
    ''' here, and only a successful transfer marks this status label complete.
    ''' </summary>
    Private Sub W2_DownloadFileCompleted(
    ByVal sender As Object,
    ByVal e As System.ComponentModel.AsyncCompletedEventArgs
  ) _
    Handles W2.DownloadFileCompleted

        If Not e.Error Is Nothing Then
            lblMsg.Text = "Si è verificato un errore: " & e.Error.Message
            Return
        End If

        lblStatus2.Text = "Completato!"
    End Sub
    ''' <summary>
    ''' Errors go to the shared lblMsg and leave lblStatus3 unchanged; success marks it complete.
    ''' </summary>
    Private Sub W3_DownloadFileCompleted(
    ByVal sender As Object,
    ByVal e As System.ComponentModel.AsyncCompletedEventArgs
  ) _
    Handles W3.DownloadFileCompleted

        If Not e.Error Is Nothing Then
            lblMsg.Text = "Si è verificato un errore: " & e.Error.Message
            Return
        End If

        lblStatus3.Text = "Completato!"
    End Sub
    ''' <summary>
    ''' Errors go to the shared lblMsg and leave lblStatus4 unchanged; success marks it complete.
    ''' </summary>
    Private Sub W4_DownloadFileCompleted(
    ByVal sender As Object,
    ByVal e As System.ComponentModel.AsyncCompletedEventArgs
  ) _
    Handles W4.DownloadFileCompleted

        If Not e.Error Is Nothing Then
            lblMsg.Text = "Si è verificato un errore: " & e.Error.Message
            Return
        End If

        lblStatus4.Text = "Completato!"
    End Sub
    ''' <summary>
    ''' Errors go to the shared lblMsg and leave lblStatus5 unchanged; success marks it complete.
    ''' </summary>
    Private Sub W5_DownloadFileCompleted(
    ByVal sender As Object,
    ByVal e As System.ComponentModel.AsyncCompletedEventArgs
  ) _
    Handles W5.DownloadFileCompleted

        If Not e.Error Is Nothing Then
            lblMsg.Text = "Si è verificato un errore: " & e.Error.Message
            Return
        End If

        lblStatus5.Text = "Completato!"
    End Sub

    ''' <summary>
    ''' Inserts one TabFileAllegati row that links an attachment to the TabDocumenti record
    ''' intIDDoc. The folder and the original file name are stored in separate columns. Any database
    ''' exception reaches the caller, W_DownloadFileCompleted.
    ''' </summary>
    Public Sub Sql_RegistraFileAllegato(intIDDoc As Integer, strPercorso As String, strNomeFileOrigine As String)

        ' Attachments recorded here are always flagged as not to be exported to FattPA.
        Dim EsportazioneFattPA As Boolean = False

        Dim strsql As String = "INSERT INTO TabFileAllegati ([Percorso], [NomeFile], [NomeTabella], [IDTabella], [EsportaInFattPA]) " &
        "VALUES (@Percorso, @NomeFile, @NomeTabella, @IDTabella, @EsportaInFattPA) "

        ' The Using block closes and disposes the connection even if ExecuteNonQuery throws.
        Using conn As New SqlConnection(DB_connessione.GetConnectionString())
            Dim scmd1 As New SqlCommand(strsql, conn)
            scmd1.Parameters.AddWithValue("@Percorso", strPercorso)
            scmd1.Parameters.AddWithValue("@NomeFile", strNomeFileOrigine)
            scmd1.Parameters.AddWithValue("@NomeTabella", "TabDocumenti")
            scmd1.Parameters.AddWithValue("@IDTabella", intIDDoc)
            scmd1.Parameters.AddWithValue("@EsportaInFattPA", EsportazioneFattPA)
            conn.Open()
            Dim rowsAffected As Integer = scmd1.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            conn.Close()
        End Using
    End Sub
    ''' <summary>
    ''' ProgressPercentage carries the zero-based index of the order just processed, not a
    ''' percentage, so one is added to get a count. For example, index 4 of 10 orders shows "5 / 10"
    ''' with the bar at 5. If the reported value exceeds the total, setting Value throws and the
    ''' message is shown.
    ''' </summary>
    Private Sub thread_import_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles thread_import.ProgressChanged
        Try
            lblAvanzamento.Visible = True
            ProgressBar1.Visible = True
            ProgressBar1.Maximum = _totOrdiniDaImportare
            lblCompletato.Visible = False

            ProgressBar1.Value = e.ProgressPercentage + 1
            lblAvanzamento.Text = "Stato trasferimento: " & e.ProgressPercentage + 1 & " / " & _totOrdiniDaImportare
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' On cancellation or an error only a message appears. The in-progress flag, the button caption
    ''' and the order list are updated only when the import finishes normally.
    ''' </summary>
    Private Sub thread_import_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread_import.RunWorkerCompleted

        If e.Cancelled() Then
            MessageBox.Show("Operazione Cancellata", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            lblCompletato.Text = "Importazione Completata!"
            PopolaOrdini()
            _ImportInCorso = False
            btnImport.Text = "Importa Ordini"
        End If
    End Sub


    Private Sub btnAggiorna_Click(sender As Object, e As EventArgs)
        PopolaOrdini()
    End Sub
    ''' <summary>
    ''' Both filter options reload the order list through PopolaOrdini.
    ''' </summary>
    Private Sub opzOrdiniNonEvasi_Click(sender As Object, e As EventArgs) Handles opzOrdiniNonEvasi.Click, opzTutti.Click
        PopolaOrdini()
    End Sub


    ''' <summary>
    ''' Downloads one attachment into a per-document folder and records it in the database. nomefile
    ''' is the file name, strCodUtente and strNUmDOc form the remote path, and intIDDoc is the
    ''' document the attachment is linked to. Any failure, including a rejected name or a database
    ''' error, is shown in a message box.
    ''' </summary>
    Public Sub ImportaAllegatiWeb(nomefile As String, strCodUtente As String, strNUmDOc As String, intIDDoc As Integer)
        Try
            Dim percorsoAllegati As String = _pathAllegati
            percorsoAllegati = percorsoAllegati & "\" & strNUmDOc
            ' Rejects a document number that would place the folder outside the attachment root.
            ' For example, a number containing ".." could resolve to a parent of _pathAllegati.
            If Not PercorsoInterno(_pathAllegati & "\", percorsoAllegati) Then
                Throw New ArgumentException("Numero documento non valido: " & strNUmDOc)
            End If
            If Not System.IO.Directory.Exists(percorsoAllegati) Then System.IO.Directory.CreateDirectory(percorsoAllegati)

            Dim _urlfilewebdocu As String = _UrlWebApp & "public/AllegatiWeb/" & strCodUtente & "/" & strNUmDOc

            W1.Credentials = New System.Net.NetworkCredential()
            ' Scarica il documento dall'URL specificato
            Dim PathDest As String = Path.Combine(percorsoAllegati, nomefile)
            ' Two checks on the destination. It must stay inside the document folder, and it must
            ' not resolve to the folder itself, as an empty name or "." would. The trailing
            ' separators are trimmed so the comparison ignores them.
            If Not PercorsoInterno(percorsoAllegati, PathDest) OrElse
               String.Equals(Path.GetFullPath(PathDest).TrimEnd(Path.DirectorySeparatorChar),
                             Path.GetFullPath(percorsoAllegati).TrimEnd(Path.DirectorySeparatorChar),
                             StringComparison.OrdinalIgnoreCase) Then
                Throw New ArgumentException("Nome file allegato non valido: " & nomefile)
            End If
            ' Starts the download asynchronously. Progress and completion arrive through the W1
            ' event handlers above.
            ' The database row is written by W_DownloadFileCompleted only after a successful
            ' transfer.
            W1.DownloadFileAsync(New Uri(_urlfilewebdocu & "/" & nomefile), PathDest, Tuple.Create(intIDDoc, percorsoAllegati, nomefile))

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Returns True when percorso resolves to cartellaBase itself or to something below it. Both
    ''' paths are normalised with GetFullPath, and the base gets a trailing separator so
    ''' "C:\Allegati" does not match "C:\AllegatiX". For example, with base "C:\Allegati",
    ''' "C:\Allegati\12" is inside, while "C:\Allegati\..\Altro" resolves to "C:\Altro" and is
    ''' outside. Comparison ignores case.
    ''' </summary>
    Private Shared Function PercorsoInterno(cartellaBase As String, percorso As String) As Boolean
        Dim baseCompleta As String = Path.GetFullPath(cartellaBase)
        If Not baseCompleta.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            baseCompleta &= Path.DirectorySeparatorChar
        End If
        Dim completo As String = Path.GetFullPath(percorso)
        ' Handles the folder itself: "C:\Allegati" plus a separator equals the base and counts as
        ' inside, which StartsWith alone would reject.
        If Not completo.EndsWith(Path.DirectorySeparatorChar.ToString()) AndAlso
           String.Equals(completo & Path.DirectorySeparatorChar, baseCompleta, StringComparison.OrdinalIgnoreCase) Then
            Return True
        End If
        Return completo.StartsWith(baseCompleta, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Opens the web app address with the system's default handler, but only after the connectivity
    ''' check passes.
    ''' </summary>
    Private Sub lnkWebAppUtenti_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkWebAppUtenti.LinkClicked
        If Not StatoConnessione.ConnessioneInternet Then
            MessageBox.Show("Connessione a Internet assente." & vbNewLine,
                            "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        System.Diagnostics.Process.Start(_UrlWebApp)

    End Sub

    ''' <summary>
    ''' Switches the delivery-time column between editable and read-only. Checked makes it editable,
    ''' enters edit mode as soon as a cell gets focus, and colours it. Unchecked makes it read-only
    ''' again and restores the colours. An indeterminate state changes nothing.
    ''' </summary>
    Private Sub chkAbilitaModInRIga_CheckedChanged(sender As Object, e As EventArgs) Handles chkAbilitaModInRIga.CheckedChanged

        If chkAbilitaModInRIga.CheckState = CheckState.Checked Then
            chkAbilitaModInRIga.BackColor = Color.GreenYellow

            dgArticolo.Columns("colTempConsegnaOrdWeb").ReadOnly = False
            dgArticolo.EditMode = DataGridViewEditMode.EditOnEnter
            dgArticolo.Columns("colTempConsegnaOrdWeb").DefaultCellStyle.ForeColor = Color.Red
            dgArticolo.Columns("colTempConsegnaOrdWeb").DefaultCellStyle.BackColor = Color.Aquamarine
        Else
            If chkAbilitaModInRIga.CheckState = CheckState.Unchecked Then
                chkAbilitaModInRIga.BackColor = Color.Transparent

                dgArticolo.Columns("colTempConsegnaOrdWeb").ReadOnly = True
                dgArticolo.Columns("colTempConsegnaOrdWeb").DefaultCellStyle.ForeColor = Color.Black
                dgArticolo.Columns("colTempConsegnaOrdWeb").DefaultCellStyle.BackColor = Color.WhiteSmoke
            End If

        End If
    End Sub

    ''' <summary>
    ''' Saves the delivery time of the edited row's article to ARTICOLI every time a cell edit ends,
    ''' whichever column was edited. A null or unconvertible cell value is saved as an empty string.
    ''' </summary>
    Private Sub dgArticolo_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgArticolo.CellEndEdit
        If dgArticolo.RowCount = 0 Then Exit Sub

        Dim _TempConsegnaOrdWeb As String = ""
        Dim IDArticolo As Integer = Convert.ToInt32(dgArticolo.Rows(e.RowIndex).Cells("IDArticolo").Value)

        If Not IsDBNull(dgArticolo.Rows(e.RowIndex).Cells("colTempConsegnaOrdWeb").Value) Then
            Try
                _TempConsegnaOrdWeb = Convert.ToString(dgArticolo.Rows(e.RowIndex).Cells("colTempConsegnaOrdWeb").Value)
            Catch ex As System.Exception
                _TempConsegnaOrdWeb = ""
            End Try


        Else
            _TempConsegnaOrdWeb = ""
        End If

        ' Single quotes are doubled so the value fits inside the SQL literal, so "l'una" becomes
        ' "l''una".
        Dim str As String = _
              "UPDATE ARTICOLI SET " & _
                                   "[TempConsegnaOrdWeb] = '" & Replace(_TempConsegnaOrdWeb, "'", "''") & "'" & _
              "WHERE IDArticolo = '" & Convert.ToString(IDArticolo) & "'"

        cl._sql_comando(str, "")


    End Sub

    ''' <summary>
    ''' Collects the IDArticolo of every selected row and passes them to frmAggCateg, which is shown
    ''' modally. The cursor and the wait form are restored only after that dialog closes. If no rows
    ''' are selected, the dialog receives an empty collection.
    ''' </summary>
    Private Sub btnAggiornaCategProdotti_Click(sender As Object, e As EventArgs) Handles btnAggiornaCategProdotti.Click
        If dgArticolo.Rows.Count = 0 Then Exit Sub


        Try
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()

            Dim _coll As New Collection
            _coll.Clear()

            For Each riga As DataGridViewRow In dgArticolo.SelectedRows
                Dim IDArt As Integer = riga.Cells("IDArticolo").Value
                _coll.Add(IDArt)
            Next

            Dim frm = New frmAggCateg
            frm.Owner = Me
            frm.CollElemSelezionati = _coll
            frm.ShowDialog()

            Me.Cursor = Cursors.Default
            Attendere.Close()
        Catch ex As Exception
            ' Attendere is closed only if it is actually open, because the exception may have
            ' occurred before Show.
            If VerificaFormAperto("Attendere") Then
                Me.Cursor = Cursors.Default
                Attendere.Close()
            End If
            MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the checkbox, the selected grid rows and the selected price list into fields before
    ''' starting the worker, because DoWork runs on a background thread and reads only those fields.
    ''' </summary>
    Private Sub btnAvviaSincr_Click(sender As Object, e As EventArgs) Handles btnAvviaSincr.Click

        _syncSelezionati = chkSincrSelezionati.Checked

        ' CancelAsync only signals cancellation. IsBusy stays True until the running work ends, so
        ' a click during an export does not start a second one below.
        If thread_export.IsBusy = True AndAlso thread_export.WorkerSupportsCancellation = True Then
            thread_export.CancelAsync()
        End If

        ' Relies on the combo's SelectedValue converting to an Integer price list ID.
        _listinoSelezionato = cmbListino.SelectedValue
        lblCompletatoExp.Visible = False
        lblAvanzamntoExp.Visible = False
        prgBarExport.Visible = False
        lblCompletatoExp.Text = ""
        lblAvanzamntoExp.Text = ""

        If (Not thread_export.IsBusy()) Then
            If _syncSelezionati Then _righeSelezionate = CopiaRigheSelezionate()
            thread_export.RunWorkerAsync()
        End If


    End Sub

    Private _righeSelezionate As New List(Of Dictionary(Of String, Object))

    Private Function CopiaRigheSelezionate() As List(Of Dictionary(Of String, Object))
        Dim righe As New List(Of Dictionary(Of String, Object))
        For Each riga As DataGridViewRow In dgArticolo.SelectedRows
            Dim valori As New Dictionary(Of String, Object)
            For Each nome As String In {"IDArticolo", "IDcategorie", "col_CodiceArticolo", "col_Descrizione", "UM", "col_Sc1Art", "QtàDisponibile", "colTempConsegnaOrdWeb", "col_AliqIva"}
                valori(nome) = riga.Cells(nome).Value
            Next
            righe.Add(valori)
        Next
        Return righe
    End Function

    ''' <summary>
    ''' Sends articles and their prices to the cloud endpoint. The articles come either from the
    ''' selected grid rows or from every ARTICOLI row flagged for web orders. For each article,
    ''' Prezzo and PrezzoIvato are read from TabListiniPrezzi for the chosen price list. The cloud
    ''' is then asked whether the article code exists: a count of zero means insert with the local
    ''' IDArticolo, otherwise the existing record is updated by code. Progress is reported as a
    ''' zero-based index.
    ''' </summary>
    Private Sub thread_export_DoWork(sender As Object, e As DoWorkEventArgs) Handles thread_export.DoWork
        Try
            _TotArticoloDaSincronizzare = 0

            ' The selected-rows path reads the values copied from the selected grid rows; the
            ' other path reloads the articles from the database.
            If _syncSelezionati Then
                _TotArticoloDaSincronizzare = _righeSelezionate.Count
                Dim contatore As Integer = 0

                For Each riga As Dictionary(Of String, Object) In _righeSelezionate
                    If thread_export.CancellationPending Then
                        e.Cancel = True
                        Exit Sub
                    End If
                    Dim IDArt As Integer = CInt(riga("IDArticolo"))
                    Dim IDCateg As Integer = CInt(riga("IDcategorie"))
                    Dim CodiceArt As String = CStr(riga("col_CodiceArticolo"))
                    Dim DescrArt As String = CStr(riga("col_Descrizione"))
                    Dim UnitaMisura As String = CStr(riga("UM"))
                    Dim Prezzo As Decimal = 0
                    Dim PrezzoIvato As Decimal = 0
                    Dim Sconto1 As Decimal = CDec(riga("col_Sc1Art"))
                    Dim strNote As String = ""

                    Dim QtaDisponibile As Decimal
                    ' A null available quantity is sent as 0.
                    If IsDBNull(riga("QtàDisponibile")) Then
                        QtaDisponibile = 0
                    Else
                        QtaDisponibile = CDec(riga("QtàDisponibile"))
                    End If

                    Dim TempConsegna As String
                    ' A null delivery time is sent as an empty string.
                    If IsDBNull(riga("colTempConsegnaOrdWeb")) Then
                        TempConsegna = ""
                    Else
                        TempConsegna = CStr(riga("colTempConsegnaOrdWeb"))
                    End If

                    Dim AliqIva As Decimal = CDec(riga("col_AliqIva"))
                    Dim strAltro As String = ""

                    Dim sqlPrezzo As String = "SELECT Prezzo FROM TabListiniPrezzi WHERE IDListino = '" & _listinoSelezionato & "' AND IDArticolo = '" & IDArt & "'"
                    Prezzo = cl._sqlScalar_dec(sqlPrezzo)
                    Dim sqlPrezzoIvato As String = "SELECT PrezzoIvato FROM TabListiniPrezzi WHERE IDListino = '" & _listinoSelezionato & "' AND IDArticolo = '" & IDArt & "'"
                    PrezzoIvato = cl._sqlScalar_dec(sqlPrezzoIvato)

                    ' Articles for which Len2 reports a zero-length code are skipped for the cloud
                    ' write, but they are still counted in the progress.
                    If VerificaLunghezzaNulla.Len2(CodiceArt) <> 0 Then
                        ' The code is matched with its quotes doubled. UpdateArticoli receives no
                        ' IDArticolo, so an existing cloud record is identified by code alone.
                        If cloud._scalar_int("SELECT COUNT (*) FROM ARTICOLI WHERE CodiceArticolo = '" & Replace(CodiceArt, "'", "''") & "'") = 0 Then
                            cloud.InsertArticoli(IDCateg, IDArt, CodiceArt, DescrArt, UnitaMisura, Prezzo, PrezzoIvato, Sconto1, strNote, QtaDisponibile, AliqIva, strAltro, _listinoSelezionato, TempConsegna)
                        Else
                            cloud.UpdateArticoli(IDCateg, CodiceArt, DescrArt, UnitaMisura, Prezzo, PrezzoIvato, Sconto1, strNote, QtaDisponibile, AliqIva, strAltro, _listinoSelezionato, TempConsegna)
                        End If
                    End If

                    ' The index is reported before it is incremented, so the first article reports
                    ' 0 and the display shows "1 / n".
                    thread_export.ReportProgress(contatore)
                    contatore += 1
                Next
            Else
                Dim dsArticoli As New DataSet
                ' Full sync covers only articles whose ArticoloWebOrdini column equals 'True'. The
                ' total is taken from this result before the loop starts.
                dsArticoli = cl._DataSet("SELECT * FROM ARTICOLI WHERE ArticoloWebOrdini = 'True'", "ARTICOLI")
                _TotArticoloDaSincronizzare = dsArticoli.Tables(0).Rows.Count

                For i As Integer = 0 To dsArticoli.Tables(0).Rows.Count - 1
                    If thread_export.CancellationPending Then
                        e.Cancel = True
                        Exit Sub
                    End If
                    Dim IDArt As Integer = CInt(dsArticoli.Tables(0).Rows(i)("IDArticolo"))
                    Dim IDCateg As Integer = CInt(dsArticoli.Tables(0).Rows(i)("IDcategorie"))
                    Dim CodiceArt As String = dsArticoli.Tables(0).Rows(i)("CodiceArticolo").ToString()
                    Dim DescrArt As String = dsArticoli.Tables(0).Rows(i)("Descrizione").ToString()
                    Dim UnitaMisura As String = dsArticoli.Tables(0).Rows(i)("UM").ToString()
                    Dim Prezzo As Decimal = 0
                    Dim PrezzoIvato As Decimal = 0
                    Dim Sconto1 As Decimal = CDec(dsArticoli.Tables(0).Rows(i)("Sc1Art"))
                    Dim strNote As String = ""

                    Dim QtaDisponibile As Decimal
                    If IsDBNull(dsArticoli.Tables(0).Rows(i)("QtàDisponibile")) Then
                        QtaDisponibile = 0
                    Else
                        QtaDisponibile = CDec(dsArticoli.Tables(0).Rows(i)("QtàDisponibile"))
                    End If

                    Dim TempConsegna As String
                    ' The database column TempConsegnaOrdWeb feeds the same delivery-time field as
                    ' the grid path; null becomes an empty string.
                    If IsDBNull(dsArticoli.Tables(0).Rows(i)("TempConsegnaOrdWeb")) Then
                        TempConsegna = ""
                    Else
                        TempConsegna = CStr(dsArticoli.Tables(0).Rows(i)("TempConsegnaOrdWeb"))
                    End If

                    Dim AliqIva As Decimal = CDec(dsArticoli.Tables(0).Rows(i)("AliquotaIva"))
                    Dim strAltro As String = ""

                    Dim sqlPrezzo As String = "SELECT Prezzo FROM TabListiniPrezzi WHERE IDListino = '" & _listinoSelezionato & "' AND IDArticolo = '" & IDArt & "'"
                    Prezzo = cl._sqlScalar_dec(sqlPrezzo)
                    Dim sqlPrezzoIvato As String = "SELECT PrezzoIvato FROM TabListiniPrezzi WHERE IDListino = '" & _listinoSelezionato & "' AND IDArticolo = '" & IDArt & "'"
                    PrezzoIvato = cl._sqlScalar_dec(sqlPrezzoIvato)

                    ' Same rule as the selected-rows path: an empty code means no cloud write, and
                    ' otherwise the choice between insert and update depends on whether the code
                    ' already exists in the cloud.
                    If VerificaLunghezzaNulla.Len2(CodiceArt) <> 0 Then
                        If cloud._scalar_int("SELECT COUNT (*) FROM ARTICOLI WHERE CodiceArticolo = '" & Replace(CodiceArt, "'", "''") & "'") = 0 Then
                            cloud.InsertArticoli(IDCateg, IDArt, CodiceArt, DescrArt, UnitaMisura, Prezzo, PrezzoIvato, Sconto1, strNote, QtaDisponibile, AliqIva, strAltro, _listinoSelezionato, TempConsegna)
                        Else
                            cloud.UpdateArticoli(IDCateg, CodiceArt, DescrArt, UnitaMisura, Prezzo, PrezzoIvato, Sconto1, strNote, QtaDisponibile, AliqIva, strAltro, _listinoSelezionato, TempConsegna)
                        End If
                    End If

                    ' The loop index doubles as the zero-based progress value.
                    thread_export.ReportProgress(i)
                Next
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Converts the zero-based index from DoWork into a count, so index 0 shows "1 / total". The
    ''' bar maximum is reset to the total on every report.
    ''' </summary>
    Private Sub thread_export_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles thread_export.ProgressChanged
        Try
            lblAvanzamntoExp.Visible = True
            prgBarExport.Visible = True
            prgBarExport.Maximum = _TotArticoloDaSincronizzare
            lblCompletatoExp.Visible = False

            prgBarExport.Value = e.ProgressPercentage + 1
            lblAvanzamntoExp.Text = "Stato trasferimento: " & e.ProgressPercentage + 1 & " / " & _TotArticoloDaSincronizzare
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' After a normal finish, the progress bar and counter stay visible next to the completion
    ''' message.
    ''' </summary>
    Private Sub thread_export_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles thread_export.RunWorkerCompleted

        If e.Cancelled Then
            MessageBox.Show("Operazione Cancellata", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            lblCompletatoExp.Visible = True
            lblAvanzamntoExp.Visible = True
            prgBarExport.Visible = True
            lblCompletatoExp.Text = "Esportazione prodotti Completata!"
        End If
    End Sub

End Class
