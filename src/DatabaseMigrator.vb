Imports System.Data.SqlClient
Imports System.IO
Imports System.Configuration

''' <summary>
''' Shared-only helper with no instance state. RunMigrationIfNeeded is the entry point and hands off
''' to PerformMigration, which calls the path, catalog, detach/attach and rollback helpers below.
''' The LocalDB and attach helpers at the end are public and can be called on their own. Every step
''' writes to the log file inside the target folder.
''' </summary>
Public Class DatabaseMigrator

    ''' <summary>
    ''' Key looked up in ConfigurationManager.ConnectionStrings. If the entry is missing,
    ''' RunMigrationIfNeeded returns False and does nothing, while GetConnectionStringApplicazione
    ''' throws instead.
    ''' </summary>
    Private Const ConfigConnectionName As String = "GalsaNor.My.MySettings.BelbeRelConnectionString"
    ''' <summary>
    ''' Used for the catalog lookups, for the detach statements and for the migrated Initial
    ''' Catalog. AttachDatabase writes the same name directly into its CREATE DATABASE text, so the
    ''' two must be changed together.
    ''' </summary>
    Private Const TargetDatabaseName As String = "BelbeRel"

    Private Const NewConnectionString As String =
        "Data Source=.\SQLEXPRESS;" &
        "Initial Catalog=BelbeRel;" &
        "Integrated Security=True;" &
        "Pooling=True;" &
        "Connect Timeout=5;" &
        "Encrypt=False;" &
        "TrustServerCertificate=True"

    ''' <summary>
    ''' Shared ReadOnly initializers run in declaration order, so this field must stay above NewMdf,
    ''' NewLdf and LogFile, which are built from it. CommonApplicationData is a per-machine folder
    ''' shared by all users.
    ''' </summary>
    Private Shared ReadOnly _targetFolder As String =
        Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData),
            "EvralixDB"
        )

    ''' <summary>
    ''' Final data file location. PathsEqual compares it against the physical_name that SQL Server
    ''' reports, to tell whether the migration has already happened.
    ''' </summary>
    Private Shared ReadOnly NewMdf As String =
        Path.Combine(_targetFolder, "BelbeRel.mdf")

    ''' <summary>
    ''' Follows the same name + "_log.ldf" pattern that DeriveLegacyLdfPath applies to the old file.
    ''' </summary>
    Private Shared ReadOnly NewLdf As String =
        Path.Combine(_targetFolder, "BelbeRel_log.ldf")

    ''' <summary>
    ''' Lives in the target folder, so the first Log call creates that folder even before
    ''' PerformMigration does.
    ''' </summary>
    Private Shared ReadOnly LogFile As String =
        Path.Combine(_targetFolder, "Migration.log")

    ''' <summary>
    ''' Migra in modo controllato il database da AttachDbFilename + User Instance=True
    ''' verso una configurazione SQL Server normale con Initial Catalog=BelbeRel.
    '''
    ''' Casi gestiti:
    ''' - nessuna migrazione necessaria;
    ''' - database già agganciato al nuovo percorso ProgramData;
    ''' - vecchio MDF non ancora spostato;
    ''' - stringa legacy con percorsi relativi/|DataDirectory|;
    ''' - istanza SQL Server locale non LocalDB.
    '''
    ''' Casi NON gestiti automaticamente:
    ''' - database BelbeRel già agganciato a un file diverso dal vecchio MDF;
    ''' - file BelbeRel già presenti nella cartella destinazione ma non riconducibili con certezza al vecchio MDF;
    ''' - server SQL Server remoto;
    ''' - connection string priva di informazioni sufficienti per individuare il file MDF.
    ''' </summary>
    Public Shared Function RunMigrationIfNeeded() As Boolean
        ' Returns False when there is no config entry or the string is not deprecated. It returns
        ' True only after PerformMigration finishes without throwing. Any failure is logged with
        ' its full stack and rethrown as one InvalidOperationException, with the original
        ' exception as InnerException.
        Try
            Dim settings = ConfigurationManager.ConnectionStrings(ConfigConnectionName)
            If settings Is Nothing Then Return False

            Dim currentConnection = settings.ConnectionString
            If Not IsDeprecatedConnection(currentConnection) Then Return False

            ' The dialog offers only OK, so the user is informed but cannot decline. The migration
            ' starts as soon as the dialog is dismissed.
            MessageBox.Show(
                "È stata rilevata una vecchia versione del database." & vbCrLf &
                "Il programma avvierà la migrazione automatica del database." & vbCrLf &
                $"Il database verrà copiato nella posizione {_targetFolder}." & vbCrLf & vbCrLf &
                "Se la procedura rileva una situazione non sicura, verrà interrotta e sarà richiesto " &
                "l'intervento del supporto tecnico.",
                "Migrazione database",
                MessageBoxButtons.OK,
                MessageBoxIcon.Information
            )

            Log("Rilevata stringa deprecata. Avvio migrazione controllata.")
            PerformMigration(currentConnection)
            Return True

        Catch ex As Exception
            Log("ERRORE MIGRAZIONE: " & ex.ToString())
            Throw New InvalidOperationException(
                "Non è stato possibile completare la migrazione automatica del database." &
                Environment.NewLine &
                ex.Message,
                ex
            )
        End Try
    End Function

    ''' <summary>
    ''' Each line is prefixed with a 24-hour year-month-day hours:minutes:seconds stamp. The folder
    ''' is recreated on every call if it is missing. Every exception is swallowed, so logging can
    ''' never stop the migration, but lines may be lost without notice.
    ''' </summary>
    Private Shared Sub Log(msg As String)
        Try
            Dim line = $"[{DateTime.Now:yyyy-MM-dd HH:mm:ss}] {msg}"
            Dim logDir = Path.GetDirectoryName(LogFile)

            If Not Directory.Exists(logDir) Then
                Directory.CreateDirectory(logDir)
            End If

            File.AppendAllText(LogFile, line & Environment.NewLine)
        Catch
            ' Il log non deve bloccare la migrazione principale.
        End Try
    End Sub

    ''' <summary>
    ''' Case-insensitive substring match anywhere in the string, not just in the Data Source. A null
    ''' or blank string returns False.
    ''' </summary>
    Private Shared Function IsLocalDbConnection(conn As String) As Boolean
        If String.IsNullOrWhiteSpace(conn) Then
            Return False
        End If

        Return conn.IndexOf("(LocalDB)", StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    ''' <summary>
    ''' A LocalDB string is never treated as deprecated, even if it contains AttachDbFilename.
    ''' Otherwise either marker is enough. "User Instance=True" is matched as literal text apart
    ''' from letter case.
    ''' </summary>
    Private Shared Function IsDeprecatedConnection(conn As String) As Boolean
        If IsLocalDbConnection(conn) Then
            Return False
        End If

        Return conn.IndexOf("AttachDbFilename", StringComparison.OrdinalIgnoreCase) >= 0 OrElse
               conn.IndexOf("User Instance=True", StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    ''' <summary>
    ''' Three flags drive the rollback. operationPerformed means the database has been detached but
    ''' not yet confirmed at its new path. mdfCopied and ldfCopied record which destination files
    ''' this run created, so the rollback deletes only those files.
    ''' </summary>
    Private Shared Sub PerformMigration(oldConn As String)
        Dim masterConn As String = ""
        Dim oldMdf As String = ""
        Dim oldLdf As String = ""

        Dim operationPerformed As Boolean = False
        Dim mdfCopied As Boolean = False
        Dim ldfCopied As Boolean = False

        Try
            Log("Inizio migrazione database.")

            ' A malformed string makes the builder throw here, before anything is changed.
            ' RunMigrationIfNeeded wraps that exception.
            Dim oldBuilder As New SqlConnectionStringBuilder(oldConn)
            Dim serverDataSource As String = oldBuilder.DataSource

            If String.IsNullOrWhiteSpace(serverDataSource) Then
                Throw New ConfigurationErrorsException(
                    "La vecchia stringa di connessione non contiene il Data Source SQL Server."
                )
            End If

            ' Only a local instance is allowed, because File.Copy runs on this machine and SQL
            ' Server must open the very same paths afterwards.
            If Not IsLocalSqlServerInstance(serverDataSource) Then
                Throw New InvalidOperationException(
                    "La migrazione automatica AttachDbFilename è consentita soltanto per " &
                    "un'istanza SQL Server locale." & Environment.NewLine &
                    "Istanza rilevata: " & serverDataSource
                )
            End If

            ' The master string is needed first, because every catalog query, detach and attach
            ' runs through it. ExtractOldMdfPath throws when AttachDbFilename is absent, which
            ' ends the run before any change is made.
            masterConn = BuildMasterConnectionString(oldConn)

            Dim newConn As String = BuildMigratedConnectionString(oldConn)
            oldMdf = ExtractOldMdfPath(oldConn)
            ' The log path is derived from the name only. It is replaced below by the path SQL
            ' Server reports when the database is already attached. For example,
            ' C:\App\BelbeRel.mdf gives C:\App\BelbeRel_log.ldf.
            oldLdf = DeriveLegacyLdfPath(oldMdf)

            Log("Vecchio MDF risolto: " & oldMdf)

            ' Three outcomes follow from this check. If the database is attached at NewMdf, only
            ' the configuration is normalized. If it is attached at the old MDF, it is detached
            ' and moved. If it is attached to any other file, the run aborts. If it is not
            ' attached at all, the files are copied and attached.
            Dim attachInfo As DatabaseAttachmentInfo = GetDatabaseAttachmentInfo(masterConn)

            If attachInfo.Exists Then
                Log("BelbeRel risulta già agganciato. MDF SQL: " & attachInfo.MdfPath)

                ' Already-migrated branch. It requires the file to exist, then saves and tests the
                ' new string, and returns without touching any database file.
                If PathsEqual(attachInfo.MdfPath, NewMdf) Then
                    If Not File.Exists(NewMdf) Then
                        Throw New FileNotFoundException(
                            "SQL Server registra BelbeRel nella cartella ProgramData, " &
                            "ma il file MDF non esiste.",
                            NewMdf
                        )
                    End If

                    Log("BelbeRel è già agganciato al percorso finale. Nessun detach/attach necessario.")

                    If Not UpdateConnectionString(newConn) Then
                        Throw New ConfigurationErrorsException(
                            "Il database è già agganciato correttamente, ma non è stato possibile " &
                            "aggiornare ConfigDB\connections.config."
                        )
                    End If

                    If Not TestConnection(newConn) Then
                        Throw New InvalidOperationException(
                            "La nuova stringa è stata salvata, ma il test di connessione " &
                            "a BelbeRel non è riuscito."
                        )
                    End If

                    Log("Migrazione già presente riconosciuta. Configurazione normalizzata con successo.")
                    Return
                End If

                ' Never detaches a database bound to a file that cannot be matched to the old
                ' configuration.
                If Not PathsEqual(attachInfo.MdfPath, oldMdf) Then
                    Throw New InvalidOperationException(
                        "Nell'istanza SQL Server esiste già un database denominato BelbeRel " &
                        "collegato a un file diverso da quello da migrare." & Environment.NewLine &
                        "Percorso SQL Server: " & attachInfo.MdfPath & Environment.NewLine &
                        "Percorso previsto dalla vecchia configurazione: " & oldMdf & Environment.NewLine &
                        "La procedura non effettuerà alcun detach automatico."
                    )
                End If

                ' A recorded log path is preferred over the derived one, because the log that SQL
                ' Server actually uses is the file that must be copied alongside the MDF.
                If Not String.IsNullOrWhiteSpace(attachInfo.LdfPath) Then
                    oldLdf = attachInfo.LdfPath
                End If
            End If

            ' The old MDF must exist even when it is attached, because it is the source of the
            ' copy.
            If Not File.Exists(oldMdf) Then
                Throw New FileNotFoundException(
                    "File MDF originale non trovato.",
                    oldMdf
                )
            End If

            ' Runs before any detach, so an abort here leaves everything untouched. When the old
            ' MDF already is NewMdf, the existing files are reused in place rather than treated as
            ' foreign.
            If Not PathsEqual(oldMdf, NewMdf) Then
                If File.Exists(NewMdf) OrElse File.Exists(NewLdf) Then
                    Throw New IOException(
                        "Nella cartella di destinazione esistono già file BelbeRel.mdf/" &
                        "BelbeRel_log.ldf non associati con certezza alla migrazione corrente." &
                        Environment.NewLine &
                        "Percorso: " & _targetFolder
                    )
                End If
            End If

            If Not Directory.Exists(_targetFolder) Then
                Directory.CreateDirectory(_targetFolder)
                Log("Creata cartella " & _targetFolder)
            Else
                Log("Cartella " & _targetFolder & " già esistente.")
            End If

            ' For example, ".\SQLEXPRESS" gives "MSSQL$SQLEXPRESS" and "." gives "MSSQLSERVER".
            ' Permissions are granted before the attach so that the service account can open the
            ' copied files.
            Dim sqlServiceName As String = GetSqlServiceName(serverDataSource)
            Log("Assegnazione permessi NTFS al servizio " & sqlServiceName & ".")
            GrantPermissions(_targetFolder, sqlServiceName)

            ' Everything from the detach through the final verification is inside this block, so
            ' any failure in that span reaches the rollback below.
            Try
                If attachInfo.Exists Then
                    Log("BelbeRel è agganciato al vecchio MDF. Esecuzione detach controllato.")
                    ' operationPerformed becomes True only after DetachDatabase returns. If the
                    ' detach itself throws, no restore is attempted.
                    DetachDatabase(masterConn)
                    operationPerformed = True
                Else
                    Log("BelbeRel non risulta agganciato. Nessun detach necessario.")
                End If

                ' File.Copy is called with overwrite False, so it throws if a destination file
                ' appeared after the earlier check. Copying rather than moving keeps the originals
                ' in place for the rollback.
                If Not PathsEqual(oldMdf, NewMdf) Then
                    File.Copy(oldMdf, NewMdf, False)
                    mdfCopied = True
                    Log("Copiato MDF nella nuova posizione.")

                    ' A missing LDF is tolerated. NewLdf then does not exist, and AttachDatabase
                    ' switches to rebuilding the log.
                    If File.Exists(oldLdf) Then
                        File.Copy(oldLdf, NewLdf, False)
                        ldfCopied = True
                        Log("Copiato LDF nella nuova posizione.")
                    Else
                        Log("Nessun file LDF trovato nella vecchia posizione. " &
                            "L'attach tenterà la ricostruzione del log.")
                    End If
                Else
                    Log("Il vecchio MDF si trova già nella cartella di destinazione. " &
                        "Nessuna copia necessaria.")
                End If

                ' Queried again because the catalog may have changed since the first check. A
                ' database found at NewMdf skips the attach. One found elsewhere throws, which
                ' triggers the rollback.
                Dim finalAttachInfo As DatabaseAttachmentInfo = GetDatabaseAttachmentInfo(masterConn)

                If finalAttachInfo.Exists Then
                    If Not PathsEqual(finalAttachInfo.MdfPath, NewMdf) Then
                        Throw New InvalidOperationException(
                            "BelbeRel è comparso nell'istanza SQL Server durante la migrazione " &
                            "con un percorso differente da quello atteso." & Environment.NewLine &
                            "Percorso rilevato: " & finalAttachInfo.MdfPath
                        )
                    End If

                    Log("BelbeRel risulta già agganciato al percorso finale. Attach non necessario.")
                Else
                    Log("Esecuzione attach del database nella nuova posizione.")
                    ' An empty string for the log selects the ATTACH_REBUILD_LOG form in
                    ' AttachDatabase.
                    AttachDatabase(masterConn, NewMdf, If(File.Exists(NewLdf), NewLdf, String.Empty))
                End If

                ' Success requires both that the database exists and that its MDF equals NewMdf.
                ' Either failure goes to the rollback.
                Dim verificationInfo As DatabaseAttachmentInfo = GetDatabaseAttachmentInfo(masterConn)

                If Not verificationInfo.Exists Then
                    Throw New InvalidOperationException(
                        "Dopo l'attach BelbeRel non risulta presente nell'istanza SQL Server."
                    )
                End If

                If Not PathsEqual(verificationInfo.MdfPath, NewMdf) Then
                    Throw New InvalidOperationException(
                        "BelbeRel è stato agganciato, ma SQL Server restituisce un percorso " &
                        "MDF differente da quello previsto." & Environment.NewLine &
                        "Percorso rilevato: " & verificationInfo.MdfPath
                    )
                End If

                operationPerformed = False

            Catch
                ' A restore runs only if a detach happened. In that case the copied files are
                ' deleted only after a successful restore, so they are never lost while the
                ' database is unattached. If the restore fails, the copies are left in place.
                ' Without a detach, the copied files are deleted at once. Failures while
                ' deleting them are only logged.
                Dim eliminaCopie As Boolean = Not operationPerformed
                If operationPerformed Then
                    Log("Errore dopo il detach. Tentativo di ripristino del database originale.")

                    If TryRestoreOriginalDatabase(masterConn, oldMdf, oldLdf) Then
                        Log("Ripristino database originale completato.")
                        eliminaCopie = True
                    Else
                        Log("ATTENZIONE: non è stato possibile ripristinare automaticamente " &
                            "il database originale.")
                    End If
                End If

                If eliminaCopie Then
                    Try
                        If ldfCopied AndAlso File.Exists(NewLdf) Then
                            File.Delete(NewLdf)
                        End If

                        If mdfCopied AndAlso File.Exists(NewMdf) Then
                            File.Delete(NewMdf)
                        End If
                    Catch ex As Exception
                        Log("Impossibile eliminare i file temporaneamente copiati dopo l'errore: " &
                            ex.Message)
                    End Try
                End If

                ' The bare Throw rethrows the original exception with its stack, whatever the
                ' outcome of the restore.
                Throw
            End Try

            ' The config update and the connection test are outside the rollback. If they fail,
            ' the database stays attached at the new location, the saved string is unchanged, and
            ' the error is raised.
            Log("Aggiornamento connection string in ConfigDB\connections.config.")

            If Not UpdateConnectionString(newConn) Then
                Throw New ConfigurationErrorsException(
                    "La migrazione fisica è stata completata, ma non è stato possibile " &
                    "aggiornare ConfigDB\connections.config."
                )
            End If

            If Not TestConnection(newConn) Then
                Throw New InvalidOperationException(
                    "La migrazione fisica è stata completata, ma il test finale della nuova " &
                    "connessione a BelbeRel non è riuscito."
                )
            End If

            Log("Migrazione completata con successo.")

        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Resolves the three forms of AttachDbFilename. "|DataDirectory|\BelbeRel.mdf" with
    ''' DataDirectory "C:\Data" gives "C:\Data\BelbeRel.mdf". A rooted path is kept as is. A
    ''' relative "db\x.mdf" is joined to BaseDirectory. Every failure, including the missing-value
    ''' case raised here, is rewrapped as ConfigurationErrorsException.
    ''' </summary>
    Private Shared Function ExtractOldMdfPath(conn As String) As String
        Try
            Dim builder As New SqlConnectionStringBuilder(conn)
            Dim rawPath As String = builder.AttachDBFilename

            If String.IsNullOrWhiteSpace(rawPath) Then
                Throw New ConfigurationErrorsException(
                    "La stringa legacy non contiene AttachDbFilename."
                )
            End If

            Dim resolvedPath As String

            ' DataDirectory comes from the AppDomain data and falls back to BaseDirectory when it
            ' is unset. Leading separators are trimmed because Path.Combine would otherwise treat
            ' "\BelbeRel.mdf" as rooted and drop the directory.
            If rawPath.StartsWith("|DataDirectory|", StringComparison.OrdinalIgnoreCase) Then
                Dim dataDirectory As String = TryCast(
                    AppDomain.CurrentDomain.GetData("DataDirectory"),
                    String
                )

                If String.IsNullOrWhiteSpace(dataDirectory) Then
                    dataDirectory = AppDomain.CurrentDomain.BaseDirectory
                End If

                Dim relativePath As String =
                    rawPath.Substring("|DataDirectory|".Length).
                    TrimStart(Path.DirectorySeparatorChar,
                              Path.AltDirectorySeparatorChar)

                resolvedPath = Path.Combine(dataDirectory, relativePath)

            ElseIf Path.IsPathRooted(rawPath) Then
                resolvedPath = rawPath

            Else
                resolvedPath = Path.Combine(
                    AppDomain.CurrentDomain.BaseDirectory,
                    rawPath
                )
            End If

            ' GetFullPath collapses ".." and "." segments, so later PathsEqual checks compare
            ' normalized paths.
            Return Path.GetFullPath(resolvedPath)

        Catch ex As Exception
            Throw New ConfigurationErrorsException(
                "Non è stato possibile determinare il percorso del vecchio file MDF " &
                "dalla stringa AttachDbFilename." & Environment.NewLine &
                ex.Message,
                ex
            )
        End Try
    End Function

    ''' <summary>
    ''' Same folder, base name + "_log.ldf". For example, "D:\Old\Data.mdf" gives
    ''' "D:\Old\Data_log.ldf".
    ''' </summary>
    Private Shared Function DeriveLegacyLdfPath(mdfPath As String) As String
        Return Path.Combine(
            Path.GetDirectoryName(mdfPath),
            Path.GetFileNameWithoutExtension(mdfPath) & "_log.ldf"
        )
    End Function

    ''' <summary>
    ''' Keeps the server and credentials from the old string but removes the attach and
    ''' user-instance keys, so the session reaches the server's own master catalog. Detach and
    ''' attach must run from master and not from BelbeRel itself.
    ''' </summary>
    Private Shared Function BuildMasterConnectionString(oldConn As String) As String
        Dim builder As New SqlConnectionStringBuilder(oldConn)

        If builder.ContainsKey("AttachDbFilename") Then
            builder.Remove("AttachDbFilename")
        End If

        If builder.ContainsKey("User Instance") Then
            builder.Remove("User Instance")
        End If

        builder.InitialCatalog = "master"
        builder.ConnectTimeout = 5
        builder.Encrypt = False
        builder.TrustServerCertificate = True

        Return builder.ConnectionString
    End Function

    ''' <summary>
    ''' This is the string that UpdateConnectionString saves and TestConnection checks. It keeps the
    ''' old server and authentication and switches to the TargetDatabaseName catalog.
    ''' </summary>
    Private Shared Function BuildMigratedConnectionString(oldConn As String) As String
        Dim builder As New SqlConnectionStringBuilder(oldConn)

        If builder.ContainsKey("AttachDbFilename") Then
            builder.Remove("AttachDbFilename")
        End If

        If builder.ContainsKey("User Instance") Then
            builder.Remove("User Instance")
        End If

        builder.InitialCatalog = TargetDatabaseName
        builder.Pooling = True
        builder.ConnectTimeout = 5
        builder.Encrypt = False
        builder.TrustServerCertificate = True

        Return builder.ConnectionString
    End Function

    ''' <summary>
    ''' Strips a "tcp:" prefix, anything after a comma (the port), and anything after a backslash
    ''' (the instance), then compares the host name. For example, "tcp:localhost\SQLEXPRESS,1433"
    ''' becomes "localhost" and returns True. Hosts not in the list, such as an IP address, return
    ''' False.
    ''' </summary>
    Private Shared Function IsLocalSqlServerInstance(dataSource As String) As Boolean
        If String.IsNullOrWhiteSpace(dataSource) Then
            Return False
        End If

        Dim value As String = dataSource.Trim()

        If value.StartsWith("tcp:", StringComparison.OrdinalIgnoreCase) Then
            value = value.Substring(4)
        End If

        Dim commaIndex As Integer = value.IndexOf(","c)
        If commaIndex >= 0 Then
            value = value.Substring(0, commaIndex)
        End If

        Dim serviceComputer As String = value
        Dim instanceSeparator As Integer = value.IndexOf("\"c)

        If instanceSeparator >= 0 Then
            serviceComputer = value.Substring(0, instanceSeparator)
        End If

        serviceComputer = serviceComputer.Trim()

        Return serviceComputer = "." OrElse
               String.Equals(serviceComputer, "(local)", StringComparison.OrdinalIgnoreCase) OrElse
               String.Equals(serviceComputer, "localhost", StringComparison.OrdinalIgnoreCase) OrElse
               String.Equals(serviceComputer, Environment.MachineName, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Applies the same stripping and uses the text after the last backslash. ".\SQLEXPRESS" gives
    ''' "MSSQL$SQLEXPRESS". "localhost", or a trailing backslash as in "host\", gives "MSSQLSERVER".
    ''' It is only called after IsLocalSqlServerInstance has accepted a non-blank value.
    ''' </summary>
    Private Shared Function GetSqlServiceName(dataSource As String) As String
        Dim value As String = dataSource.Trim()

        If value.StartsWith("tcp:", StringComparison.OrdinalIgnoreCase) Then
            value = value.Substring(4)
        End If

        Dim commaIndex As Integer = value.IndexOf(","c)

        If commaIndex >= 0 Then
            value = value.Substring(0, commaIndex)
        End If

        Dim instanceSeparatorIndex As Integer = value.LastIndexOf("\"c)

        If instanceSeparatorIndex >= 0 AndAlso instanceSeparatorIndex < value.Length - 1 Then
            Return "MSSQL$" & value.Substring(instanceSeparatorIndex + 1)
        End If

        Return "MSSQLSERVER"
    End Function

    ''' <summary>
    ''' The LEFT JOIN returns the database row even when no file rows match, so Exists is set on any
    ''' row. Ordering by file_id makes the first data file (type 0) and the first log file (type 1)
    ''' win. Other file types are ignored. Every error is rewrapped, so callers treat an unreadable
    ''' catalog as an unsafe state.
    ''' </summary>
    Private Shared Function GetDatabaseAttachmentInfo(
        masterConnectionString As String) As DatabaseAttachmentInfo

        Try
            Dim info As New DatabaseAttachmentInfo()

            Using conn As New SqlConnection(masterConnectionString)
                conn.Open()

                Dim query As String =
                    "SELECT mf.type, mf.physical_name " &
                    "FROM sys.databases d " &
                    "LEFT JOIN sys.master_files mf ON d.database_id = mf.database_id " &
                    "WHERE d.name = @DbName " &
                    "ORDER BY mf.file_id;"

                Using cmd As New SqlCommand(query, conn)
                    ' Length 128 matches the size of a database name in the catalog.
                    cmd.Parameters.Add("@DbName", SqlDbType.NVarChar, 128).Value = TargetDatabaseName

                    Using reader As SqlDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            info.Exists = True

                            If Not reader.IsDBNull(0) AndAlso Not reader.IsDBNull(1) Then
                                Dim fileType As Integer = Convert.ToInt32(
                                    reader.GetValue(0)
                                )

                                Dim physicalName As String = Convert.ToString(
                                    reader.GetValue(1)
                                )

                                If fileType = 0 AndAlso String.IsNullOrWhiteSpace(info.MdfPath) Then
                                    info.MdfPath = physicalName
                                ElseIf fileType = 1 AndAlso String.IsNullOrWhiteSpace(info.LdfPath) Then
                                    info.LdfPath = physicalName
                                End If
                            End If
                        End While
                    End Using
                End Using
            End Using

            ' A registered database without a data path cannot be compared with the expected
            ' paths, so this is treated as an error rather than as "not attached".
            If info.Exists AndAlso String.IsNullOrWhiteSpace(info.MdfPath) Then
                Throw New InvalidOperationException(
                    "BelbeRel risulta registrato in SQL Server, ma non è stato possibile " &
                    "determinare il file dati principale."
                )
            End If

            Return info

        Catch ex As Exception
            Log("Errore durante la verifica del database agganciato: " & ex.Message)

            Throw New InvalidOperationException(
                "Impossibile verificare in sicurezza se BelbeRel è già agganciato " &
                "all'istanza SQL Server." & Environment.NewLine &
                ex.Message,
                ex
            )
        End Try
    End Function

    ''' <summary>
    ''' A blank argument on either side returns False, so an empty MdfPath never matches. Both paths
    ''' are made full, trailing separators are trimmed, and they are compared ignoring case. For
    ''' example, "C:\ProgramData\EvralixDB\BelbeRel.mdf" equals
    ''' "c:\programdata\evralixdb\BELBEREL.MDF". If GetFullPath throws, only the trimmed raw text
    ''' is compared.
    ''' </summary>
    Private Shared Function PathsEqual(
        firstPath As String,
        secondPath As String) As Boolean

        If String.IsNullOrWhiteSpace(firstPath) OrElse
           String.IsNullOrWhiteSpace(secondPath) Then

            Return False
        End If

        Try
            Dim first As String = Path.GetFullPath(
                firstPath
            ).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)

            Dim second As String = Path.GetFullPath(
                secondPath
            ).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)

            Return String.Equals(
                first,
                second,
                StringComparison.OrdinalIgnoreCase
            )

        Catch
            Return String.Equals(
                firstPath.Trim(),
                secondPath.Trim(),
                StringComparison.OrdinalIgnoreCase
            )
        End Try
    End Function

    ''' <summary>
    ''' Two batches run on one master connection. SINGLE_USER WITH ROLLBACK IMMEDIATE first
    ''' disconnects other sessions and rolls back their open transactions, so sp_detach_db is not
    ''' blocked by open connections. The DB_ID guards turn a missing database into a no-op. The name
    ''' is escaped by doubling "]" and "'". Each command may run for up to 120 seconds.
    ''' </summary>
    Private Shared Sub DetachDatabase(masterConnectionString As String)
        Using conn As New SqlConnection(masterConnectionString)
            conn.Open()

            Dim bracketedDatabaseName As String =
                "[" & TargetDatabaseName.Replace("]", "]]") & "]"

            Dim singleUserSql As String =
                "IF DB_ID(N'" & TargetDatabaseName.Replace("'", "''") & "') IS NOT NULL " &
                "BEGIN " &
                "ALTER DATABASE " & bracketedDatabaseName & " SET SINGLE_USER WITH ROLLBACK IMMEDIATE; " &
                "END;"

            Using singleUserCommand As New SqlCommand(singleUserSql, conn)
                singleUserCommand.CommandTimeout = 120
                singleUserCommand.ExecuteNonQuery()
            End Using

            Dim detachSql As String =
                "IF DB_ID(N'" & TargetDatabaseName.Replace("'", "''") & "') IS NOT NULL " &
                "BEGIN " &
                "EXEC master.dbo.sp_detach_db N'" & TargetDatabaseName.Replace("'", "''") & "'; " &
                "END;"

            Using detachCommand As New SqlCommand(detachSql, conn)
                detachCommand.CommandTimeout = 120
                detachCommand.ExecuteNonQuery()
            End Using
        End Using

        Log("Detach BelbeRel completato.")
    End Sub

    ''' <summary>
    ''' When a log file exists, both files are attached FOR ATTACH. Otherwise FOR ATTACH_REBUILD_LOG
    ''' attaches the data file and creates a new log. Single quotes in the paths are doubled. The
    ''' attach fails and throws if a database with that name is already registered.
    ''' </summary>
    Private Shared Sub AttachDatabase(
        masterConnectionString As String,
        mdf As String,
        ldf As String)

        Using conn As New SqlConnection(masterConnectionString)
            conn.Open()

            Dim sql As String

            If Not String.IsNullOrWhiteSpace(ldf) AndAlso File.Exists(ldf) Then
                sql =
                    "CREATE DATABASE [BelbeRel] " &
                    "ON (FILENAME = N'" & mdf.Replace("'", "''") & "'), " &
                    "(FILENAME = N'" & ldf.Replace("'", "''") & "') " &
                    "FOR ATTACH;"
            Else
                sql =
                    "CREATE DATABASE [BelbeRel] " &
                    "ON (FILENAME = N'" & mdf.Replace("'", "''") & "') " &
                    "FOR ATTACH_REBUILD_LOG;"
            End If

            Using attachCommand As New SqlCommand(sql, conn)
                attachCommand.CommandTimeout = 120
                attachCommand.ExecuteNonQuery()
            End Using

            Using multiUserCommand As New SqlCommand("ALTER DATABASE [BelbeRel] SET MULTI_USER;", conn)
                multiUserCommand.CommandTimeout = 120
                multiUserCommand.ExecuteNonQuery()
            End Using
        End Using

        Log("Attach BelbeRel eseguito correttamente.")
    End Sub

    ''' <summary>
    ''' Never detaches anything. If a database is already registered, success means it points at the
    ''' old MDF. Otherwise the old files are attached and the result is checked. Every exception is
    ''' logged and turned into False, so the caller's original error is always the one rethrown.
    ''' </summary>
    Private Shared Function TryRestoreOriginalDatabase(
        masterConnectionString As String,
        oldMdf As String,
        oldLdf As String) As Boolean

        Try
            Dim currentInfo As DatabaseAttachmentInfo =
                GetDatabaseAttachmentInfo(
                    masterConnectionString
                )

            If currentInfo.Exists Then
                Return PathsEqual(
                    currentInfo.MdfPath,
                    oldMdf
                )
            End If

            If Not File.Exists(oldMdf) Then
                Log("Rollback impossibile: il vecchio MDF non esiste.")
                Return False
            End If

            AttachDatabase(
                masterConnectionString,
                oldMdf,
                If(File.Exists(oldLdf), oldLdf, String.Empty)
            )

            Dim restoredInfo As DatabaseAttachmentInfo =
                GetDatabaseAttachmentInfo(
                    masterConnectionString
                )

            Return restoredInfo.Exists AndAlso
                   PathsEqual(
                       restoredInfo.MdfPath,
                       oldMdf
                   )

        Catch ex As Exception
            Log("Errore durante il ripristino del database originale: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs icacls with full control (F), inherited by files (OI) and subfolders (CI), so the MDF
    ''' and LDF copied later receive it. For example: "C:\ProgramData\EvralixDB" /grant "NT
    ''' SERVICE\MSSQL$SQLEXPRESS":(OI)(CI)F. Double quotes are removed from the service name so the
    ''' argument quoting stays intact. The "runas" verb asks for elevation through the shell.
    ''' </summary>
    Private Shared Sub GrantPermissions(
        folder As String,
        service As String)

        Dim psi As New ProcessStartInfo With {
            .FileName = "icacls.exe",
            .Arguments =
                """" & folder & """ /grant ""NT SERVICE\" & service.Replace("""", "") &
                """:(OI)(CI)F",
            .Verb = "runas",
            .WindowStyle = ProcessWindowStyle.Hidden
        }

        Using proc As Process = Process.Start(psi)
            proc.WaitForExit()

            If proc.ExitCode <> 0 Then
                Throw New InvalidOperationException(
                    "Assegnazione permessi NTFS non riuscita. icacls ExitCode: " & proc.ExitCode
                )
            End If
        End Using

        Log("Permessi NTFS assegnati a NT SERVICE\" & service)
    End Sub

    ''' <summary>
    ''' Returns the helper's Boolean. Any exception is logged with its stack and reported as False,
    ''' so callers handle both kinds of failure with one message.
    ''' </summary>
    Private Shared Function UpdateConnectionString(
        nuovaStringa As String) As Boolean

        Try
            Return DB_connessione.AggiornaStringaDiConnessioneSicura(
                nuovaStringa
            )

        Catch ex As Exception
            Log("Errore aggiornamento connection string: " & ex.ToString())
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Success means only that the connection opened. No query is run against the catalog.
    ''' </summary>
    Private Shared Function TestConnection(
        connectionString As String) As Boolean

        Try
            Using conn As New SqlConnection(connectionString)
                conn.Open()
            End Using

            Return True

        Catch ex As Exception
            Log("Test connessione fallito: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Acts only when the Data Source starts with "(LocalDB)". The instance name is the text after
    ''' the first backslash, so "(LocalDB)\MSSQLLocalDB" gives "MSSQLLocalDB". Without a backslash,
    ''' IndexOf returns -1, and -1 + 1 = 0 makes the whole "(LocalDB)" the name. The instance is
    ''' then created or started, and the method waits up to 30 seconds for it. Errors are logged and
    ''' rethrown.
    ''' </summary>
    Public Shared Sub EnsureLocalDbInstanceFromConnectionString(connectionString As String)
        Try
            If String.IsNullOrWhiteSpace(connectionString) Then
                Exit Sub
            End If

            Dim builder As New SqlConnectionStringBuilder(connectionString)
            Dim dataSource As String = builder.DataSource

            If String.IsNullOrWhiteSpace(dataSource) Then
                Exit Sub
            End If

            If Not dataSource.StartsWith("(LocalDB)", StringComparison.OrdinalIgnoreCase) Then
                Exit Sub
            End If

            Dim instanceName As String = dataSource.Substring(dataSource.IndexOf("\") + 1).Trim()

            If String.IsNullOrWhiteSpace(instanceName) Then
                Exit Sub
            End If

            EnsureLocalDbInstance(instanceName)
            AttendiLocalDbPronto(connectionString, 30)

        Catch ex As Exception
            Log("EnsureLocalDbInstanceFromConnectionString ERROR: " & ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Tries to connect to master, sleeping 1 second after each failure. Each attempt can also take
    ''' up to the 5-second connect timeout. The condition is tested after the attempt, so at least
    ''' one attempt is made even when the timeout is 0. When time runs out, the last error message
    ''' is included in the exception.
    ''' </summary>
    Private Shared Sub AttendiLocalDbPronto(connectionString As String, timeoutSecondi As Integer)
        Dim inizio As DateTime = DateTime.Now
        Dim ultimaEccezione As Exception = Nothing

        Do
            Try
                Dim builder As New SqlConnectionStringBuilder(connectionString)
                builder.InitialCatalog = "master"
                builder.ConnectTimeout = 5

                Using conn As New SqlClient.SqlConnection(builder.ConnectionString)
                    conn.Open()
                    Log("LocalDB pronta e connessione a master riuscita.")
                    Exit Sub
                End Using

            Catch ex As Exception
                ultimaEccezione = ex
                Threading.Thread.Sleep(1000)
            End Try

        Loop While DateTime.Now.Subtract(inizio).TotalSeconds < timeoutSecondi

        Throw New Exception(
            "LocalDB è stata avviata ma non risulta pronta ad accettare connessioni." &
            Environment.NewLine &
            If(ultimaEccezione IsNot Nothing, ultimaEccezione.Message, "")
        )
    End Sub

    ''' <summary>
    ''' Creates the instance only if "info" does not list it, but always runs "start" afterwards. A
    ''' failed create or start throws through EseguiProcesso.
    ''' </summary>
    Public Shared Sub EnsureLocalDbInstance(instanceName As String)
        Dim sqlLocalDbExe As String = TrovaSqlLocalDbExe()

        If String.IsNullOrWhiteSpace(sqlLocalDbExe) Then
            Throw New Exception("SqlLocalDB.exe non trovato.")
        End If

        Log("SqlLocalDB trovato: " & sqlLocalDbExe)

        If Not LocalDbInstanceExists(sqlLocalDbExe, instanceName) Then
            Log("Istanza LocalDB non presente. Creazione: " & instanceName)
            EseguiProcesso(sqlLocalDbExe, "create """ & instanceName & """")

            ' Polls every second for up to 15 seconds. If the instance never appears, the loop
            ' ends without an error, and the following start call surfaces the problem.
            Dim t As DateTime = DateTime.Now.AddSeconds(15)

            While DateTime.Now < t
                Threading.Thread.Sleep(1000)

                If LocalDbInstanceExists(sqlLocalDbExe, instanceName) Then
                    Exit While
                End If
            End While
        End If

        Log("Avvio istanza LocalDB: " & instanceName)
        EseguiProcesso(sqlLocalDbExe, "start """ & instanceName & """")
    End Sub

    ''' <summary>
    ''' Whole-line match, ignoring case, on the "info" output, which has stderr appended.
    ''' </summary>
    Private Shared Function LocalDbInstanceExists(sqlLocalDbExe As String, instanceName As String) As Boolean
        Dim output As String = EseguiProcessoConOutput(sqlLocalDbExe, "info")

        For Each riga In output.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            If String.Equals(riga.Trim(), instanceName.Trim(), StringComparison.OrdinalIgnoreCase) Then
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' where.exe searches the PATH. The first reported line that exists on disk is returned. Any
    ''' failure is logged, and "" means "not found" to TrovaSqlLocalDbExe.
    ''' </summary>
    Private Shared Function TrovaSqlLocalDbDaWhere() As String
        Try
            Using proc As Process = Process.Start(New ProcessStartInfo With {
                .FileName = "where.exe",
                .Arguments = "SqlLocalDB.exe",
                .UseShellExecute = False,
                .RedirectStandardOutput = True,
                .RedirectStandardError = True,
                .CreateNoWindow = True
            })
                Dim output As String = proc.StandardOutput.ReadToEnd()
                Dim err As String = proc.StandardError.ReadToEnd()
                proc.WaitForExit()

                If proc.ExitCode = 0 AndAlso Not String.IsNullOrWhiteSpace(output) Then
                    Dim righe() As String =
                        output.Split(
                            New String() {Environment.NewLine},
                            StringSplitOptions.RemoveEmptyEntries
                        )

                    For Each riga In righe
                        Dim percorso As String = riga.Trim()

                        If File.Exists(percorso) Then
                            Log("SqlLocalDB.exe trovato tramite WHERE: " & percorso)
                            Return percorso
                        End If
                    Next
                End If

                If Not String.IsNullOrWhiteSpace(err) Then
                    Log("WHERE SqlLocalDB.exe errore: " & err)
                End If
            End Using

        Catch ex As Exception
            Log("Errore ricerca SqlLocalDB.exe tramite WHERE: " & ex.Message)
        End Try

        Return ""
    End Function

    ''' <summary>
    ''' The lookup order is the PATH search, then the fixed list, then paths under ProgramFiles and
    ''' ProgramFilesX86. Within each group, folders run from the highest number to the lowest, so
    ''' the first existing file in that order wins. Distinct drops entries that match the fixed ones
    ''' when ProgramFiles resolves to the same root.
    ''' </summary>
    Private Shared Function TrovaSqlLocalDbExe() As String
        Dim dalWhere As String = TrovaSqlLocalDbDaWhere()

        If Not String.IsNullOrWhiteSpace(dalWhere) Then
            Return dalWhere
        End If

        Dim candidati As New List(Of String) From {
        "C:\Program Files\Microsoft SQL Server\170\Tools\Binn\SqlLocalDB.exe",
        "C:\Program Files\Microsoft SQL Server\160\Tools\Binn\SqlLocalDB.exe",
        "C:\Program Files\Microsoft SQL Server\150\Tools\Binn\SqlLocalDB.exe",
        "C:\Program Files\Microsoft SQL Server\140\Tools\Binn\SqlLocalDB.exe",
        "C:\Program Files\Microsoft SQL Server\130\Tools\Binn\SqlLocalDB.exe",
        "C:\Program Files\Microsoft SQL Server\120\Tools\Binn\SqlLocalDB.exe"
    }

        Dim programFiles As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        Dim programFilesX86 As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86)

        candidati.AddRange({
        Path.Combine(programFiles, "Microsoft SQL Server\170\Tools\Binn\SqlLocalDB.exe"),
        Path.Combine(programFiles, "Microsoft SQL Server\160\Tools\Binn\SqlLocalDB.exe"),
        Path.Combine(programFiles, "Microsoft SQL Server\150\Tools\Binn\SqlLocalDB.exe"),
        Path.Combine(programFiles, "Microsoft SQL Server\140\Tools\Binn\SqlLocalDB.exe"),
        Path.Combine(programFiles, "Microsoft SQL Server\130\Tools\Binn\SqlLocalDB.exe"),
        Path.Combine(programFiles, "Microsoft SQL Server\120\Tools\Binn\SqlLocalDB.exe")
    })

        ' Guarded because this folder path can come back empty, and Path.Combine would then yield
        ' a bare relative path.
        If Not String.IsNullOrWhiteSpace(programFilesX86) Then
            candidati.AddRange({
            Path.Combine(programFilesX86, "Microsoft SQL Server\170\Tools\Binn\SqlLocalDB.exe"),
            Path.Combine(programFilesX86, "Microsoft SQL Server\160\Tools\Binn\SqlLocalDB.exe"),
            Path.Combine(programFilesX86, "Microsoft SQL Server\150\Tools\Binn\SqlLocalDB.exe"),
            Path.Combine(programFilesX86, "Microsoft SQL Server\140\Tools\Binn\SqlLocalDB.exe"),
            Path.Combine(programFilesX86, "Microsoft SQL Server\130\Tools\Binn\SqlLocalDB.exe"),
            Path.Combine(programFilesX86, "Microsoft SQL Server\120\Tools\Binn\SqlLocalDB.exe")
        })
        End If

        For Each percorso In candidati.Distinct()
            If Not String.IsNullOrWhiteSpace(percorso) AndAlso File.Exists(percorso) Then
                Log("SqlLocalDB.exe trovato nei percorsi standard: " & percorso)
                Return percorso
            End If
        Next

        Log("SqlLocalDB.exe non trovato tramite WHERE né nei percorsi standard.")
        Return ""
    End Function

    ''' <summary>
    ''' Runs without a shell or window and captures both streams. It logs the command, exit code and
    ''' output. Any non-zero exit code throws, with all captured text in the message.
    ''' </summary>
    Private Shared Sub EseguiProcesso(fileName As String, arguments As String)
        Using proc As Process = Process.Start(New ProcessStartInfo With {
        .FileName = fileName,
        .Arguments = arguments,
        .UseShellExecute = False,
        .RedirectStandardOutput = True,
        .RedirectStandardError = True,
        .CreateNoWindow = True
    })
            Dim output As String = proc.StandardOutput.ReadToEnd()
            Dim err As String = proc.StandardError.ReadToEnd()
            proc.WaitForExit()

            Log("Comando eseguito: " & fileName & " " & arguments)
            Log("ExitCode: " & proc.ExitCode)

            If Not String.IsNullOrWhiteSpace(output) Then
                Log("Output: " & output)
            End If

            If Not String.IsNullOrWhiteSpace(err) Then
                Log("Errore: " & err)
            End If

            If proc.ExitCode <> 0 Then
                Throw New Exception(
                    "Errore durante l'esecuzione comando:" & Environment.NewLine &
                    fileName & " " & arguments & Environment.NewLine &
                    "ExitCode: " & proc.ExitCode & Environment.NewLine &
                    output & Environment.NewLine &
                    err
                )
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Returns stdout followed by stderr in one string. The exit code is not checked, so callers
    ''' get text even when the command failed.
    ''' </summary>
    Private Shared Function EseguiProcessoConOutput(fileName As String, arguments As String) As String
        Using proc As Process = Process.Start(New ProcessStartInfo With {
        .FileName = fileName,
        .Arguments = arguments,
        .UseShellExecute = False,
        .RedirectStandardOutput = True,
        .RedirectStandardError = True,
        .CreateNoWindow = True
    })
            Dim output As String = proc.StandardOutput.ReadToEnd() & proc.StandardError.ReadToEnd()
            proc.WaitForExit()

            Return output
        End Using
    End Function

    ''' <summary>
    ''' Drops a database that is registered in SQL Server but whose expected file is missing. The
    ''' expected path is built only from the name: name "BelbeRel" and folder
    ''' "C:\ProgramData\EvralixDB" check "C:\ProgramData\EvralixDB\BelbeRel.mdf". The data file
    ''' recorded in the catalog is also checked, and the database is kept if either file exists.
    ''' A blank name returns before connecting.
    ''' </summary>
    Public Shared Sub EliminaDatabaseFantasmaSeFileMancanti(
    masterConnectionString As String,
    nomeDatabase As String,
    cartellaDatabase As String)

        If String.IsNullOrWhiteSpace(nomeDatabase) Then
            Exit Sub
        End If

        Dim mdf As String = Path.Combine(cartellaDatabase, nomeDatabase & ".mdf")

        Using cn As New SqlClient.SqlConnection(masterConnectionString)
            cn.Open()

            Dim esisteInSql As Boolean = False

            Dim mdfRegistrato As String = Nothing

            Using cmd As New SqlClient.SqlCommand(
                "SELECT TOP 1 mf.physical_name FROM sys.databases d " &
                "LEFT JOIN sys.master_files mf ON d.database_id = mf.database_id AND mf.type = 0 " &
                "WHERE d.name = @name ORDER BY mf.file_id", cn)
                cmd.Parameters.AddWithValue("@name", nomeDatabase)
                Dim risultato As Object = cmd.ExecuteScalar()
                esisteInSql = risultato IsNot Nothing
                If esisteInSql AndAlso Not IsDBNull(risultato) Then
                    mdfRegistrato = Convert.ToString(risultato)
                End If
            End Using

            If Not esisteInSql Then
                Exit Sub
            End If

            If File.Exists(mdf) OrElse
               (Not String.IsNullOrWhiteSpace(mdfRegistrato) AndAlso File.Exists(mdfRegistrato)) Then
                Exit Sub
            End If

            Dim nomeSql As String = "[" & nomeDatabase.Replace("]", "]]") & "]"

            ' Single-user mode first drops other sessions so the DROP is not blocked by them. A
            ' CommandTimeout of 0 lets the batch run with no time limit.
            Dim sql As String =
            "ALTER DATABASE " & nomeSql & " SET SINGLE_USER WITH ROLLBACK IMMEDIATE;" & Environment.NewLine &
            "DROP DATABASE " & nomeSql & ";"

            Using cmd As New SqlClient.SqlCommand(sql, cn)
                cmd.CommandTimeout = 0
                cmd.ExecuteNonQuery()
            End Using

            Log("Eliminato database fantasma '" & nomeDatabase & "' perché il file MDF non esiste: " & mdf)
        End Using
    End Sub

    ''' <summary>
    ''' Returns False when the MDF is missing or on any error, which is logged. Returns True when a
    ''' database with that name is already registered, without checking its file, or when the attach
    ''' succeeds. The log name comes from databaseName, not from the MDF name: "BelbeRel" with
    ''' "D:\x\Data.mdf" looks for "D:\x\BelbeRel_log.ldf". Without that file, only the data file
    ''' is attached, with no rebuild-log option.
    ''' </summary>
    Public Shared Function AttachExistingDatabaseIfNeeded(databaseName As String, mdfFile As String) As Boolean
        Try
            If Not File.Exists(mdfFile) Then
                Return False
            End If

            Dim ldfFile As String =
            Path.Combine(Path.GetDirectoryName(mdfFile), databaseName & "_log.ldf")

            Dim connString As String = GetConnectionStringApplicazione()

            ' Only the catalog is switched to master. Unlike BuildMasterConnectionString, all
            ' other keywords from the saved string are carried over unchanged.
            Dim builder As New SqlClient.SqlConnectionStringBuilder(connString)
            builder.InitialCatalog = "master"

            Using conn As New SqlClient.SqlConnection(builder.ConnectionString)
                conn.Open()

                Dim exists As Boolean = False

                Using cmd As New SqlClient.SqlCommand(
                "SELECT COUNT(*) FROM sys.databases WHERE name=@DbName", conn)

                    cmd.Parameters.AddWithValue("@DbName", databaseName)
                    exists = Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using

                If exists Then
                    Return True
                End If

                Dim sql As String =
                "CREATE DATABASE [" & databaseName.Replace("]", "]]") & "] ON " &
                "(FILENAME = N'" & mdfFile.Replace("'", "''") & "')"

                If File.Exists(ldfFile) Then
                    sql &= ", (FILENAME = N'" & ldfFile.Replace("'", "''") & "')"
                End If

                sql &= " FOR ATTACH"

                Using cmd As New SqlClient.SqlCommand(sql, conn)
                    cmd.CommandTimeout = 120
                    cmd.ExecuteNonQuery()
                End Using
            End Using

            Return True

        Catch ex As Exception
            Log("AttachExistingDatabaseIfNeeded ERROR: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Throws instead of returning a default. AttachExistingDatabaseIfNeeded catches this and
    ''' reports False.
    ''' </summary>
    Private Shared Function GetConnectionStringApplicazione() As String
        Dim setting = System.Configuration.ConfigurationManager.ConnectionStrings(ConfigConnectionName)

        If setting Is Nothing Then
            Throw New Exception("Stringa di connessione non trovata nel file di configurazione.")
        End If

        If String.IsNullOrWhiteSpace(setting.ConnectionString) Then
            Throw New Exception("Stringa di connessione vuota.")
        End If

        Return setting.ConnectionString
    End Function
    ''' <summary>
    ''' Holds the result of one catalog query. Exists is True when sys.databases has a row for the
    ''' name. MdfPath and LdfPath hold the first data and log file reported, or Nothing when there
    ''' is none.
    ''' </summary>
    Private Class DatabaseAttachmentInfo
        Public Property Exists As Boolean
        Public Property MdfPath As String
        Public Property LdfPath As String
    End Class

End Class
