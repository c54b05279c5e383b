Imports ClosedXML.Excel
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data
Imports GalsaNor.FormAttendere
Imports GalsaNor.ClassConnectionString
Imports GalsaNor.VariabiliGlobali

Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs DatabaseUpdater.exe from the application folder and returns True only if the process
    ''' exits with code 0; a missing executable, a non-zero exit code or any exception shows a
    ''' message and returns False.
    ''' </summary>
    Private Function EseguiUpdaterDatabase(ByVal tipoDatabase As String) As Boolean
        Try
            Dim updaterExe As String = IO.Path.Combine(Application.StartupPath, "DatabaseUpdater.exe")
            If Not IO.File.Exists(updaterExe) Then
                MessageBox.Show("DatabaseUpdater.exe non trovato:" & vbCrLf & updaterExe)
                Return False
            End If

            Dim fullVersion As String = Application.ProductVersion
            Dim psi As New ProcessStartInfo
            psi.FileName = updaterExe
            ' Each value goes through QuoteArg, so a version, database type or connection string
            ' containing spaces or quotes reaches the updater as a single argument.
            psi.Arguments =
                "--database=" & QuoteArg(tipoDatabase) &
                " --versione=" & QuoteArg(fullVersion) &
                " --connectionString=" & QuoteArg(DB_connessione.GetConnectionString)
            ' UseShellExecute must be False for the standard output and error redirection below to
            ' be allowed; CreateNoWindow keeps the console hidden.
            psi.UseShellExecute = False
            psi.CreateNoWindow = True
            psi.WorkingDirectory = Application.StartupPath
            psi.RedirectStandardOutput = True
            psi.RedirectStandardError = True

            Using proc As Process = Process.Start(psi)
                ' Both streams are read to the end before WaitForExit, so the call blocks until
                ' the updater closes its output. Standard error is read alongside standard output,
                ' so a full error pipe cannot stop the updater.
                Dim errTask As System.Threading.Tasks.Task(Of String) = proc.StandardError.ReadToEndAsync()
                Dim output As String = proc.StandardOutput.ReadToEnd
                Dim errors As String = errTask.Result
                proc.WaitForExit()
                If proc.ExitCode <> 0 Then
                    ' Standard error is shown when it has non-blank text; otherwise the standard
                    ' output is shown, so the user still gets the updater's own message.
                    MessageBox.Show("Aggiornamento database non completato." & vbCrLf &
                                    "Codice errore: " & proc.ExitCode.ToString & vbCrLf & vbCrLf &
                                    If(errors.Trim <> "", errors, output))
                    Return False
                End If
            End Using
            Return True

        Catch ex As Exception
            MessageBox.Show("Errore durante l'esecuzione di DatabaseUpdater:" & vbCrLf & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Wraps a value in double quotes and escapes each embedded quote with a backslash; for example
    ''' ab"c becomes "ab\"c", and Nothing becomes "" (two quote characters).
    ''' </summary>
    Private Function QuoteArg(ByVal value As String) As String
        If value Is Nothing Then value = ""
        Return """" & value.Replace("""", "\""") & """"
    End Function

    ''' <summary>
    ''' Loads every journal entry linked to a document (IDDocumento not 0) and rebuilds its
    ''' Operazione text from the payment record and the document type, reporting progress after each
    ''' row.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        BackgroundWorker1.WorkerReportsProgress = True
        BackgroundWorker1.WorkerSupportsCancellation = True
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        Dim stringa As String = "SELECT * FROM TabPrimaNotaContabile WHERE IDDocumento <> 0"
        Dim cmDoc As SqlDataAdapter = New SqlDataAdapter(stringa, cn)
        Dim dsListino As DataSet = New DataSet
        ' The whole result set is loaded into memory and the connection is closed before the loop,
        ' so the per-row updates below do not run while a reader is open on this connection.
        cn.Open()
        cmDoc.Fill(dsListino, "TabPrimaNotaContabile")
        cn.Close()
        _contaRecTabPrimaNota = dsListino.Tables(0).Rows.Count
        Dim avanzamento As Integer = 0
        Dim vIDPrimaNotaContabileFor As Integer
        Dim vTipoDocFor As Integer
        Dim vIDDocumentoFor As Integer
        Dim strOperazione As String
        Dim dataFatt As String
        Dim numeroFatt As String
        Dim tipoDoc As String
        Dim descrDocumento As String
        Dim operazione As String

        For cont0 As Integer = 0 To dsListino.Tables(0).Rows.Count - 1
            vIDPrimaNotaContabileFor = CInt(dsListino.Tables(0).Rows(cont0)("IDPrimaNotaContabile"))
            vTipoDocFor = CInt(dsListino.Tables(0).Rows(cont0)("TipoDocumento"))
            vIDDocumentoFor = CInt(dsListino.Tables(0).Rows(cont0)("IDDocumento"))
            ' Date and number come from TabPagamenti for the same IDDocumento and are concatenated
            ' into the query as text.
            dataFatt = cl.sqlScalar_str("SELECT DataFattura FROM TabPagamenti WHERE IDDocumento ='" & vIDDocumentoFor & "'").ToString
            numeroFatt = cl.sqlScalar_str("SELECT NumeroDocumento FROM TabPagamenti WHERE IDDocumento ='" & vIDDocumentoFor & "'").ToString

            ' Type 2 maps the CodDocumento code to a fixed invoice label. Types 7 and 8 become
            ' "Incasso - " and types 3, 10, 12 and 13 become "Pagamento - ", with the label taken
            ' from DSFiltraDescrDocumento. A row that gets no label keeps its Operazione.
            operazione = ""
            descrDocumento = ""
            If vTipoDocFor = 2 Then
                tipoDoc = cl.sqlScalar_str("SELECT CodDocumento FROM TabDocumenti WHERE IDDocumento ='" & vIDDocumentoFor & "'").ToString
                operazione = "Incasso - "
                If tipoDoc = "FIMM" Then
                    descrDocumento = "Fattura Immediata"
                ElseIf tipoDoc = "FACC" Then
                    descrDocumento = "Fattura Accompagnatoria"
                ElseIf tipoDoc = "FPRO" Then
                    descrDocumento = "Fattura Proforma"
                ElseIf tipoDoc = "FNDA" Then
                    descrDocumento = "Fattura Nota di Addebito"
                End If
            ElseIf vTipoDocFor = 8 Then
                operazione = "Incasso - "
                descrDocumento = DSFiltraDescrDocumento(vTipoDocFor)
            ElseIf vTipoDocFor = 7 Then
                operazione = "Incasso - "
                descrDocumento = DSFiltraDescrDocumento(vTipoDocFor)
            ElseIf vTipoDocFor = 12 Then
                operazione = "Pagamento - "
                descrDocumento = DSFiltraDescrDocumento(vTipoDocFor)
            ElseIf vTipoDocFor = 10 Then
                operazione = "Pagamento - "
                descrDocumento = DSFiltraDescrDocumento(vTipoDocFor)
            ElseIf vTipoDocFor = 3 Then
                operazione = "Pagamento - "
                descrDocumento = DSFiltraDescrDocumento(vTipoDocFor)
            ElseIf vTipoDocFor = 13 Then
                operazione = "Pagamento - "
                descrDocumento = DSFiltraDescrDocumento(vTipoDocFor)
            End If
            ' For example, a type 2 row with code FACC and number 15 gives "Incasso - Fattura
            ' Accompagnatoria N° 15 del " followed by the date text.
            strOperazione = operazione & descrDocumento & " N° " & numeroFatt & " del " & dataFatt
            If descrDocumento <> "" Then
                cl._sql_comando("UPDATE TabPrimaNotaContabile SET Operazione = '" & Apici(strOperazione) & "' WHERE IDPrimaNotaContabile = '" & vIDPrimaNotaContabileFor & "'", "")
            End If
            avanzamento += 1
            ' The value passed is the count of rows processed, not a percentage; with 200 rows,
            ' the 50th report shows the bar at 50 of 200.
            BackgroundWorker1.ReportProgress(avanzamento)
        Next
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' Maximum is reassigned on every report from the field set in DoWork before the loop.
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = _contaRecTabPrimaNota
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' On cancel only the warning is shown, and on error only the error message. Otherwise the
        ' cursor is restored, the Attendere wait form is closed and this form closes.
        If e.Cancelled = True Then
            MessageBox.Show("Operazione Cancellata", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Aggiornamento Tabelle completato!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Cursor = Cursors.Default
            Attendere.Close()
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Returns the attachments folder for articles according to _tipologiaPathArticoli: "Locale"
    ''' and "NoCopia" use the AllegatiArticoli subfolder of strCartellaArchivio under the
    ''' application directory, "Personalizzato" uses the trimmed configured path, and any other
    ''' value returns an empty string.
    ''' </summary>
    Public Function TextPathImage() As String
        Dim strPathImageApp As String = ""
        Select Case _tipologiaPathArticoli()
            Case "Locale", "NoCopia"
                strPathImageApp = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli"
            Case "Personalizzato"
                strPathImageApp = Trim(_pathAllegatiArticoli())
        End Select
        Return strPathImageApp
    End Function

    ''' <summary>
    ''' Migrates account types returned by sql, which must include Descrizione, Tipologia and
    ''' IDTipoConto, into Tab_TipoConto, building each CodConto from a fixed group prefix and a
    ''' running counter.
    ''' </summary>
    Private Sub _InsertUpdateInTabCOnti(ByVal sql As String, ByVal intCodContoEC1 As Integer, ByVal intCodContoEC2 As Integer, ByVal intCodContoPA1 As Integer, ByVal intCodContoPA2 As Integer)
        Using cn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim cm As New SqlCommand(sql, cn)
            cm.Connection.Open()
            ' CloseConnection makes rd.Close also close the connection opened just above.
            Dim rd As SqlDataReader = cm.ExecuteReader(CommandBehavior.CloseConnection)
            Dim descrizione As String
            Dim tipologia As String
            Dim val2 As String
            Dim val1 As String
            Dim newCodConto1 As String
            Dim newCodConto2 As String
            Dim IDTipoConto As Integer
            Do While rd.Read()
                descrizione = Trim(rd!Descrizione.ToString)
                tipologia = Trim(rd!Tipologia.ToString)
                IDTipoConto = CInt(rd!IDTipoConto)

                ' Attività and Passività share the PA counter and are filed as Patrimoniale; Costo,
                ' Ricavo and any other type share the EC counter and are filed as Economico.
                If tipologia = "Attività" OrElse tipologia = "Passività" Then
                    val1 = "Patrimoniale"
                    If tipologia = "Attività" Then
                        val2 = "PA"
                    ElseIf tipologia = "Passività" Then
                        val2 = "PP"
                    End If
                    newCodConto1 = Convert.ToString(intCodContoPA1)
                    ' The counters are ByVal copies, so each increment lasts only for this call.
                    ' With intCodContoPA1 = 1 and intCodContoPA2 = 0, the first asset row gets
                    ' "11" and a following liability row gets "12".
                    intCodContoPA2 += 1
                    newCodConto2 = Convert.ToString(intCodContoPA2)

                Else
                    val1 = "Economico"
                    val2 = "EC"
                    newCodConto1 = Convert.ToString(intCodContoEC1)
                    intCodContoEC2 += 1
                    newCodConto2 = Convert.ToString(intCodContoEC2)
                End If
                Dim CodConto As String
                ' The code is plain string concatenation of the prefix and the counter, so with
                ' prefix 1 and counter 10 the result is "110".
                CodConto = newCodConto1 & newCodConto2
                Dim CodConto1 As String
                CodConto1 = ""
                Dim CodConto2 As String
                CodConto2 = ""
                Dim codiceD As String
                codiceD = ""
                Dim codiceContropartita As String
                codiceContropartita = ""
                ' Rows whose IDTipoConto is already stored in IDTipoContoOld are skipped. The
                ' counter has already advanced, so numbers stay tied to each row's position in the
                ' reader order.
                If cl._sqlScalar_int("SELECT COUNT(*) FROM Tab_TipoConto WHERE IDTipoContoOld = '" & IDTipoConto & "'", Nothing) = 0 Then
                    cl._sql_comando("INSERT INTO [Tab_TipoConto] ([CodConto],[CodConto1],[CodConto2],[Descrizione],[SezioneBilancio],[Tipologia],[A],[B],[C],[D],[Visibile], [CodContropartita], [IDTipoContoOld]) " & "VALUES(N'" & CodConto & "', N'" & newCodConto1 & "', " & " N'" & newCodConto2 & "', " & " N'" & Apici(descrizione) & "',N'" & val1 & "', N'" & Apici(tipologia) & "', N'" & val2 & "', N'" & CodConto1 & "', N'" & CodConto2 & "', N'" & codiceD & "', 1, N'" & codiceContropartita & "', " & IDTipoConto & ")", "")
                End If
            Loop
            rd.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Inserts one VAT code with the given description and code, a rate of 0, not marked as default
    ''' and with an empty AswCodIVA.
    ''' </summary>
    Private Sub SQL_InserisciInTabellaCodiciIva(ByVal strDescrizione As String, ByVal strCodIva As String)
        Try
            Dim intPredefinito As Boolean = False
            Dim curAliquota As Decimal = 0
            Dim insCmd As String
            insCmd = "INSERT INTO TabellaCodiciIva ([CodiceIva], [AliquotaIva], [Descrizione], [predefinita],[Natura],[AswCodIVA]) VALUES (@CodiceIva, @AliquotaIva, @Descrizione, @predefinita, @Natura, @AswCodIVA) "
            Using connection As New SqlConnection(DB_connessione.GetConnectionString)
                Dim command As New SqlCommand(insCmd, connection)
                command.Parameters.AddWithValue("@CodiceIva", strCodIva)
                command.Parameters.AddWithValue("@AliquotaIva", curAliquota)
                command.Parameters.AddWithValue("@Descrizione", strDescrizione)
                command.Parameters.AddWithValue("@predefinita", intPredefinito)
                command.Parameters.AddWithValue("@AswCodIVA", "")
                ' curAliquota is fixed at 0 above, so this branch always sets Natura to "Non
                ' Associato".
                If curAliquota = 0 Then
                    command.Parameters.AddWithValue("@Natura", "Non Associato")
                Else
                    command.Parameters.AddWithValue("@Natura", "")
                End If
                ' Open and insert failures are shown in a message box; the outer Try silently
                ' swallows any other exception.
                Try
                    connection.Open()
                    Dim recordsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", recordsAffected)
                    connection.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message())
                End Try
            End Using
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Adds one instalment row to TabRatePagamenti for the payment method intModPagam, with valScad
    ''' days to the due date and the end-of-month flag; a failure is shown in a message box and
    ''' nothing is inserted.
    ''' </summary>
    Private Sub InsertScadenzeRateInTab(ByVal valScad As Integer, ByVal intModPagam As Integer, ByVal bitPagFineMese As Boolean)
        Dim insCmd As String
        insCmd = "INSERT INTO TabRatePagamenti ([nGiorniScad], [IDModPagamento],[PagFineMese])" & "VALUES (@nGiorniScad, @IDModPagamento, @PagFineMese)"
        Using connection As New SqlConnection(DB_connessione.GetConnectionString)
            Dim command As New SqlCommand(insCmd, connection)
            command.Parameters.AddWithValue("@nGiorniScad", CInt(valScad))
            command.Parameters.AddWithValue("@IDModPagamento", intModPagam)
            command.Parameters.AddWithValue("@PagFineMese", bitPagFineMese)

            Try
                connection.Open()
                command.ExecuteNonQuery()
                connection.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message())
            End Try
        End Using
    End Sub


End Class
