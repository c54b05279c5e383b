' Backs up the company archives ticked in the grid to .bak files and restores one chosen archive
' from a .bak file. It also records which workstation acts as the backup server. Shared settings
' live in the AZIENDA row whose NomeArchivio is 'BelbeRel': SerHdPCServer is compared with this
' PC's identifier, and PathFIleBackupPredef holds the default backup folder. The load handler
' reads both, and only on the matching workstation does it show the server controls and the
' restore tab. When the connection string points to a local .\ instance, each database is attached
' from the program's Database folder, processed, then detached; otherwise the configured server is
' used directly.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.AccessControl
Imports System.Security.Principal

Public Class frmBackupERipristino
    ''' <summary>
    ''' Count of archives whose backup completed. It is reset at the start of each run and
    ''' incremented only by Backup_mode after its whole batch succeeds.
    ''' </summary>
    Dim numBackupArchiviEseguiti As Integer
    ''' <summary>
    ''' Identifier of this workstation. It is stored in AZIENDA.SerHdPCServer to mark the server and
    ''' compared with that column on load.
    ''' </summary>
    Dim strCodHD As String = GetHddID()
    ''' <summary>
    ''' True only when this PC matches the stored server identifier or has just been made the
    ''' server. It gates GestSecurity on the backup folder and the choice of the default path.
    ''' </summary>
    Dim bitPCServerEnabled As Boolean
    ''' <summary>
    ''' Set by QueryRESTORE to 1 on success and 0 on failure. Timer1_Tick reads it to decide whether
    ''' to announce the restore.
    ''' </summary>
    Dim intDatabaseRestore As Integer
    Private Sub chkPostazioneServer_Click(sender As Object, e As EventArgs) Handles chkPostazioneServer.Click
        ' The Click event fires after the check state has toggled, so Checked already shows what
        ' the user asked for.
        If chkPostazioneServer.Checked = True Then
            If MessageBox.Show("Impostare questa postazione come Server di Backup? ", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Doubled single quotes keep a quote in the identifier or path from ending the SQL
                ' literal early. The same escaping is used for every value written into AZIENDA.
                cl._sql_comando_BelbeRel("UPDATE AZIENDA SET SerHdPCServer = '" & Replace(Trim(strCodHD), "'", "''") & "' where NomeArchivio ='BelbeRel'")
                Dim strDirectory = My.Application.Info.DirectoryPath & "\[Backup]"
                cl._sql_comando_BelbeRel("UPDATE AZIENDA SET PathFIleBackupPredef = '" & Replace(strDirectory, "'", "''") & "' where NomeArchivio ='BelbeRel'")
                txtPercorsoPredefinito.Text = strDirectory

                ' The restore tab is offered only on the server workstation, so it is added back
                ' once this PC becomes the server.
                TabControlBackup_Ripristino.TabPages.Add(TabRestore)
                lblTipoPostazione.Text = "Postazione Server"
            End If
        Else
            If MessageBox.Show("Cancellare questa postazione come Server di Backup? " & ControlChars.NewLine & ControlChars.NewLine & "Occorrerà reimpostare un altra postazione come server", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The extra condition clears the server identifier only if it still belongs to
                ' this PC, so another workstation's registration is left alone.
                cl._sql_comando_BelbeRel("UPDATE AZIENDA SET SerHdPCServer = '' where NomeArchivio ='BelbeRel' AND SerHdPCServer = '" & Replace(Trim(strCodHD), "'", "''") & "'")
                cl._sql_comando_BelbeRel("UPDATE AZIENDA SET PathFIleBackupPredef = '' where NomeArchivio ='BelbeRel'")
                ' The form closes because the server role and the restore tab no longer match this
                ' PC's state; reopening it runs the load logic again.
                Me.Close()
            Else
                ' The user declined the change, so the checkbox is ticked again to keep it
                ' matching the stored server role.
                chkPostazioneServer.Checked = True
                lblTipoPostazione.Text = "Postazione Server"
            End If

        End If


    End Sub
    Private Sub chkEseguiBackupAvvio_Click(sender As Object, e As EventArgs) Handles chkEseguiBackupAvvio.Click
        If chkEseguiBackupAvvio.Checked = True Then
            ' The flag is saved as the text "True" or "False". The load handler compares it with
            ' the string "True".
            _Agg_StatoBackupAutomatico("EseguiBackupAvvio", "", "True")
        Else
            _Agg_StatoBackupAutomatico("EseguiBackupAvvio", "", "False")
        End If
    End Sub
    Private Sub frmBackupERipristino_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' A missing path falls back to the [Backup] subfolder of the program folder. That fallback
        ' is used only if this PC is made the server below.
        Dim strDirectory As String = cl.sqlScalar_str_BelbeRel("SELECT PathFIleBackupPredef FROM AZIENDA WHERE NomeArchivio = 'BelbeRel'").ToString
        If Len2(strDirectory) = 0 Then
            strDirectory = My.Application.Info.DirectoryPath & "\[Backup]"
        End If
        Dim bitEseguiBackupAvvio As String = _BackupAutomatico("EseguiBackupAvvio", "")
        If bitEseguiBackupAvvio = "True" Then
            chkEseguiBackupAvvio.Checked = True
        Else
            chkEseguiBackupAvvio.Checked = False
        End If
        Dim strHDServerPCQuery As String = cl.sqlScalar_str_BelbeRel("SELECT SerHdPCServer FROM AZIENDA WHERE NomeArchivio = 'BelbeRel'").ToString
        ' No workstation is registered as server yet. Restore is hidden until the user accepts
        ' this PC as server; refusing closes the form.
        If Len2(strHDServerPCQuery) = 0 Then
            TabControlBackup_Ripristino.TabPages.Remove(TabRestore)
            If MessageBox.Show("Prima di proseguire è necessario specificare la postazione principale in cui sono installati gli archivi (database del gestionale). " & ControlChars.NewLine & ControlChars.NewLine & "Si desidera impostare questa postazione come Server?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                chkPostazioneServer.Checked = True
                bitPCServerEnabled = True
                btnSelPathApp.Visible = True

                cl._sql_comando_BelbeRel("UPDATE AZIENDA SET SerHdPCServer = '" & Replace(Trim(strCodHD), "'", "''") & "' where NomeArchivio ='BelbeRel'")
                ' The folder is created before its path is saved, so later backups to the default
                ' path find it in place.
                If IO.Directory.Exists(strDirectory) Then
                Else
                    My.Computer.FileSystem.CreateDirectory(strDirectory)
                End If
                cl._sql_comando_BelbeRel("UPDATE AZIENDA SET PathFIleBackupPredef = '" & Replace(strDirectory, "'", "''") & "' where NomeArchivio ='BelbeRel'")
                MessageBox.Show("Operazione eseguita correttamente!" & ControlChars.NewLine & ControlChars.NewLine & "In futuro se si desiderà di cambiare sarà necessario disattivare lo stato da questa postazione.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TabControlBackup_Ripristino.TabPages.Add(TabRestore)
                txtPercorsoPredefinito.Text = strDirectory
                btnSelPathApp.Visible = False
            Else
                strDirectory = Nothing
                Me.Close()

            End If
        Else
            ' Server already registered. A missing default path is repaired here and persisted, so
            ' every workstation then reads the same folder.
            Dim strPathFileBackupPredef As String = cl.sqlScalar_str_BelbeRel("SELECT PathFIleBackupPredef FROM AZIENDA WHERE NomeArchivio = 'BelbeRel'")
            If Len2(strPathFileBackupPredef) = 0 Then
                strPathFileBackupPredef = My.Application.Info.DirectoryPath & "\[Backup]"
                cl._sql_comando_BelbeRel("UPDATE AZIENDA SET PathFIleBackupPredef = '" & Replace(strPathFileBackupPredef, "'", "''") & "' where NomeArchivio ='BelbeRel'")
            End If
            txtPercorsoPredefinito.Text = strPathFileBackupPredef
            ' Exact string match between this PC's identifier and the stored one decides the
            ' server role; any difference leaves this workstation as a client.
            If strCodHD = strHDServerPCQuery Then
                chkPostazioneServer.Enabled = True
                chkPostazioneServer.Checked = True
                bitPCServerEnabled = True
                btnSelPathApp.Visible = True
                btnSelPathPredef.Visible = True
                opzPathManuale.Visible = True
                Dim strPercorsoAttualePredef = Trim(txtPercorsoPredefinito.Text)
                Dim strPercorsoBackupPredef = Trim(My.Application.Info.DirectoryPath & "\[Backup]")
                ' The button that restores the program's [Backup] folder is hidden when that
                ' folder is already the default. It is shown when a custom folder was chosen.
                If strPercorsoAttualePredef = strPercorsoBackupPredef Then
                    btnSelPathApp.Visible = False
                Else
                    btnSelPathApp.Visible = True
                End If
            Else
                ' On a client the server checkbox and the path controls are hidden, and the
                ' restore tab is removed, so this workstation can only run backups.
                chkPostazioneServer.Visible = False
                chkPostazioneServer.Checked = False
                bitPCServerEnabled = False
                btnSelPathApp.Visible = False
                btnSelPathPredef.Visible = False
                opzPathManuale.Visible = False
                TabControlBackup_Ripristino.TabPages.Remove(TabRestore)
            End If
        End If
        If bitPCServerEnabled = True Then
            lblTipoPostazione.Text = "Postazione Server"
        Else
            lblTipoPostazione.Text = "Postazione Client"
        End If
        ' Preselects the first database so cmbdatabase.Text is not empty when a restore is
        ' started.
        If cmbdatabase.Items.Count > 0 Then
            cmbdatabase.SelectedIndex = 0
        End If


    End Sub
    ''' <summary>
    ''' Ends every session attached to the named database. A cursor over master..SysProcesses
    ''' collects each distinct SPID with that DBID, and a KILL statement is run dynamically for each
    ''' one.
    ''' </summary>
    Public Sub ChiudiConnessioneAperta(strNomeArchivio As String, strCOnnessione As String)
        Dim connection1 As SqlConnection = New SqlConnection(strCOnnessione)
        connection1.Open()
        Dim strQuery As String = "DECLARE" & vbTab & "@Spid INT " & " DECLARE" & vbTab & "@ExecSQL VARCHAR(255) " & " DECLARE" & vbTab & "KillCursor CURSOR LOCAL STATIC READ_ONLY FORWARD_ONLY " & " FOR SELECT" & vbTab & "DISTINCT SPID FROM" & vbTab & "MASTER..SysProcesses WHERE DBID = DB_ID('" & Replace(strNomeArchivio, "'", "''") & "') OPEN" & vbTab & "KillCursor FETCH NEXT FROM KillCursor INTO" & vbTab & "@Spid WHILE @@FETCH_STATUS = 0 BEGIN SET @ExecSQL = 'KILL ' + CAST(@Spid AS VARCHAR(50)) EXEC (@ExecSQL) FETCH NEXT FROM KillCursor INTO @Spid   END CLOSE KillCursor DEALLOCATE KillCursor "
        Dim command As SqlCommand = New SqlCommand(strQuery, connection1)
        command.ExecuteReader()
        connection1.Close()
    End Sub
    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Wired to btnSelPathApp. It resets the default folder to the program's [Backup] folder, but
    ''' only while the saved-path option is selected.
    ''' </summary>
    Private Sub btnSelPathPred_Click(sender As Object, e As EventArgs) Handles btnSelPathApp.Click
        If opzPathSalvato.Checked = True Then
            If MessageBox.Show("Utilizzare la cartella predefinita [Backup] dove è installato il programma?" & vbNewLine & vbNewLine & My.Application.Info.DirectoryPath & "\[Backup]" & vbNewLine & "", "", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Dim strDirectory = My.Application.Info.DirectoryPath & "\[Backup]"
                txtPercorsoPredefinito.Text = strDirectory
                cl._sql_comando_BelbeRel("UPDATE AZIENDA SET PathFIleBackupPredef = '" & Replace(strDirectory, "'", "''") & "' where NomeArchivio ='BelbeRel'")
                btnSelPathApp.Visible = False
            End If
        End If

    End Sub
    Private Sub btnEseguiBackup_Click(sender As Object, e As EventArgs) Handles btnEseguiBackup.Click
        ' Backup_mode switches each database to single-user mode, which is why other clients are
        ' warned first. Answering No aborts before anything is touched.
        If MessageBox.Show("Durante la procedura di backup qualsiasi operazione di scrittura e lettura sul database sarà impedita a eventuali client collegati." & ControlChars.NewLine & ControlChars.NewLine &
               ControlChars.NewLine & "Eseguire la procedura di backup?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
        Try
            Dim strCartellaDestinazione As String
            ' With the saved-path option the stored default folder is used as is. Otherwise a
            ' BackupArchivi subfolder is made inside the folder the user picks.
            If opzPathSalvato.Checked = True Then
                strCartellaDestinazione = cl.sqlScalar_str_BelbeRel("SELECT PathFIleBackupPredef FROM AZIENDA WHERE NomeArchivio = 'BelbeRel'")
                If Len2(strCartellaDestinazione) = 0 Then
                    MessageBox.Show("Il percorso predefinito non è stato impostato." & ControlChars.NewLine & ControlChars.NewLine & "Selezionare un percorso valido dal PC impostato come server.", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Else
                Dim folder As New FolderBrowserDialog()
                folder.Description = "Selezionare una Cartella dove Copiare i file "
                If folder.ShowDialog() = DialogResult.OK Then
                    Dim strDirectory As String
                    strDirectory = folder.SelectedPath
                    ' A path starting with two backslashes is a UNC share and always gets
                    ' "\BackupArchivi" appended. A local path is checked for a trailing backslash
                    ' instead.
                    Dim primi2 As String = strDirectory.Substring(0, 2)
                    If primi2 = "\\" Then
                        strCartellaDestinazione = strDirectory & "\BackupArchivi"
                    Else
                        Dim Lt = Len(strDirectory)
                        Dim esistebackslash As String = strDirectory.Substring(Lt - 1, 1)
                        ' A drive root such as D:\ already ends in a backslash, giving
                        ' D:\BackupArchivi, while D:\Dati gives D:\Dati\BackupArchivi.
                        If esistebackslash = "\" Then
                            strCartellaDestinazione = strDirectory & "BackupArchivi"
                        Else
                            strCartellaDestinazione = strDirectory & "\BackupArchivi"
                        End If
                    End If
                Else
                    Exit Sub
                End If
                If Not IO.Directory.Exists(strCartellaDestinazione) Then
                    System.IO.Directory.CreateDirectory(strCartellaDestinazione)
                End If
            End If

            If bitPCServerEnabled = True Then
                ' Only the server workstation widens the folder permissions before writing. The
                ' .bak file is written by the SQL Server service, not by this process.
                GestSecurity(strCartellaDestinazione)
            End If
            numBackupArchiviEseguiti = 0
            Dim intCntArchiviDaFare As Integer
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()
            ' intCntArchiviDaFare counts the ticked rows and numBackupArchiviEseguiti counts the
            ' successes. Comparing the two below tells "nothing selected" apart from "all failed".
            For Each row As DataGridViewRow In dgAziende.Rows
                ' Late-bound comparison, so a checkbox cell that is empty or False skips the row.
                If row.Cells("seleziona").Value = True Then

                    Dim strNomeArchivio As String = row.Cells("NomeArchivio").Value
                    ' Each archive's connection string is built from the BelbeRel one by replacing
                    ' the name "BelbeRel" with the archive name.
                    Dim strConnectString As String = _connectStringBelbeRel().Replace("BelbeRel", strNomeArchivio)
                    Attendere.Text = "Backup archivio " & strNomeArchivio
                    ' For a local .\ instance the database files are not kept attached. Pools are
                    ' cleared, the database is attached through master, backed up, then detached
                    ' so its files are released again.
                    If GetConnectionString.Contains("Data Source=.\") Then
                        strConnectString = "Server =.\SQLEXPRESS;Integrated Security=True; Database=Master;integrated security=SSPI; "
                        chiudiProcessoSqlServer(_connectStringBelbeRel())
                        Call AttachDb(strNomeArchivio, strConnectString)
                        Call Backup_mode(strNomeArchivio, strConnectString, strCartellaDestinazione)
                        Call DetachDb(strNomeArchivio, strConnectString)
                    Else
                        Call Backup_mode(strNomeArchivio, strConnectString, strCartellaDestinazione)
                    End If

                    intCntArchiviDaFare = intCntArchiviDaFare + 1
                End If
            Next

            If intCntArchiviDaFare = 0 Then
                Me.Cursor = Cursors.Default
                Attendere.Close()
                MessageBox.Show("Nessun archivio selezionato!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Backup_mode reports its own errors and does not rethrow, so a zero count here means
            ' every selected archive failed.
            If numBackupArchiviEseguiti = 0 Then
                Me.Cursor = Cursors.Default
                Attendere.Close()
                MessageBox.Show("Backup annullato!", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Backup archivi completato.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                If chkPostazioneServer.Checked = True Then
                    ' Opens the destination folder in Explorer, only on the server workstation.
                    Process.Start(strCartellaDestinazione)
                End If

            End If
            Me.Cursor = Cursors.Default
            Attendere.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Cursor = Cursors.Default
            Attendere.Close()
        End Try

    End Sub
    Sub chiudiProcessoSqlServer(ByVal strConn As String)
        Dim connection1 As SqlConnection = New SqlConnection(strConn)
        connection1.Close()
        ' Empties every ADO.NET connection pool in the process, so idle pooled connections to the
        ' archives no longer hold them open before attach, backup or detach.
        SqlConnection.ClearAllPools()
    End Sub
    Public Sub Backup_mode(strNomeArchivio As String, strConnStringDb As String, strPathBackup As String)
        Try
            Using Connection As SqlConnection = New SqlConnection(strConnStringDb)
            Connection.Open()
            ' The file name is the archive name followed by a ddMMyyyy_HHmmss timestamp. A run on
            ' another second gives a new file, and INIT overwrites only a file with the same name.
            Dim strFileBackup As String = strPathBackup & "\" & strNomeArchivio & Date.Now.ToString("ddMMyyyy_HHmmss") & ".bak"
            ' One batch does the whole job. It forces single-user mode, rolling back other
            ' sessions; takes a full backup with CHECKSUM; finds that backup set's position in
            ' msdb; raises an error if none is found; verifies the file; and returns to multi-user
            ' mode.
            Dim strSQLBackup = "ALTER DATABASE [" & Replace(strNomeArchivio, "]", "]]") & "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE; " &
 " BACKUP DATABASE [" & Replace(strNomeArchivio, "]", "]]") & "] TO DISK ='" & Replace(strFileBackup, "'", "''") & "' " &
" WITH " &
" DESCRIPTION = N'Backup Manuale'," &
" NOFORMAT," &
" INIT," &
" NAME = N'ArchiviASN - Backup Completo', " &
" SKIP," &
" NOREWIND," &
" NOUNLOAD, " &
" STATS = 10," &
" CHECKSUM ; " &
" declare @backupSetId as int " &
" select @backupSetId = position from msdb..backupset where database_name=@NomeArchivio and backup_set_id=(select max(backup_set_id) from msdb..backupset where database_name=@NomeArchivio ) " &
" if @backupSetId is null begin raiserror(N'Verify failed. Backup information for database not found.', 16, 1) end " &
" RESTORE VERIFYONLY FROM  DISK ='" & Replace(strFileBackup, "'", "''") & "' WITH  FILE = @backupSetId,  NOUNLOAD,  NOREWIND " &
" ALTER DATABASE [" & Replace(strNomeArchivio, "]", "]]") & "] SET MULTI_USER; "
            Dim command As SqlCommand = New SqlCommand(strSQLBackup, Connection)
            ' Only the msdb lookup uses a parameter; the database and file names are built into
            ' the text with bracket and quote escaping.
            command.Parameters.AddWithValue("@NomeArchivio", strNomeArchivio)
            Try
                command.ExecuteNonQuery()
            Catch
                Dim commandMulti As SqlCommand = New SqlCommand("ALTER DATABASE [" & Replace(strNomeArchivio, "]", "]]") & "] SET MULTI_USER; ", Connection)
                commandMulti.ExecuteNonQuery()
                Throw
            End Try
            ' Reached only when the whole batch succeeded, so the counter reflects verified
            ' backups.
            numBackupArchiviEseguiti += 1
            Connection.Close()
            End Using
            Me.Cursor = Cursors.Default
            ' Leaves the wait cursor on, because the calling loop may still have archives to
            ' process.
            Me.Cursor = Cursors.WaitCursor

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Takes the named database offline through a master connection.
    ''' </summary>
    Sub OfflineDB(ByVal strNomeArchivio As String, ByVal strConn As String)
        Dim Connection As SqlConnection = New SqlConnection(strConn)
        Connection.Open()
        Dim strsql2 As String = "USE [master]" & "ALTER DATABASE [" & Replace(strNomeArchivio, "]", "]]") & "] SET  OFFLINE "
        Dim command As SqlCommand = New SqlCommand(strsql2, Connection)
        command.ExecuteReader()
        Connection.Close()
    End Sub
    ''' <summary>
    ''' Returns how many entries in master's sysdatabases carry this name, so 1 means the database
    ''' is already attached and 0 means it is not.
    ''' </summary>
    Function verificaDatabaseCollegato(ByVal strNomeArchivio As String, ByVal strConn As String) As Integer
        Dim Connection As SqlConnection = New SqlConnection(strConn)
        Connection.Open()
        Dim cnt As Integer
        Dim dbcon2 As SqlCommand = Connection.CreateCommand()
        dbcon2.CommandText = "USE master select COUNT(*) from sysdatabases where name = '" & Replace(strNomeArchivio, "'", "''") & "'"
        If dbcon2.ExecuteScalar() Is DBNull.Value Then
            cnt = 0
        Else
            cnt = Convert.ToInt32(dbcon2.ExecuteScalar())
        End If
        Connection.Close()
        Return cnt
    End Function
    Sub AttachDb(ByVal strNomeArchivio As String, ByVal strConn As String)
        ' Attaching an already attached database would fail, so the method exits early when it is
        ' present.
        If verificaDatabaseCollegato(strNomeArchivio, strConn) = 1 Then Exit Sub
        Using Connection As SqlConnection = New SqlConnection(strConn)
        Connection.Open()
        Dim strPath1 As String = My.Application.Info.DirectoryPath & "\Database\"
        ' Widens the permissions on the program's Database folder so the SQL Server service can
        ' open the files there.
        GestSecurity(strPath1)
        ' Expects the data and log files next to each other, e.g. archive X uses
        ' ...\Database\X.mdf and ...\Database\X_log.ldf.
        Dim strsql2 As String = "USE [master]" & "CREATE DATABASE [" & Replace(strNomeArchivio, "]", "]]") & "] ON " &
            "(FILENAME = N'" & Replace(strPath1 & strNomeArchivio, "'", "''") & ".mdf'), " &
            "(FILENAME = N'" & Replace(strPath1 & strNomeArchivio, "'", "''") & "_log.ldf') " &
            " FOR ATTACH"
        Dim command As SqlCommand = New SqlCommand(strsql2, Connection)
        command.ExecuteReader()
        Connection.Close()
        End Using
    End Sub
    Public Sub DetachDb(strNomeArchivio As String, strConn As String)
        Using Connection As SqlConnection = New SqlConnection(strConn)
        Connection.Open()
        ' Detaching through master releases the .mdf and .ldf files after the local backup or
        ' restore.
        Dim strsql2 As String = "USE [master]" & "EXEC master.dbo.sp_detach_db @dbname = N'" & Replace(strNomeArchivio, "'", "''") & "' "
        Dim command As SqlCommand = New SqlCommand(strsql2, Connection)
        command.ExecuteReader()
        Connection.Close()
        End Using
    End Sub
    Sub GestSecurity(ByVal DirectoryName As String)
        Dim DirectoryInfo As DirectoryInfo = New DirectoryInfo(DirectoryName)
        Dim DirectorySecurity As DirectorySecurity = DirectoryInfo.GetAccessControl
        ' Grants the Everyone SID full control. ContainerInherit and ObjectInherit with
        ' NoPropagateInherit pass the rule to the folder's direct files and subfolders only, not
        ' further down.
        DirectorySecurity.AddAccessRule(New FileSystemAccessRule(New SecurityIdentifier(Security.Principal.WellKnownSidType.WorldSid, Nothing), FileSystemRights.FullControl, InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.NoPropagateInherit, AccessControlType.Allow))
        DirectoryInfo.SetAccessControl(DirectorySecurity)
    End Sub
    ''' <summary>
    ''' Returns the name of the database the connection opens in, or an empty string when the server
    ''' returns NULL or nothing.
    ''' </summary>
    Function dbCorrente(connectionString1 As String) As String
        Dim connection1 As SqlConnection = New SqlConnection(connectionString1)
        connection1.Open()
        Dim dbName As String
        Dim dbcon2 As SqlCommand = connection1.CreateCommand()
        dbcon2.CommandText = "SELECT DB_NAME() AS DataBaseName"
        If dbcon2.ExecuteScalar() Is DBNull.Value Then
            dbName = ""
        Else
            If dbcon2.ExecuteScalar() Is Nothing Then
                dbName = ""
            Else
                dbName = dbcon2.ExecuteScalar().ToString
            End If
        End If
        connection1.Close()
        Return dbName
    End Function
    ''' <summary>
    ''' Maps the dedicated backup login to a user inside the archive. Any error, such as the user
    ''' already existing, is discarded so the restore sequence continues.
    ''' </summary>
    Public Sub CreateUserAccount(strNOmeArchivio As String, strConnStringDb As String)
        Try
            Dim Connection As SqlConnection = New SqlConnection(strConnStringDb)
            Connection.Open()
            Dim strSQLBackup As String = "USE " & "[" & Replace(strNOmeArchivio, "]", "]]") & "]" & "CREATE USER [GarsaviaBackupSQL] FOR LOGIN [GarsaviaBackupSQL]"
            Dim command As SqlCommand = New SqlCommand(strSQLBackup, Connection)
            command.ExecuteReader()
            Connection.Close()
        Catch ex As Exception
        End Try
    End Sub
    Public Sub CreateUserLogin(strNOmeArchivio As String, strConnStringDb As String)
        Try
            Dim Connection As SqlConnection = New SqlConnection(strConnStringDb)
            Connection.Open()
            ' Creates the backup login with a random password of "Aa!" plus the 32 hex digits of a
            ' new GUID, marked MUST_CHANGE. It then adds the bulkadmin and dbcreator roles and
            ' grants the server permissions. Exceptions are discarded.
            Dim strSQLBackup As String = "USE [master] CREATE LOGIN [GarsaviaBackupSQL] WITH PASSWORD=N'Aa!" & Guid.NewGuid().ToString("N") & "' MUST_CHANGE, DEFAULT_DATABASE=[master], CHECK_EXPIRATION=ON, CHECK_POLICY=ON "
            strSQLBackup = strSQLBackup & " EXEC master..sp_addsrvrolemember @loginame = N'GarsaviaBackupSQL', @rolename = N'bulkadmin'"
            strSQLBackup = strSQLBackup & " EXEC master..sp_addsrvrolemember @loginame = N'GarsaviaBackupSQL', @rolename = N'dbcreator'"
            strSQLBackup = strSQLBackup & " GRANT AUTHENTICATE SERVER TO [GarsaviaBackupSQL] "
            strSQLBackup = strSQLBackup & " GRANT CONNECT SQL TO [GarsaviaBackupSQL]"
            strSQLBackup = strSQLBackup & " GRANT CREATE ANY DATABASE TO [GarsaviaBackupSQL] "
            Dim command As SqlCommand = New SqlCommand(strSQLBackup, Connection)
            command.ExecuteReader()
            Connection.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnEseguiRestore_Click(sender As Object, e As EventArgs) Handles btnEseguiRestore.Click
        Dim strFileToOpen As String
        Dim OpenFileDialog1 As New OpenFileDialog()
        OpenFileDialog1.FileName = "Seleziona il file..."
        OpenFileDialog1.Filter = "Bakup files (*.Bak)|*.Bak"
        OpenFileDialog1.Title = "Ripristina database"
        ' Show the Dialog.  
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strFileToOpen = OpenFileDialog1.FileName
        Else
            MessageBox.Show("File non selezionato!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If


        If Len2(strFileToOpen) = 0 Then Exit Sub
        ' Timer1 drives the progress bar. It ticks on the UI thread, so the bar moves only after
        ' this handler, and the synchronous restore inside it, has returned.
        Timer1.Enabled = True
        ProgressBar1.Visible = True

        ' The target database is whichever name the combo box shows; the restore overwrites it.
        Dim strNomeDB As String = cmbdatabase.Text
        Dim connectionString As String
        ' Same local-instance handling as the backup. The database is attached, the backup login
        ' and user are prepared, the restore runs under that login, and the database is detached
        ' again.
        If GetConnectionString.Contains("Data Source=.\") Then
            connectionString = "Server =.\SQLEXPRESS;Integrated Security=True; Database=Master;integrated security=SSPI; "
            chiudiProcessoSqlServer(_connectStringBelbeRel())
            Call AttachDb(strNomeDB, connectionString)
            Call CreateUserLogin(strNomeDB, connectionString)
            Call CreateUserAccount(strNomeDB, connectionString)
            Call QueryRESTORE(strNomeDB, strFileToOpen, connectionString & " User Id=GarsaviaBackupSQL;Password=<SQL_PASSWORD>;")
            Call DetachDb(strNomeDB, connectionString)
        Else
            ' For a remote server only the Data Source is taken from the archive's connection
            ' string. The restore connects to master with integrated security, because a database
            ' cannot be restored while connected to it.
            Dim constr As String = _connectStringBelbeRel().Replace("BelbeRel", strNomeDB)
            Dim builder As New SqlClient.SqlConnectionStringBuilder(constr)
            Dim strNomeserver As String = builder("Data Source").ToString
            connectionString = "Data Source=" & Trim(strNomeserver) & ";Database=Master;integrated security=SSPI;"
            Call QueryRESTORE(strNomeDB, strFileToOpen, connectionString)
        End If
        Timer1.Enabled = True
        ProgressBar1.Visible = True
    End Sub
    ''' <summary>
    ''' The restore runs as one batch from master. It forces single-user mode, restores the first
    ''' backup set of the file with REPLACE, overwriting the existing database, and returns to
    ''' multi-user mode.
    ''' </summary>
    Sub QueryRESTORE(strNomeArchivio As String, strOrigine As String, connectionString1 As String)
        Try
            Dim connection1 As SqlConnection = New SqlConnection(connectionString1)
            connection1.Open()
            GestSecurity(strOrigine)

            Dim strQueryRestore As String
            strQueryRestore = "USE [master] " & " ALTER DATABASE [" & Replace(strNomeArchivio, "]", "]]") & "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE" & _
                " RESTORE DATABASE [" & Replace(strNomeArchivio, "]", "]]") & "] FROM  DISK = N'" & Replace(strOrigine, "'", "''") & "' " & "WITH " & _
     " FILE = 1, " & _
    " NOUNLOAD, " & _
    " REPLACE, " & _
    " STATS = 5 ALTER DATABASE [" & Replace(strNomeArchivio, "]", "]]") & "] SET MULTI_USER "
            Dim command As SqlCommand = New SqlCommand(strQueryRestore, connection1)
            command.ExecuteNonQuery()
            connection1.Close()
            ' The flag is set only after the batch ran without error; on failure it becomes 0 and
            ' Timer1_Tick stays silent.
            intDatabaseRestore = 1
        Catch ex As Exception
            intDatabaseRestore = 0
            MessageBox.Show(ex.Message)

        End Try
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Adds 5 per tick and stops at 100, i.e. 20 ticks from zero, then hides the bar and
        ' announces success if the last restore succeeded.
        If ProgressBar1.Value = 100 Then
            Timer1.Enabled = False
            ProgressBar1.Visible = False
            If intDatabaseRestore = 1 Then
                MessageBox.Show("Database " & cmbdatabase.Text & " ripristinato", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Else
            ProgressBar1.Value = ProgressBar1.Value + 5

        End If

    End Sub
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        ' Opens the online help page for backup and restore.
        ManualeWeb(Me, "BackupeRipristinodati")
    End Sub
    Private Sub btnSelPathPredef_Click(sender As Object, e As EventArgs) Handles btnSelPathPredef.Click
        ' Only the server workstation may change the default folder, so it matches the machine
        ' that writes the backups.
        If bitPCServerEnabled = False Then
            MessageBox.Show("Il percorso predfinito può essere impostato soltanto sul Pc scelto come Server Sql di backup", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim folder As New FolderBrowserDialog()
        Dim strPathPredefinito As String
        If folder.ShowDialog() = DialogResult.OK Then
            strPathPredefinito = folder.SelectedPath & "\[Backup]"

            ' Picking a drive root such as D:\ would give D:\\[Backup]; collapsing ":\\" turns it
            ' into D:\[Backup].
            strPathPredefinito = strPathPredefinito.Replace(":\\", ":\")

            txtPercorsoPredefinito.Text = strPathPredefinito
            If IO.Directory.Exists(strPathPredefinito) Then
            Else
                My.Computer.FileSystem.CreateDirectory(strPathPredefinito)
            End If
            cl._sql_comando_BelbeRel("UPDATE AZIENDA SET PathFIleBackupPredef = '" & Replace(strPathPredefinito, "'", "''") & "' where NomeArchivio ='BelbeRel'")

            ' A custom folder is now the default, so the button that reverts to the program's
            ' [Backup] folder is shown.
            btnSelPathApp.Visible = True
        End If
    End Sub
End Class
