Imports System.IO
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal
Imports System.Management
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Globalization
Imports System.Configuration
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Principal
Imports Microsoft.Win32
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.ServiceProcess

Namespace My
Partial Class MyApplication

    Public Event ThreadException(sender As Object, e As System.Threading.ThreadExceptionEventArgs)

    ''' <summary>
    ''' Shared root under CommonApplicationData for everything the program writes at startup: the
    ''' .mdf and .ldf files made by CreaHeaderDatabaseCompleto, the debug script copy and the error
    ''' dump. LogStartup and LogStartupSql build the same path on their own and write their logs
    ''' there.
    ''' </summary>
    Private Shared ReadOnly _targetFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "EvralixDB")

    ''' <summary>
    ''' The service is treated as installed when a key with its name exists under HKLM Services. For
    ''' example, "MSSQL$SQLEXPRESS" looks up SYSTEM\CurrentControlSet\Services\MSSQL$SQLEXPRESS. The
    ''' state of the service is not read here.
    ''' </summary>
    Private Function ServizioWindowsEsiste(serviceName As String) As Boolean
        Dim registryPath As String = "SYSTEM\CurrentControlSet\Services\" & serviceName

        Using key = Registry.LocalMachine.OpenSubKey(registryPath)
            Return key IsNot Nothing
        End Using
    End Function

    ''' <summary>
    ''' Any step that sets e.Cancel and exits ends the application before the main form is created.
    ''' The steps run in a fixed order: configuration files, SQL reachability, first-install
    ''' database setup, legacy migration, then the licence. Each later step relies on the earlier
    ''' ones having passed.
    ''' </summary>
    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        ' Set before any message box or log is produced, so all text and number formatting in
        ' startup follows Italian rules.
        Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("it-IT")
        Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("it-IT")

        ' One stopwatch covers the whole startup. Every LogStartup line therefore shows the
        ' milliseconds elapsed since this point, not the time of each step.
        Dim sw As Stopwatch = Stopwatch.StartNew()
        LogStartup("STARTUP 01 - Inizio MyApplication_Startup", sw)

        ' Both configuration checks must pass before GetConnectionStringApplicazione is called,
        ' because that call throws when the connection entry is missing or blank.
        If Not DB_connessione.VerificaFileConfigurazioneConnessione() Then
            e.Cancel = True
            Exit Sub
        End If

        If Not ConfigAppHelper.VerificaFileConfigurazioneApplicazione() Then
            e.Cancel = True
            Exit Sub
        End If

        'controllo installazione DB 
        Dim FlagPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "EvralixDB\firstsetupAzienda.flag")
        Dim FlagPathDemo As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "EvralixDB\firstsetupAziendaDemo.flag")
        ' Either flag file marks a first install. If both exist, only the demo flag is chosen for
        ' deletion later. The normal flag then survives, and the next start takes the
        ' first-install path again.
        Dim primaInstallazione As Boolean = File.Exists(FlagPath) OrElse File.Exists(FlagPathDemo)
        Dim fileFlagDaRimuovere As String = ""

        If File.Exists(FlagPathDemo) Then
            fileFlagDaRimuovere = FlagPathDemo
        ElseIf File.Exists(FlagPath) Then
            fileFlagDaRimuovere = FlagPath
        End If

        Try
            LogStartup("STARTUP 02 - Prima verifica/avvio LocalDB se necessario", sw)
            If primaInstallazione Then
                ' The instance from the connection string is ensured only on a first install. On
                ' later starts VerificaSqlPrimaDellAvvio alone decides whether SQL Server is
                ' reachable.
                DatabaseMigrator.EnsureLocalDbInstanceFromConnectionString(GetConnectionStringApplicazione())
            End If
            LogStartup("STARTUP 03 - Dopo verifica/avvio LocalDB", sw)

            LogStartup("STARTUP 04 - Prima VerificaSqlPrimaDellAvvio", sw)
            ' This must succeed before any database work. On a first install it probes master,
            ' because the application database does not exist yet.
            VerificaSqlPrimaDellAvvio(primaInstallazione)
            LogStartup("STARTUP 05 - Dopo VerificaSqlPrimaDellAvvio", sw)

        Catch ex As Exception
            MessageBox.Show("Impossibile avviare o raggiungere SQL Server." & Environment.NewLine &
                        Environment.NewLine &
                        ex.Message,
                        "Errore SQL Server",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Error)
            e.Cancel = True
            Exit Sub
        End Try

        If primaInstallazione Then

            ' The wait form is shown while startup is still running, before the main form exists.
            ' The DoEvents calls after each update are what let it repaint.
            Dim frm As New FrmAttesaSetup()

            Try

                frm.Show()
                frm.Refresh()

                My.Application.DoEvents()

                frm.AggiornaAvanzamento(10, "Preparazione database in corso...")

                My.Application.DoEvents()

                Try
                    Dim databaseDemoPath As String = Path.Combine(
                        Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "EvralixDB"),
                        "BelbeRel.mdf")

                    ' A prefilled database file already placed in the data folder is attached
                    ' instead of running the creation script. A failed attach, or any exception in
                    ' this block, is only logged, and control falls through to the standard
                    ' creation.
                    If File.Exists(databaseDemoPath) Then
                        LogStartup("Database demo trovato in ProgramData. Avvio procedura attach database esistente.", sw)

                        ' On success the GoTo skips EseguiScriptSQL. The checks after the label
                        ' still run for both paths.
                        If DatabaseMigrator.AttachExistingDatabaseIfNeeded("BelbeRel", databaseDemoPath) Then
                            LogStartup("Attach database demo completato correttamente. Creazione database non necessaria.", sw)
                            GoTo ContinuaConfigurazioneDatabase
                        Else
                            LogStartup("Attach database demo non riuscito. Verrà eseguita la creazione standard.", sw)
                        End If
                    Else
                        LogStartup("Database demo non presente in ProgramData. Verrà eseguita la creazione standard.", sw)
                    End If
                Catch ex As Exception
                    LogStartup("Errore durante verifica database demo precompilato: " & ex.Message, sw)
                End Try

                LogStartup("STARTUP 06 - Prima EseguiScriptSQL", sw)
                EseguiScriptSQL("BelbeRel")

ContinuaConfigurazioneDatabase:

                LogStartup("STARTUP 07 - Dopo EseguiScriptSQL", sw)

                If frm IsNot Nothing AndAlso Not frm.IsDisposed Then
                    frm.AggiornaAvanzamento(90, "Verifica database creato in corso...")
                    My.Application.DoEvents()
                End If

                LogStartup("STARTUP 08 - Prima AttendiDatabaseCreato", sw)
                ' Waits up to 30 seconds for the database name to appear in sys.databases, probing
                ' through master.
                AttendiDatabaseCreato(GetConnectionStringApplicazione(), "BelbeRel", 30)
                LogStartup("STARTUP 09 - Dopo AttendiDatabaseCreato", sw)

                LogStartup("STARTUP 09.1 - Prima AttendiDatabaseOperativo", sw)
                ' Waits up to 60 seconds until table AZIENDA is visible on the real connection.
                ' This proves that the script's objects exist, not just the database.
                AttendiDatabaseOperativo(GetConnectionStringApplicazione(), "AZIENDA", 60)
                LogStartup("STARTUP 09.2 - Dopo AttendiDatabaseOperativo", sw)

                ' The flag is removed only after both waits succeed. Any earlier failure leaves it
                ' in place, so the next start retries the whole first-install setup.
                File.Delete(fileFlagDaRimuovere)

                If frm IsNot Nothing AndAlso Not frm.IsDisposed Then
                    frm.AggiornaAvanzamento(100, "Configurazione completata.")
                    My.Application.DoEvents()
                End If

                LogStartup("STARTUP 10 - Dopo blocco prima installazione / FrmAttesa chiusa", sw)

            Catch ex As Exception
                MessageBox.Show("Errore durante la configurazione iniziale del database." & Environment.NewLine &
                                Environment.NewLine &
                                ex.Message,
                                "Errore installazione",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                ' Setup failure stops the application. The Finally block still closes the wait
                ' form, whether setup succeeded or not.
                e.Cancel = True
                Exit Sub

            Finally
                If frm IsNot Nothing AndAlso Not frm.IsDisposed Then
                    frm.Close()
                End If
            End Try

        End If

        LogStartup("STARTUP 11 - Prima RunMigrationIfNeeded", sw)
        Dim effettuatomigraione As Boolean = False
        Try
            ' Any exception from the migration is treated as unsafe: it is logged, explained to
            ' the user, and startup is cancelled rather than continued on an uncertain database.
            effettuatomigraione = DatabaseMigrator.RunMigrationIfNeeded()
        Catch ex As Exception
            LogStartup("STARTUP 11.1 - Migrazione legacy non completata: " & ex.Message, sw)

            MessageBox.Show(
        "È stata rilevata una configurazione database appartenente a una versione precedente di Evralix." &
        Environment.NewLine & Environment.NewLine &
        "L'aggiornamento automatico dell'archivio non è stato completato in sicurezza." &
        Environment.NewLine &
        "Per evitare modifiche non corrette al database, il programma verrà chiuso." &
        Environment.NewLine & Environment.NewLine &
        "Contattare il supporto tecnico Evralix Software." &
        Environment.NewLine & Environment.NewLine &
        "Dettaglio:" & Environment.NewLine &
        ex.Message,
        "Aggiornamento database",
        MessageBoxButtons.OK,
        MessageBoxIcon.Error
    )

            e.Cancel = True
            Exit Sub
        End Try
        LogStartup("STARTUP 12 - Dopo RunMigrationIfNeeded", sw)

        ' A completed migration also ends this run. The user is told to contact support, and the
        ' main form is not opened.
        If effettuatomigraione Then
            MessageBox.Show("Il database è stato copiato nella nuova posizione C:\ProgramData\EvralixDB." & vbCrLf &
                            "Adesso è necessario contattare il supporto tecnico per completare l'operazione!",
                            "",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)

            ' FORZA il rilascio della connessione SQL prima che il processo muoia
            GC.Collect()
            GC.WaitForPendingFinalizers()

            e.Cancel = True
            Exit Sub
        End If

        Try

            LogStartup("STARTUP 13 - Prima controllo licenza/demo", sw)
            ' The demo check runs only when no purchased licence is found. If the demo is not
            ' valid, the activation dialog must return OK, otherwise startup is cancelled.
            If Not LicenseStorage.LicenzaAcquistataPresente() Then
                Dim demoManager As New DemoLicenseManager()
                Dim dataScadenza As Integer = 0
                Dim tipoDemo As String = ""

                If Not demoManager.IsDemoValid(dataScadenza, tipoDemo) Then
                    Using FrmAttivaLicenza As New Form_AttivaLicenza()
                        If FrmAttivaLicenza.ShowDialog() <> DialogResult.OK Then
                            e.Cancel = True
                            Exit Sub
                        End If
                    End Using
                End If
            End If

            LogStartup("STARTUP 14 - Fine MyApplication_Startup", sw)

        Catch ex As Exception
            MessageBox.Show("Errore durante il controllo della demo." & Environment.NewLine &
                            Environment.NewLine &
                            ex.Message,
                            "Errore demo",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            e.Cancel = True
        End Try
    End Sub

    ''' <summary>
    ''' Appends one line such as "[timestamp] STARTUP 03 - Dopo verifica/avvio LocalDB - 1532 ms" to
    ''' StartupTiming.log, creating the folder if needed. Every failure is swallowed, so logging can
    ''' never stop startup.
    ''' </summary>
    Private Sub LogStartup(messaggio As String, sw As Stopwatch)
        Try
            Dim logDir As String =
                Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "EvralixDB")

            If Not Directory.Exists(logDir) Then
                Directory.CreateDirectory(logDir)
            End If

            Dim logFile As String = Path.Combine(logDir, "StartupTiming.log")

            Dim riga As String =
                String.Format("[{0:yyyy-MM-dd HH:mm:ss}] {1} - {2} ms",
                              Date.Now,
                              messaggio,
                              sw.ElapsedMilliseconds)

            File.AppendAllText(logFile, riga & Environment.NewLine)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Polls sys.databases through master until nomeDatabase is listed or timeoutSecondi has
    ''' passed. The loop always makes at least one attempt. It sleeps one second after each miss or
    ''' error. Since each connection may take up to 2 seconds to fail, the real wait can exceed the
    ''' timeout. If time runs out, it throws with the last connection error appended.
    ''' </summary>
    Private Sub AttendiDatabaseCreato(
    connectionString As String,
    nomeDatabase As String,
    timeoutSecondi As Integer)

        Dim inizio As Date = Date.Now
        Dim ultimoErrore As Exception = Nothing

        Try

            Dim cs As New SqlConnectionStringBuilder(connectionString)

            ' il database da controllare non esiste
            ' quindi la connessione deve passare da master
            cs.InitialCatalog = "master"

            ' blocco breve per prova veloce
            cs.ConnectTimeout = 2

            Do

                Try

                    Using cn As New SqlConnection(cs.ConnectionString)

                        cn.Open()

                        Using cmd As New SqlCommand(
                        "SELECT COUNT(*) FROM sys.databases WHERE name = @db",
                        cn)

                            ' The name is passed as a parameter, so any characters in it are
                            ' compared literally with sys.databases.name.
                            cmd.Parameters.AddWithValue("@db", nomeDatabase)

                            Dim total As Integer =
                            Convert.ToInt32(cmd.ExecuteScalar())

                            If total > 0 Then
                                Exit Sub
                            End If

                        End Using

                    End Using

                Catch ex As Exception
                    ultimoErrore = ex
                End Try

                Threading.Thread.Sleep(1000)

            Loop While (Date.Now - inizio).TotalSeconds < timeoutSecondi

            Throw New Exception(
        "Il database " & nomeDatabase & " è stato creato ma non risulta ancora disponibile." &
        Environment.NewLine &
        If(ultimoErrore IsNot Nothing, ultimoErrore.Message, "")
    )

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Same polling scheme as AttendiDatabaseCreato, but on the unchanged application connection
    ''' string, so its own catalog and connect timeout apply. It succeeds when
    ''' INFORMATION_SCHEMA.TABLES lists a table with the given name. If the catalog does not exist
    ''' yet, Open fails, and the loop keeps retrying until the timeout.
    ''' </summary>
    Private Sub AttendiDatabaseOperativo(
    connectionString As String,
    nomeTabellaDaVerificare As String,
    timeoutSecondi As Integer)

        Dim inizio As Date = Date.Now
        Dim ultimoErrore As Exception = Nothing

        Do
            Try

                Using cn As New SqlConnection(connectionString)
                    cn.Open()

                    Dim sql As String =
                    "SELECT COUNT(*) FROM INFORMATION_SCHEMA.TABLES " &
                    "WHERE TABLE_NAME = @NomeTabella"

                    Using cmd As New SqlCommand(sql, cn)
                        cmd.Parameters.AddWithValue("@NomeTabella", nomeTabellaDaVerificare)

                        Dim total As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                        If total > 0 Then
                            Exit Sub
                        End If
                    End Using

                End Using

            Catch ex As Exception
                ultimoErrore = ex
            End Try

            Thread.Sleep(1000)

        Loop While (Date.Now - inizio).TotalSeconds < timeoutSecondi

        Throw New Exception(
        "Il database è stato creato, ma non risulta ancora operativo." & Environment.NewLine &
        "Tabella verificata: " & nomeTabellaDaVerificare & Environment.NewLine &
        If(ultimoErrore IsNot Nothing, ultimoErrore.Message, "")
    )

    End Sub

    ''' <summary>
    ''' Builds the full creation script and runs it on master in this order: validate the name,
    ''' require the script file, wait for the instance, prepend the CREATE DATABASE header, run
    ''' EliminaDatabaseFantasmaSeFileMancanti, save a copy of the final text, then execute. Any
    ''' failure is logged, dumped to erroreinfo.txt and rethrown wrapped, with the original kept as
    ''' InnerException.
    ''' </summary>
    Public Sub EseguiScriptSQL(nomeArchivio As String)

        Try
            ' A local stopwatch, so the 6.1 and 6.2 lines in the timing log measure from the start
            ' of this method, not from application startup.
            Dim sw As Stopwatch = Stopwatch.StartNew()

            ' The name becomes part of the .mdf and .ldf file names, so it must be a valid file
            ' name before any SQL is built from it.
            ValidaNomeArchivio(nomeArchivio)

            Dim scriptPath As String = System.IO.Path.Combine(
                        My.Application.Info.DirectoryPath,
                        "script",
                        "ScriptArchivioBaseAzienda.sql")

            If Not File.Exists(scriptPath) Then
                Throw New FileNotFoundException("File script base non trovato.", scriptPath)
            End If

            Dim csMaster As String =
        CreaConnectionStringMaster(GetConnectionStringApplicazione())

            ' L’istanza deve essere viva.
            ' Il database può non esistere ancora.
            AttendiDatabaseCreato(csMaster, "master", 20)

            Dim testoHeader As String =
        CreaHeaderDatabaseCompleto(nomeArchivio)

            Dim scriptContent As String =
        File.ReadAllText(scriptPath, System.Text.Encoding.UTF8)

            Dim scriptFinale As String =
        testoHeader & Environment.NewLine & scriptContent

            DatabaseMigrator.EliminaDatabaseFantasmaSeFileMancanti(
    csMaster,
    nomeArchivio,
    _targetFolder
)

            ' This write sits inside the outer Try. If the folder cannot be written, the creation
            ' is aborted and reported like a script error.
            File.WriteAllText(
        Path.Combine(_targetFolder, "debug_script_eseguito.sql"),
        scriptFinale,
        System.Text.Encoding.UTF8
    )

            LogStartup("STARTUP 6.1 - Prima di EseguiScriptSqlDaTesto - creazione database", sw)

            ' La esegue sulla connessione master
            EseguiScriptSqlDaTesto(csMaster, scriptFinale)

            LogStartup("STARTUP 6.2 - Fine  di EseguiScriptSqlDaTesto - creazione database", sw)

        Catch ex As Exception
            ModuloLog.LogErrore(ex)
            Try
                ' Best effort: if the dump itself fails, that error is discarded so the original
                ' exception is the one rethrown.
                File.WriteAllText(Path.Combine(_targetFolder, "erroreinfo.txt"), ex.ToString(), System.Text.Encoding.UTF8)
            Catch
            End Try

            Throw New Exception(
            "Errore durante la creazione iniziale del database." & Environment.NewLine &
            Environment.NewLine &
            ex.Message,
            ex
        )
        End Try
    End Sub

    ''' <summary>
    ''' Any line made only of GO, in any letter case and with surrounding spaces, ends a batch, even
    ''' if it sits inside a string literal or comment. "GO 5" is not matched and stays inside the
    ''' batch text. Blank pieces are skipped, so the batch numbers in the log count only executed
    ''' batches.
    ''' </summary>
    Private Shared Sub EseguiScriptSqlDaTesto(connectionString As String, script As String)
        ' Divide lo script nei blocchi GO.
        ' GO deve stare sulla propria riga.
        Dim batch As String() =
Regex.Split(script,
            "^\s*GO\s*$",
            RegexOptions.IgnoreCase Or RegexOptions.Multiline)
        ' All batches share this one connection. The "USE" batch from the header therefore
        ' switches the database for every script batch that follows. Running batches on separate
        ' connections would put them back in master.
        Using cn As New SqlConnection(connectionString)
            cn.Open()

            Dim totaleBatch As Integer = 0

            For Each singoloBatch As String In batch
                If Not String.IsNullOrWhiteSpace(singoloBatch) Then
                    totaleBatch += 1

                    Dim swBatch As Stopwatch = Stopwatch.StartNew()

                    LogStartupSql("BATCH " & totaleBatch & " - INIZIO - Lunghezza testo: " & singoloBatch.Length)

                    Try
                        Using cmd As New SqlCommand(singoloBatch, cn)
                            ' A timeout of zero removes the command time limit, so long DDL
                            ' batches are never cut off.
                            cmd.CommandTimeout = 0
                            cmd.ExecuteNonQuery()
                        End Using

                        swBatch.Stop()

                        LogStartupSql("BATCH " & totaleBatch & " - FINE OK - Durata: " & swBatch.ElapsedMilliseconds & " ms")

                    Catch ex As Exception
                        swBatch.Stop()

                        LogStartupSql("BATCH " & totaleBatch & " - ERRORE - Durata: " & swBatch.ElapsedMilliseconds & " ms - " & ex.Message)

                        ' The first failing batch stops the run. Batches already executed are not
                        ' undone.
                        Throw
                    End Try
                End If
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Same best-effort scheme as LogStartup, but written to StartupSqlBatch.log, with no elapsed
    ''' time. Per-batch durations come from the caller's own stopwatch.
    ''' </summary>
    Private Shared Sub LogStartupSql(messaggio As String)
        Try
            Dim logDir As String =
        Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "EvralixDB")

            If Not Directory.Exists(logDir) Then
                Directory.CreateDirectory(logDir)
            End If

            Dim logFile As String =
        Path.Combine(logDir, "StartupSqlBatch.log")

            Dim riga As String =
        String.Format("[{0:yyyy-MM-dd HH:mm:ss}] {1}", DateTime.Now, messaggio)

            File.AppendAllText(logFile, riga & Environment.NewLine)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Bracket-quotes an identifier and doubles any closing bracket, for example "a]b" becomes
    ''' "[a]]b]".
    ''' </summary>
    Private Shared Function SqlName(nome As String) As String
        Return "[" & nome.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Escapes text for an N'...' literal by doubling single quotes, for example "O'Neil" becomes
    ''' "O''Neil". Nothing gives an empty string.
    ''' </summary>
    Private Shared Function SqlString(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' For "BelbeRel" the header creates BelbeRel.mdf (5 MB, growing by 5 MB) and
    ''' BelbeRel_log.ldf (2 MB, growing by 2 MB) in the shared data folder. The DB_ID guard makes
    ''' it do nothing when the database already exists. The USE statement is in its own batch, so it
    ''' runs only after the creation batch has completed.
    ''' </summary>
    Private Shared Function CreaHeaderDatabaseCompleto(nomeDatabase As String) As String
        Dim mdfPath As String =
        Path.Combine(_targetFolder, nomeDatabase & ".mdf")

        Dim ldfPath As String =
        Path.Combine(_targetFolder, nomeDatabase & "_log.ldf")

        Dim sb As New Text.StringBuilder()

        sb.AppendLine("IF DB_ID(N'" & SqlString(nomeDatabase) & "') IS NULL")
        sb.AppendLine("BEGIN")
        sb.AppendLine("    CREATE DATABASE " & SqlName(nomeDatabase))
        sb.AppendLine("    ON PRIMARY (")
        sb.AppendLine("        NAME = N'" & SqlString(nomeDatabase) & "',")
        sb.AppendLine("        FILENAME = N'" & SqlString(mdfPath) & "',")
        sb.AppendLine("        SIZE = 5MB,")
        sb.AppendLine("        FILEGROWTH = 5MB")
        sb.AppendLine("    )")
        sb.AppendLine("    LOG ON (")
        sb.AppendLine("        NAME = N'" & SqlString(nomeDatabase & "_log") & "',")
        sb.AppendLine("        FILENAME = N'" & SqlString(ldfPath) & "',")
        sb.AppendLine("        SIZE = 2MB,")
        sb.AppendLine("        FILEGROWTH = 2MB")
        sb.AppendLine("    );")
        sb.AppendLine("END")
        sb.AppendLine("GO")
        sb.AppendLine()
        sb.AppendLine("USE " & SqlName(nomeDatabase))
        sb.AppendLine("GO")

        Return sb.ToString()
    End Function
    Private Shared Function EscapeSqlIdentifier(value As String) As String
        If value Is Nothing Then
            Return ""
        End If

        Return value.Replace("]", "]]")
    End Function

    ''' <summary>
    ''' Characters such as "]" or "'" pass this check, because they are valid in file names. SqlName
    ''' and SqlString escape them in the SQL built later.
    ''' </summary>
    Private Shared Sub ValidaNomeArchivio(nomeArchivio As String)
        If String.IsNullOrWhiteSpace(nomeArchivio) Then
            Throw New Exception("Il nome archivio non può essere vuoto.")
        End If

        For Each lettera In Path.GetInvalidFileNameChars()
            If nomeArchivio.Contains(lettera) Then
                Throw New Exception("Il nome archivio contiene caratteri non validi: " & lettera)
            End If
        Next
    End Sub


    'Funziona solo se l'eccezione è generata da un thread diverso dal thread principale, ovvero quello che processa l'interfaccia utente.
    Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        ' The exception is logged only when one is present. The message box is shown in every
        ' case.
        Dim ex As Exception = e.Exception
        If ex IsNot Nothing Then LogErrore(ex)
        MessageBox.Show("Errore Imprevisto. Il programma si chiuderà automaticamente." & vbCrLf &
                        "Vuoi segnalare con una email questo errore all'assistenza? ", "Attenzione!", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
    End Sub
    'Quando invece è generata dal thread principale.
    Private Sub MyApplication_ThreadException(sender As Object, e As System.Threading.ThreadExceptionEventArgs) Handles Me.ThreadException
        ' MyApplication_ThreadException receives events from the ThreadException event declared at
        ' the top of the class and only logs them.
        LogErrore(e.Exception)
    End Sub

    ''' <summary>
    ''' Decides how to probe SQL Server from the data source. For ".\SQLEXPRESS" the instance is
    ''' local and not LocalDB, so the MSSQL$SQLEXPRESS service is checked and started first. For
    ''' "(LocalDB)\MSSQLLocalDB" no service is touched. The probe then waits up to 90 seconds, and
    ''' any error is rethrown with a common prefix.
    ''' </summary>
    Private Sub VerificaSqlPrimaDellAvvio(primaInstallazione As Boolean)
        Try
            Dim connectionString As String = GetConnectionStringApplicazione()
            Dim csBuilder As New SqlClient.SqlConnectionStringBuilder(connectionString)

            Dim dataSource As String = csBuilder.DataSource
            ' Despite its name, this is true only for LocalDB data sources. It is what excludes
            ' LocalDB from the Windows service start.
            Dim connessioneLocale As Boolean = IsLocalDbDataSource(dataSource)

            Dim usaIstanzaLocale As Boolean =
            IsDataSourceLocale(dataSource) OrElse
            IsLocalDbDataSource(dataSource)

            Dim usaFileMdf As Boolean =
            csBuilder.ContainsKey("AttachDbFilename") AndAlso
            Not String.IsNullOrWhiteSpace(csBuilder.AttachDBFilename)

            Dim userInstance As Boolean = False
            If csBuilder.ContainsKey("User Instance") Then
                userInstance = csBuilder.UserInstance
            End If

            ' MDF or User Instance settings count only for non-LocalDB sources. With LocalDB the
            ' real connection string is probed, unless this is a first install.
            Dim usaMdfOuUserInstance As Boolean =
            Not IsLocalDbDataSource(dataSource) AndAlso
            (usaFileMdf OrElse userInstance)

            ' 1. Se punta a SQL locale (non LocalDB), verifica e prova ad avviare il servizio SQL.
            If usaIstanzaLocale AndAlso Not connessioneLocale Then
                AvviaServizioSqlLocaleSeNecessario(dataSource)
            End If

            ' 2. Connessione di verifica.
            ' Solo prima installazione / MDF / User Instance usiamo master.
            ' Gli archivi AZIENDA vanno verificati sulla connessione reale.
            Dim connectionStringVerifica As String

            If primaInstallazione OrElse usaMdfOuUserInstance Then
                connectionStringVerifica = CreaConnectionStringMaster(connectionString)
            Else
                connectionStringVerifica = connectionString
            End If

            ' 3. Attendi che SQL Server sia realmente pronto.
            AttendiSqlDisponibile(connectionStringVerifica, 90, usaIstanzaLocale)

        Catch ex As Exception
            Throw New Exception(
            "Errore durante la verifica preliminare di SQL Server." & Environment.NewLine &
            Environment.NewLine &
            ex.Message,
            ex
        )
        End Try
    End Sub
    ''' <summary>
    ''' Every call reads the named entry again. A missing entry and a blank value throw different
    ''' messages, and callers inside startup turn them into cancellation.
    ''' </summary>
    Private Function GetConnectionStringApplicazione() As String
        Dim connectionString As ConnectionStringSettings =
            ConfigurationManager.ConnectionStrings(
                "GalsaNor.My.MySettings.BelbeRelConnectionString")

        If connectionString Is Nothing Then
            Throw New Exception("Stringa di connessione non trovata nel file di configurazione.")
        End If

        If String.IsNullOrWhiteSpace(connectionString.ConnectionString) Then
            Throw New Exception("Stringa di connessione vuota.")
        End If

        Return connectionString.ConnectionString
    End Function

    ''' <summary>
    ''' A case-insensitive prefix test after trimming, so "(localdb)\v11.0" matches but
    ''' "server\(LocalDB)" does not.
    ''' </summary>
    Private Function IsLocalDbDataSource(dataSource As String) As Boolean
        If String.IsNullOrWhiteSpace(dataSource) Then Return False

        Return dataSource.Trim().StartsWith("(LocalDB)", StringComparison.OrdinalIgnoreCase)
    End Function

    Private Function IsDataSourceLocale(dataSource As String) As Boolean
        If String.IsNullOrWhiteSpace(dataSource) Then Return False

        Dim ds As String = dataSource.Trim().ToLowerInvariant()

        If ds.StartsWith("tcp:") Then
            ds = ds.Substring(4)
        End If

        If ds.Contains(",") Then
            ds = ds.Substring(0, ds.IndexOf(","c))
        End If

        Dim servername As String = ds

        If ds.Contains("\") Then
            servername = ds.Substring(0, ds.IndexOf("\"c))
        End If

        servername = servername.Trim()

        If servername = "." Then Return True
        If servername = "(local)" Then Return True
        If servername = "localhost" Then Return True
        If servername = "127.0.0.1" Then Return True
        If servername = Environment.MachineName.ToLowerInvariant() Then Return True

        Return False
    End Function

    ''' <summary>
    ''' No instance name maps to the default service MSSQLSERVER, and a named instance maps to
    ''' MSSQL$ plus its name. A missing service throws at once. A stopped one is started through
    ''' sc.exe, given 5 seconds, and queried again; if it is still not running, that throws.
    ''' </summary>
    Private Sub AvviaServizioSqlLocaleSeNecessario(dataSource As String)
        Dim instanceName As String = RicavaNomeIstanza(dataSource)

        Dim serviceName As String
        If String.IsNullOrWhiteSpace(instanceName) Then
            serviceName = "MSSQLSERVER"
        Else
            serviceName = "MSSQL$" & instanceName
        End If

        ' The check reads the registry before any sc.exe call, so a missing service gets its own
        ' message showing the service name, data source and instance that were derived.
        If Not ServizioWindowsEsiste(serviceName) Then
            Throw New Exception(
            "Il servizio SQL locale non risulta installato." & Environment.NewLine &
            "Nome servizio cercato: " & serviceName & Environment.NewLine &
            "DataSource letto: " & dataSource & Environment.NewLine &
            "Istanza ricavata: " & instanceName
        )
        End If

        ' Il servizio esiste.
        ' Ora verifichiamo se è attivo.
        If Not ServizioRisultaRunningConSc(serviceName) Then

            MessageBox.Show(
    "Il servizio SQL Server risultava non avviato." & Environment.NewLine &
    Environment.NewLine &
    "Il gestionale tenterà automaticamente di ripristinarlo.",
    "Ripristino SQL Server",
    MessageBoxButtons.OK,
    MessageBoxIcon.Information
)

            Dim outputAvvio As String = ""

            If Not AvviaServizioConSc(serviceName, outputAvvio) Then
                Throw New Exception(
    "Il servizio SQL Server esiste, ma non è stato possibile avviarlo automaticamente." & Environment.NewLine &
    Environment.NewLine &
    "Nome servizio: " & serviceName & Environment.NewLine &
    Environment.NewLine &
    "Per consentire il ripristino automatico del servizio SQL Server," & Environment.NewLine &
    "riavviare temporaneamente il gestionale come amministratore." & Environment.NewLine &
    Environment.NewLine &
    "Dettaglio tecnico:" & Environment.NewLine &
    outputAvvio
)
            End If

            ' Attende qualche secondo per dare tempo al servizio di completare l'avvio.
            Threading.Thread.Sleep(5000)

            If ServizioRisultaRunningConSc(serviceName) Then
                MessageBox.Show(
        "Il servizio SQL Server è stato ripristinato correttamente." & Environment.NewLine &
        Environment.NewLine &
        "L'applicazione proseguirà normalmente.",
        "SQL Server ripristinato",
        MessageBoxButtons.OK,
        MessageBoxIcon.Information
    )
                Exit Sub
            Else
                Throw New Exception(
        "Il servizio SQL Server è stato avviato, ma non risulta ancora operativo." & Environment.NewLine &
        "Nome servizio: " & serviceName
    )
            End If

        End If

    End Sub
    ''' <summary>
    ''' Existence is judged by "SERVICE_NAME:" appearing anywhere in the combined output of "sc
    ''' query".
    ''' </summary>
    Private Function ServizioEsisteConSc(serviceName As String) As Boolean
        Dim output As String = EseguiComandoSc("query """ & serviceName & """")

        Return output.IndexOf("SERVICE_NAME:", StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    ''' <summary>
    ''' Running is judged by "RUNNING" appearing anywhere in the combined standard and error output
    ''' of "sc query".
    ''' </summary>
    Private Function ServizioRisultaRunningConSc(serviceName As String) As Boolean
        Dim output As String = EseguiComandoSc("query """ & serviceName & """")

        Return output.IndexOf("RUNNING", StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    ''' <summary>
    ''' outputSc returns the raw sc.exe text, which the caller shows in its error message. RUNNING,
    ''' START_PENDING or an already-running message in English or Italian count as success straight
    ''' away. Otherwise the service is queried once more after 3 seconds.
    ''' </summary>
    Private Function AvviaServizioConSc(serviceName As String, ByRef outputSc As String) As Boolean
        outputSc = EseguiComandoSc("start """ & serviceName & """")

        If outputSc.IndexOf("RUNNING", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Return True
        End If

        If outputSc.IndexOf("START_PENDING", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Return True
        End If

        ' Alcuni sistemi restituiscono un messaggio in italiano o già attivo
        If outputSc.IndexOf("already running", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Return True
        End If

        If outputSc.IndexOf("già stato avviato", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Return True
        End If

        ' Verifica finale
        Threading.Thread.Sleep(3000)

        If ServizioRisultaRunningConSc(serviceName) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Runs sc.exe hidden, with no shell, and returns standard output followed by error output on a
    ''' new line. It reads both to the end and waits for exit, so the text is complete when
    ''' returned.
    ''' </summary>
    Private Function EseguiComandoSc(argomenti As String) As String
        Using proc As Process = Process.Start(
        New ProcessStartInfo() With {
            .FileName = "sc.exe",
            .Arguments = argomenti,
            .UseShellExecute = False,
            .RedirectStandardOutput = True,
            .RedirectStandardError = True,
            .CreateNoWindow = True
        }
    )

            Dim outputStandard As String = proc.StandardOutput.ReadToEnd()
            Dim outputErrori As String = proc.StandardError.ReadToEnd()

            proc.WaitForExit()

            Return outputStandard & Environment.NewLine & outputErrori
        End Using
    End Function
    ''' <summary>
    ''' Returns everything after the first backslash, once any "tcp:" prefix and ",port" suffix are
    ''' removed. A data source with no backslash gives an empty string, which callers read as the
    ''' default instance.
    ''' </summary>
    Private Function RicavaNomeIstanza(dataSource As String) As String
        If String.IsNullOrWhiteSpace(dataSource) Then
            Return ""
        End If

        Dim ds As String = dataSource.Trim()

        ' Rimuove tcp:
        If ds.StartsWith("tcp:", StringComparison.OrdinalIgnoreCase) Then
            ds = ds.Substring(4)
        End If

        ' Rimuove porta finale: 203.0.113.10,1433
        If ds.Contains(",") Then
            ds = ds.Substring(0, ds.IndexOf(","c))
        End If

        ' (localdb)\EvraLix -> EvraLix
        ' (local)\EVRALIX -> EVRALIX
        ' PC\EVRALIX -> EVRALIX
        If ds.Contains("\") Then
            Return ds.Substring(ds.IndexOf("\"c) + 1).Trim()
        End If

        Return ""
    End Function
    ''' <summary>
    ''' Turns the application connection string into a master probe: the file-attach and
    ''' user-instance settings are dropped, the catalog is set to master, and the connect timeout is
    ''' set to 3 seconds. It can then open before the application database exists. Encrypt and
    ''' TrustServerCertificate are overridden only when the builder reports those keys.
    ''' </summary>
    Private Function CreaConnectionStringMaster(connectionString As String) As String
        Dim csBuilder As New SqlClient.SqlConnectionStringBuilder(connectionString)

        If csBuilder.ContainsKey("AttachDbFilename") Then
            csBuilder.Remove("AttachDbFilename")
        End If

        If csBuilder.ContainsKey("User Instance") Then
            csBuilder.Remove("User Instance")
        End If

        csBuilder.InitialCatalog = "master"
        csBuilder.ConnectTimeout = 3

        If csBuilder.ContainsKey("Encrypt") Then
            csBuilder.Encrypt = False
        End If

        If csBuilder.ContainsKey("TrustServerCertificate") Then
            csBuilder.TrustServerCertificate = True
        End If

        Return csBuilder.ConnectionString
    End Function

    ''' <summary>
    ''' Returns on the first successful Open and sleeps 2 seconds only after a failure. With a
    ''' 3-second connect timeout, each failed round takes about 5 seconds. The local or network
    ''' wording of the final error depends only on connessioneLocale, and the last connection error
    ''' is appended to it.
    ''' </summary>
    Private Sub AttendiSqlDisponibile(connectionString As String, timeoutSecondi As Integer, connessioneLocale As Boolean)
        Dim inizio As DateTime = DateTime.Now
        Dim ultimoErrore As Exception = Nothing

        Do
            Try
                Using cn As New SqlClient.SqlConnection(connectionString)
                    cn.Open()
                    Exit Sub
                End Using

            Catch ex As Exception
                ultimoErrore = ex
                Threading.Thread.Sleep(2000)
            End Try

        Loop While (DateTime.Now - inizio).TotalSeconds < timeoutSecondi

        Dim messaggio As String

        If connessioneLocale Then
            messaggio =
            "SQL Server locale non risponde entro il tempo previsto." & Environment.NewLine &
            "Verificare che il servizio SQL Server sia installato e avviato."
        Else
            messaggio =
            "SQL Server di rete non è raggiungibile." & Environment.NewLine &
            "Verificare che il PC/server sia acceso, raggiungibile in rete e che SQL Server sia avviato."
        End If

        If ultimoErrore IsNot Nothing Then
            messaggio &= Environment.NewLine & Environment.NewLine & ultimoErrore.Message
        End If

        Throw New Exception(messaggio)
    End Sub

    ''' <summary>
    ''' Unlike the startup probe, this tries the real connection string for up to 10 seconds, so it
    ''' also fails when the application database itself is unavailable. It returns False instead of
    ''' throwing, and shows the reason only when mostraMessaggio is True.
    ''' </summary>
    Public Function TestConnessioneSqlCorrente(Optional mostraMessaggio As Boolean = True) As Boolean
        Try
            Dim connectionString As String = GetConnectionStringApplicazione()

            Dim csBuilder As New SqlClient.SqlConnectionStringBuilder(connectionString)

            AttendiSqlDisponibile(
            connectionString,
            10,
            IsDataSourceLocale(csBuilder.DataSource) OrElse IsLocalDbDataSource(csBuilder.DataSource)
        )

            Return True

        Catch ex As Exception
            If mostraMessaggio Then
                MessageBox.Show(
                "Connessione al database non disponibile." & Environment.NewLine &
                Environment.NewLine &
                ex.Message,
                "Verifica connessione",
                MessageBoxButtons.OK,
                MessageBoxIcon.Warning
            )
            End If

            Return False
        End Try
    End Function

End Class
End Namespace
