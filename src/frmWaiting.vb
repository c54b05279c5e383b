' Runs a SQL Server backup of one named database on a BackgroundWorker while this form shows
' progress, then closes itself shortly after success. For a local instance, the database files are
' attached through master, backed up and verified, then detached again in a Finally block. For any
' other server, only the backup and verify step runs, using the configured connection string with
' the archive name substituted in. Errors are shown in a message box and passed back to the
' completion handler, which leaves the form open.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.AccessControl
Imports System.Security.Principal

Public Class frmWaiting
    ''' <summary>
    ''' Read by the worker thread, so the caller sets this and strPathBackup before the form loads,
    ''' because loading starts the backup.
    ''' </summary>
    Public strNomeArchivio As String
    Public strPathBackup As String

    Private intValueMaxBar As Integer

    Private Sub frmWaiting_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        intValueMaxBar = 1000
        ProgressBar1.Minimum = 0

        ' If the worker is still busy right after the cancel request, the IsBusy check below is
        ' false again and no new backup starts.
        If ThreadBackup.IsBusy = True AndAlso ThreadBackup.WorkerSupportsCancellation = True Then
            ThreadBackup.CancelAsync()
        End If
        If ThreadBackup.IsBusy = False Then
            ThreadBackup.RunWorkerAsync()
        End If
    End Sub

    Private Sub ThreadBackup_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ThreadBackup.DoWork
        ' The configured connection string has its database name replaced by the archive name, and
        ' this is used for remote servers.
        Dim strConn As String = Mod_CreaFileConfig._connectStringBelbeRel().Replace("BelbeRel", strNomeArchivio)

        ' Moves the bar halfway, since its scale runs from 0 to 1000.
        ThreadBackup.ReportProgress(500)
        If DB_connessione.GetConnectionString().Contains("Data Source=.\") = True Then
            ' On a local instance, commands go to master on SQLEXPRESS, because the target
            ' database may not be attached yet.
            strConn = "Server =.\SQLEXPRESS;" & "Integrated Security=True; " & "Database=" & "Master" & ";integrated security=SSPI; "
            ' Clears pooled connections so that no idle pooled session keeps the database files in
            ' use before attach and backup.
            chiudiProcessoSqlServer(Mod_CreaFileConfig._connectStringBelbeRel())
            AttachDb(strNomeArchivio, strConn)
            Try
                Backup_mode(strNomeArchivio, strConn, strPathBackup)
            Finally
                ' Detach runs even when the backup throws, so the files are not left attached to
                ' the instance.
                DetachDb(strNomeArchivio, strConn)
            End Try
        Else
            Backup_mode(strNomeArchivio, strConn, strPathBackup)
        End If

    End Sub

    Private Sub ThreadBackup_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles ThreadBackup.ProgressChanged
        Try
            ProgressBar1.Visible = True
            ProgressBar1.Maximum = 1000
            ProgressBar1.Value = e.ProgressPercentage

        Catch ex As Exception

        End Try


    End Sub

    Private Sub ThreadBackup_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles ThreadBackup.RunWorkerCompleted
        ' On failure, the close box is turned back on so the user can dismiss the form, and the
        ' timer never starts.
        If e.Error IsNot Nothing Then
            lblMsg.Text = "Errore. Backup non riuscito!"
            lblMsg.ForeColor = Color.DarkRed
            ControlBox = True
            Exit Sub
        End If
        ProgressBar1.Value = 1000
        lblMsg.Text = "Backup completato"
        lblMsg.ForeColor = Color.Green
        lblMsg.TextAlign = ContentAlignment.MiddleCenter

        ' On success, the timer's first tick closes the form.
        Timer1.Start()

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Close()
    End Sub

    Public Sub chiudiProcessoSqlServer(strConn As String)
        Dim Connection As SqlConnection = New SqlConnection(strConn)
        Connection.Close()
        SqlClient.SqlConnection.ClearAllPools()
    End Sub

    ''' <summary>
    ''' Returns the number of rows in sysdatabases with this name, so 1 means the database is
    ''' already attached.
    ''' </summary>
    Public Function verificaDatabaseCollegato(ByVal strNomeArchivio As String, ByVal strConn As String) As Integer

        Using conn As New SqlConnection(strConn)

        conn.Open()

        Dim command As SqlCommand

        Dim intconta As Integer
        command = conn.CreateCommand
        command.CommandText = "USE master select COUNT(*) from sysdatabases where name = @name"
        command.Parameters.AddWithValue("@name", strNomeArchivio)
        If command.ExecuteScalar() Is System.DBNull.Value Then
            intconta = 0
        Else
            intconta = CInt(command.ExecuteScalar())
        End If


        conn.Close()
        Return intconta
        End Using

    End Function

    Public Sub AttachDb(ByVal strNomeArchivio As String, ByVal strConn As String)

        ' Attaching an already attached database would fail, so this step is skipped in that case.
        If verificaDatabaseCollegato(strNomeArchivio, strConn) = 1 Then Exit Sub

        Using conn As New SqlConnection(strConn)
        conn.Open()

        Dim sql As String

        Dim strPathAttivo As String
        strPathAttivo = My.Application.Info.DirectoryPath & "\Database\"

        GestSecurity(strPathAttivo)

        ' Closing brackets are doubled because the name goes inside [..]. Single quotes in the
        ' path are doubled because the path goes inside N'..' literals.
        Dim strNomeDb As String = strNomeArchivio.Replace("]", "]]")
        Dim strFileDb As String = (strPathAttivo & strNomeArchivio).Replace("'", "''")

        ' The data and log files are expected as <name>.mdf and <name>_log.ldf inside the Database
        ' folder under the application directory.
        sql = "USE [master]" & "CREATE DATABASE [" & strNomeDb & "] ON (FILENAME = N'" & strFileDb & ".mdf'), (FILENAME = N'" & strFileDb & "_log.ldf')  FOR ATTACH"
        Dim cmd As SqlCommand = New SqlCommand(sql, conn)
        cmd.ExecuteReader()
        conn.Close()
        End Using

    End Sub

    Public Sub DetachDb(ByVal strNomeArchivio As String, ByVal strConn As String)

        Using conn As New SqlConnection(strConn)
        conn.Open()

        Dim sql As String


        ' The database name goes in as a parameter here, because sp_detach_db takes it as a value
        ' rather than as an identifier.
        sql = "USE [master]EXEC master.dbo.sp_detach_db @dbname = @nomeDb "
        Dim cmd As SqlCommand = New SqlCommand(sql, conn)
        cmd.Parameters.AddWithValue("@nomeDb", strNomeArchivio)
        cmd.ExecuteReader()
        conn.Close()
        End Using

    End Sub

    Public Sub Backup_mode(ByVal strNomeArchivio As String, ByVal strConnStringDb As String, ByVal strPathBackup As String)

        Try

            Dim strSql As String

            Using sqlConn As New SqlConnection(strConnStringDb)

            sqlConn.Open()
            Dim strNomeDb As String = strNomeArchivio.Replace("]", "]]")
            Dim strPathSql As String = strPathBackup.Replace("'", "''")
            ' The file name carries the closing quote of the TO DISK literal. The date part is
            ' day, month and four-digit year with no separators, so each day's run uses a
            ' different file name.
            Dim strNomeFile As String = strNomeArchivio.Replace("'", "''") & "_giornaliero_" & Date.Now.ToString("ddMMyyyy") & ".bak'"

            ' SINGLE_USER with ROLLBACK IMMEDIATE forces other sessions off before the backup.
            ' After the backup, the newest backupset position for this database in msdb selects
            ' the file to verify, and MULTI_USER is restored at the end.
            strSql = "ALTER DATABASE [" & strNomeDb &
                                                "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE;  BACKUP DATABASE [" & strNomeDb & "] TO DISK ='" & strPathSql & "\" & strNomeFile & " WITH  DESCRIPTION = N'Backup Manuale', NOFORMAT, INIT, " &
                                                "NAME = N'ArchiviBELLARIA - Backup Completo',  SKIP, NOREWIND, NOUNLOAD,  STATS = 10, CHECKSUM ;  " &
                                                "declare @backupSetId as int  select @backupSetId = position from msdb..backupset where database_name=@nomeDb and backup_set_id=(select max(backup_set_id) from msdb..backupset where database_name=@nomeDb )  " &
                                                "if @backupSetId is null begin raiserror(N'Verify failed. Backup information for database not found.', 16, 1) end  " &
                                                "RESTORE VERIFYONLY FROM  DISK ='" & strPathSql & "\" & strNomeFile & " WITH  FILE = @backupSetId,  NOUNLOAD,  NOREWIND  " &
                            "ALTER DATABASE [" & strNomeDb & "] SET MULTI_USER; "

            Dim sqlCmd As New SqlCommand(strSql, sqlConn)
            sqlCmd.Parameters.AddWithValue("@nomeDb", strNomeArchivio)
            Try
                sqlCmd.ExecuteNonQuery()
            Catch
                ' If any step fails, the database is put back to MULTI_USER before the error is
                ' rethrown. Without this, it would stay in single-user mode.
                Dim sqlCmdMulti As New SqlCommand("ALTER DATABASE [" & strNomeDb & "] SET MULTI_USER; ", sqlConn)
                sqlCmdMulti.ExecuteNonQuery()
                Throw
            End Try

            sqlConn.Close()
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' The rethrow lets RunWorkerCompleted see e.Error and show the failure text.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Changes the access rules on the Database folder before its files are attached.
    ''' </summary>
    Public Sub GestSecurity(ByVal DirectoryName As String)
        Dim Directory As New DirectoryInfo(DirectoryName)
        Dim DirectorySecurity As DirectorySecurity = Directory.GetAccessControl()

        DirectorySecurity.AddAccessRule(New FileSystemAccessRule(New SecurityIdentifier(WellKnownSidType.WorldSid, Nothing), FileSystemRights.FullControl,
        InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.NoPropagateInherit, AccessControlType.Allow))

        Directory.SetAccessControl(DirectorySecurity)
    End Sub

End Class
