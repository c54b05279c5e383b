Imports System.IO
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports System.Text

''' <summary>
''' Dialog that creates a new company archive. The UI thread validates the name, creates and scripts
''' the SQL Server database and registers it. BackgroundWorker1 then fills the new database with
''' copied parameters and size/colour rows, and the completion handler writes the archive's config
''' files and closes the form.
''' </summary>
Public Class InsnuovoArchivio
    Public intIDAzienda_Selezionata As Integer

    Dim intProcessoOK As Integer
    Dim pathCartellaDBLocale As String

    ''' <summary>
    ''' Connection string pointing at the new database. CreaArchivio builds it from the current
    ''' connection string, and RunWorkerCompleted passes it on to chiudiProcessoSqlServer.
    ''' </summary>
    Dim strPathNuovoArchivio As String
    ''' <summary>
    ''' Sanitised archive name (trimmed, spaces turned into underscores). It is used as the database
    ''' name, the AZIENDA.NomeArchivio value and the folder name. It is set on the UI thread before
    ''' RunWorkerAsync and only read by the worker afterwards.
    ''' </summary>
    Dim strNomeNuovoArchivio As String
    Dim strRagSociale As String
    Dim strPiva As String
    Dim strNomeArchivioPrincipaleCorrente As String
    ''' <summary>
    ''' Set to False by CreaArchivio just before it is tested, so on this path the company is always
    ''' registered in the main database.
    ''' </summary>
    Dim bitModifica As Boolean

    ''' <summary>
    ''' Number of TabTaglie rows. The worker writes it before its first ReportProgress, and
    ''' ProgressChanged uses it as the bar's Maximum.
    ''' </summary>
    Dim _contaRecordDS As Integer


    Dim clcont As New ClScrittureContabili

    Private Sub InsnuovoArchivio_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
    End Sub

    Private Sub InsnuovoArchivio_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtNomeArchivio.Focus()
    End Sub
    Private Sub btnCrea_Click(sender As Object, e As EventArgs) Handles btnCrea.Click
        CreaArchivio()
    End Sub
    ''' <summary>
    ''' Runs the whole creation in a fixed order: validate, create the database, derive its
    ''' connection string, register it in the main database, run the base script, run the archive
    ''' update on it (with the connection switched to it and back), refresh the owner's grid, then
    ''' start the worker. Steps are not undone on failure: an exception after
    ''' CreaNuovoDB leaves the database already created, and one after the insert leaves the AZIENDA
    ''' row in place. The outer Catch only shows the message and restores the cursor.
    ''' </summary>
    Private Sub CreaArchivio()
        Try
            If BackgroundWorker1.IsBusy Then Return
            strNomeNuovoArchivio = Trim(txtNomeArchivio.Text)

            ' The name is trimmed first, so a name made only of spaces counts as empty here.
            If VerificaLunghezzaNulla.Len2(strNomeNuovoArchivio) = 0 Then
                MessageBox.Show("Nome Archivio non inserito", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtNomeArchivio.Focus()
                Return
            End If

            If VerificaLunghezzaNulla.Len2(txtRagSociale.Text) = 0 Then
                MessageBox.Show("Ragione Sociale non inserita", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtRagSociale.Focus()
                Return
            End If

            ' The reserved name is compared after trimming but before spaces are replaced.
            If strNomeNuovoArchivio = "BelbeRel" Then
                MessageBox.Show("Non è possibile utilizzare il nome dell'Archivio principale!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtNomeArchivio.Focus()
                Return
            End If

            ' Spaces become underscores before the duplicate check, so "Negozio Roma" is checked
            ' and created as "Negozio_Roma". Any count above zero in the main database's AZIENDA
            ' table blocks the name.
            strNomeNuovoArchivio = strNomeNuovoArchivio.Replace(" ", "_")
            Dim intRis = SQL_ContaNomiDatabase(strNomeNuovoArchivio)
            If intRis > 0 Then
                MessageBox.Show("Nome Archivio già presente", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtNomeArchivio.Focus()
                Return
            End If

            strRagSociale = Trim(txtRagSociale.Text)
            strPiva = Trim(txtPiva.Text)
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()

            bitModifica = False

            ' The database must exist before its connection string is derived and the base script
            ' is run against it.
            CreaNuovoDB(strNomeNuovoArchivio) 'CREA NUOVO DATABASE SU SQLEXPRESS

            ' Sets the global current company to the AZIENDA row with the smallest IDAzienda. The
            ' next line reads that row's archive name, which serves as the template for the
            ' connection string.
            VariabiliGlobali.intIDAziendaCorrente = VariabiliGlobali.cl._sqlScalar_int("SELECT MIN(IDAzienda) AS UltimoID FROM AZIENDA", Nothing)
            Dim strNomeMinArchivio = VariabiliGlobali.cl.sqlScalar_str("SELECT NomeArchivio FROM AZIENDA WHERE IDAzienda ='" & VariabiliGlobali.intIDAziendaCorrente & "'")

            ' String.Replace swaps every occurrence of the template name. For example, with
            ' template archive "Alfa" and new archive "Negozio_Roma", "...Initial
            ' Catalog=Alfa;..." becomes "...Initial Catalog=Negozio_Roma;...".
            strPathNuovoArchivio = DB_connessione.GetConnectionString.Replace(strNomeMinArchivio, strNomeNuovoArchivio)


            If Not bitModifica Then
                ' Inserts the new company (name, VAT number, archive name) into AZIENDA of the
                ' main database, so the next duplicate check will find it.
                Sql_ScriviAziendaInBelbeRel(strNomeNuovoArchivio, Trim(strRagSociale), Trim(strPiva))
            End If

            'CREA TUTTE LE TABELLE RIMANENTI PRENDENDOLE DA UN FILE .sql di testo
            EsecuzioneProceduresuFIleSql(strNomeNuovoArchivio)

            'AGGIORNA IL NUOVO ARCHIVIO COME L'AGGIORNAMENTO FA CON L'ARCHIVIO PRINCIPALE (TABELLE DEI COMUNI E DEGLI STATI, CODIFICHE...): IL WORKER LO DICHIARA POI AGGIORNATO
            Dim strConnessioneCorrente As String = DB_connessione.GetConnectionString
            DB_connessione.CambiaStringaDiConnessione(strPathNuovoArchivio)
            Try
                Using agg As New FormAggiornamenti
                    agg.ProceduraAggiornamento(0)
                End Using
            Finally
                DB_connessione.CambiaStringaDiConnessione(strConnessioneCorrente)
            End Try

            ' Owner must be a FrmSelezionaArchiviDB. Otherwise the cast throws and the outer Catch
            ' reports it after the database has already been created.
            CType(Owner, FrmSelezionaArchiviDB).PopolaDatagrid(strNomeArchivioPrincipaleCorrente) ' AGGIORNA LA DATAGRIG NEL FORM 'FrmSelezionaArchiviDB'

            Me.Cursor = Cursors.Default
            Attendere.Close()


            Try
                ' The worker starts only if it is idle. The remaining steps continue in DoWork and
                ' RunWorkerCompleted, not here.
                If BackgroundWorker1.IsBusy = False Then
                    ProgressBar1.Visible = True
                    If BackgroundWorker1.IsBusy <> True Then
                        ' Start the asynchronous operation.
                        BackgroundWorker1.RunWorkerAsync()
                    End If
                End If


            Catch ex As Exception
                ' An error while starting the worker is swallowed here: only the cursor and the
                ' wait form are reset.
                Me.Cursor = Cursors.Default
                Attendere.Close()

            End Try

        Catch ex As Exception
            MessageBox.Show(ex.Message) 'Visualizza l'errore
            Me.Cursor = Cursors.Default
            Attendere.Close()

        End Try
    End Sub

#Region "BACKGROND WORKER __ INIZIO"
    ''' <summary>
    ''' Runs on a worker thread and reads the fields CreaArchivio set beforehand. It overwrites
    ''' AZIENDA in the new database with the entered data. It copies the VAT rate parameter from the
    ''' main database and stamps the application version. It then inserts one enabled row for every
    ''' size/colour pair, reporting progress once per size.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        BackgroundWorker1.WorkerReportsProgress = True

        'MODIFICA LA TABELLA AZIENDA DEL NUOVO ARCHIVIO CON I DATI INSERITI
        Dim strSql As String = "USE [" & EscapeSqlIdentifier(strNomeNuovoArchivio) & "]" & vbNewLine &
          "UPDATE AZIENDA SET Denominazione = @Denominazione, " & "PartitaIVA = @PartitaIVA, " & "NomeArchivio = @NomeArchivio"

        ' The UPDATE has no WHERE clause, so every AZIENDA row created by the base script gets the
        ' entered name, VAT number and archive name. The USE prefix switches this connection to
        ' the new database for the statement.
        Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim command As New SqlClient.SqlCommand(strSql, conn)
            command.Parameters.AddWithValue("@Denominazione", Trim(strRagSociale))
            command.Parameters.AddWithValue("@PartitaIVA", strPiva)
            command.Parameters.AddWithValue("@NomeArchivio", strNomeNuovoArchivio)
            conn.Open()
            Dim rowsAffected As Int32 = command.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            conn.Close()
        End Using

        'RICAVA IL VALORE DI DEFAULT DEL PARAMETRO DELL'ALIQUOTA IVA 
        Dim dato As Integer
        Dim intIDAziendaPrimoRec As Integer

        'ESTRAE IL VALORE PREDEFINITO DI TUTTI I DATABASE
        intIDAziendaPrimoRec = VariabiliGlobali.cl._sqlScalar_intBelbeRel("SELECT MIN(IDAzienda) AS PrimoID FROM AZIENDA", Mod_CreaFileConfig._connectStringBelbeRel()) 'ESTRAE IL PRIMO ID (DELL'AZIENDA INSERITA NELL'ARCHIVIO PPRINCIPALE)

        ' Reads AliquotaPredef of the company with the smallest IDAzienda in the main database.
        ' That value becomes the default for the new archive.
        dato = VariabiliGlobali.cl._sqlScalar_intBelbeRel("SELECT AliquotaPredef FROM TAB_PARAMETRI WHERE IDAzienda ='" & intIDAziendaPrimoRec & "'", Mod_CreaFileConfig._connectStringBelbeRel())

        Dim strVersioneAppl As String = Application.ProductVersion

        'AGGORNA TUTTI I RECORD DEL NUOVO DATABASE CON I VALORI DALL'ARCHIVIO PRINCIPALE
        strSql = "USE [" & EscapeSqlIdentifier(strNomeNuovoArchivio) & "]" & vbNewLine &
                  "UPDATE TAB_PARAMETRI " +
                             "  SET [AliquotaPredef] = '" & dato & "' " +
                             ",[NumVersione] = '" & (strVersioneAppl) & "'"

        ' Again with no WHERE clause, so every TAB_PARAMETRI row in the new database receives the
        ' copied rate and the running application's ProductVersion.
        VariabiliGlobali.cl.UpdateSql(strSql, DB_connessione.GetConnectionString)


        Dim cnnSQr As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)

        ' Both tables are read through the same connection, which is opened and closed around each
        ' Fill. Each adapter's command starts with USE, so it reads the new database's tables.
        Dim cmdSqlTaglie As New SqlClient.SqlDataAdapter("USE [" & EscapeSqlIdentifier(strNomeNuovoArchivio) & "]" & vbNewLine & "SELECT * FROM TabTaglie", cnnSQr)
        Dim dtTaglie As New DataSet
        cnnSQr.Open()
        cmdSqlTaglie.Fill(dtTaglie, "TabTaglie")
        cnnSQr.Close()

        Dim cmdSqlColori As New SqlClient.SqlDataAdapter("USE [" & EscapeSqlIdentifier(strNomeNuovoArchivio) & "]" & vbNewLine & "SELECT * FROM TabColori", cnnSQr)
        Dim dtColori As New DataSet
        cnnSQr.Open()
        cmdSqlColori.Fill(dtColori, "TabColori")
        cnnSQr.Close()

        ' The progress unit is one size, not one insert. With 3 sizes and 4 colours, 12 rows are
        ' inserted, and the bar goes 1, 2, 3 out of a maximum of 3.
        _contaRecordDS = dtTaglie.Tables(0).Rows.Count

        Dim Conta As Integer = 0

        ' Cancellation is checked only at the start of each size. A CancelAsync during a size's
        ' colour loop lets that size's inserts finish, and rows already inserted stay in the
        ' database.
        For i = 0 To dtTaglie.Tables(0).Rows.Count - 1
            BackgroundWorker1.WorkerSupportsCancellation = True
            ' Cancel the asynchronous operation.
            If BackgroundWorker1.CancellationPending Then
                e.Cancel = True
                BackgroundWorker1.ReportProgress(0)
                Exit Sub
            End If

            Dim rTaglie = CInt(dtTaglie.Tables(0).Rows(i).Item("IDTaglia"))

            For j = 0 To dtColori.Tables(0).Rows.Count - 1
                Dim rColori = CInt(dtColori.Tables(0).Rows(j).Item("IDColore"))

                Dim strInsert As String
                Dim bitAbilit As Boolean = True
                ' The Boolean is concatenated as the text 'True', which SQL Server converts to bit
                ' 1, so every pair starts enabled. For example, size 2 with colour 5 inserts
                ' ('5','2','True').
                strInsert = "USE [" & EscapeSqlIdentifier(strNomeNuovoArchivio) & "]" & vbNewLine &
                 " INSERT INTO TabColoriAbilitatiXTaglie ([IDColore], [IDTaglia], [Abilitato]) VALUES ('" & rColori & "','" & rTaglie & "','" & bitAbilit & "');"
                VariabiliGlobali.cl._sql_comando(strInsert, "")

            Next
            Conta = Conta + 1
            ' The value passed here is the count of finished sizes. ProgressChanged reads it from
            ' ProgressPercentage and uses it directly as the bar value, not as a percentage.
            BackgroundWorker1.ReportProgress(Conta)
        Next

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Maximum is set before Value on every report, so a Value up to
    ''' _contaRecordDS stays within range.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Try
            lblAvanzamento.Visible = True
            ProgressBar1.Visible = True
            ProgressBar1.Maximum = _contaRecordDS
            ProgressBar1.Value = e.ProgressPercentage
            lblAvanzamento.Text = "Stato aggiornamento tabelle " & e.ProgressPercentage & " su " & _contaRecordDS
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread after DoWork ends. When the run was neither cancelled nor failed, it
    ''' creates the archive folder, writes all config files, releases pooled connections, confirms
    ''' and closes the dialog. Any exception in this sequence is caught and shown, so later files
    ''' are not written and the dialog stays open.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try

            If e.Cancelled = True Then

                MessageBox.Show("Operazione Annullata!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            ElseIf e.Error IsNot Nothing Then

                MessageBox.Show(e.Error.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else

                ' The folder sits next to the executable and is named after the archive. It must
                ' exist before the config writers below run.
                If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\" & strNomeNuovoArchivio) = False Then
                    System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\" & strNomeNuovoArchivio)
                End If

                'CREA I FILE CONFIG NELLA CARTELLA BIN DEL NUOVO ARCHIVIO
                strCartellaArchivio = strNomeNuovoArchivio

                ' strCartellaArchivio is assigned just above, so this call and the writers that
                ' follow work on the new archive's folder.
                creaFileconfig(Mod_CreaFileConfig.strCartellaArchivio)  'CREA UN FILE PER L'APERTURA DELLA CONNESSIONE NELLA CARTELLA BIN DELLA NUOVA AZIENDA

                creaFileconfigFatt() 'CREA UN FILE NELLA CARTELLA BIN DELLA NUOVA AZIENDA PER L'ESPORTAZIONE NI FORMATI CON TEMPLATE FATTURE
                creaFileconfigDDT()
                creaFileconfigFattProforma()
                creaFileconfigNC()
                creaFileconfigOrdiniAcq()
                creaFileconfigOrdiniV()
                creaFileconfigPrev()
                creaFileconfigDocAcq()
                creaFileconfigVbanco()
                creaFileconfigStampe() 'CREA IL file INI PER LE STAMPE 
                creaFileconfigPagPredefVbanco()
                creaFilePathDbBackup()

                ' Runs after the config files are written, so the pooled connections opened
                ' against the new database during the worker run are released last.
                chiudiProcessoSqlServer(strPathNuovoArchivio, strNomeNuovoArchivio)
                ' LIBERA MANUALMENTE LE RISORSE RAM GETIONITE DA WINDOWS
                GC.Collect()
                GC.WaitForPendingFinalizers()

                MessageBox.Show("Archivio Azienda: " & strNomeNuovoArchivio & "" & "  creato correttamente", "MyProgram", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.Close()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message) 'Visualizza l'errore
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' The close is never blocked. When the worker is running it only requests cancellation, which
    ''' DoWork notices at the next size.
    ''' </summary>
    Private Sub InsnuovoArchivio_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If BackgroundWorker1.IsBusy = True Then
            ' Cancel the asynchronous operation.
            If BackgroundWorker1.WorkerSupportsCancellation = True Then
                BackgroundWorker1.CancelAsync()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Inserts one AZIENDA row into the main database through parameters. CreaArchivio calls it
    ''' only after SQL_ContaNomiDatabase found no row with the same NomeArchivio.
    ''' </summary>
    Public Sub Sql_ScriviAziendaInBelbeRel(strNomeArchivio As String, strDenominazione As String, strPartitaIVA As String)

        ' COMANDO SQL DI INSERIMENTO DATI
        Dim strSql As String = "INSERT INTO AZIENDA ([Denominazione], [PartitaIVA],[NomeArchivio]) VALUES (@Denominazione, @PartitaIVA, @NomeArchivio)"

        ' ASSEGNA LA STRINGA DI CONNESSIONE DEL DATABBASE PRINCIPALE BELBEREL
        Using conn As New SqlClient.SqlConnection(Mod_CreaFileConfig._connectStringBelbeRel)
            Dim command As New SqlClient.SqlCommand(strSql, conn)
            command.Parameters.AddWithValue("@Denominazione", strDenominazione)
            command.Parameters.AddWithValue("@PartitaIVA", strPartitaIVA)
            command.Parameters.AddWithValue("@NomeArchivio", strNomeArchivio)
            conn.Open()
            Dim rowsAffected As Int32 = command.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            conn.Close()
        End Using

    End Sub
    ''' <summary>
    ''' Performs synchronously the same steps as BackgroundWorker1_DoWork: it updates AZIENDA and
    ''' TAB_PARAMETRI in the given archive, then inserts an enabled row for each size/colour pair.
    ''' It has no progress reporting and no cancellation.
    ''' </summary>
    Public Sub Sql_AggiornaDatiINNuovoArchivio(strNomeNUovoArchivio As String, strDenominazione As String, strPiva As String)
        Dim strSql As String

        strSql = "USE [" & EscapeSqlIdentifier(strNomeNUovoArchivio) & "]" & vbNewLine &
          "UPDATE AZIENDA SET Denominazione = @Denominazione, " & "PartitaIVA = @PartitaIVA, " & "NomeArchivio = @NomeArchivio"


        Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim command As New SqlClient.SqlCommand(strSql, conn)
            command.Parameters.AddWithValue("@Denominazione", strDenominazione)
            command.Parameters.AddWithValue("@PartitaIVA", strPiva)
            command.Parameters.AddWithValue("@NomeArchivio", strNomeNUovoArchivio)
            conn.Open()
            Dim rowsAffected As Int32 = command.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            conn.Close()
        End Using

        'RICAVA IL VALORE DI DEFAULT DEL PARAMETRO DELL'ALIQUOTA IVA 
        Dim dato As Integer
        Dim intIDAziendaPrimoRec As Integer


        intIDAziendaPrimoRec = VariabiliGlobali.cl._sqlScalar_intBelbeRel("SELECT MIN(IDAzienda) AS PrimoID FROM AZIENDA", Mod_CreaFileConfig._connectStringBelbeRel()) 'ESTRAE IL PRIMO ID (DELL'AZIENDA INSERITA NELL'ARCHIVIO PPRINCIPALE)
        dato = VariabiliGlobali.cl._sqlScalar_intBelbeRel("SELECT AliquotaPredef FROM TAB_PARAMETRI WHERE IDAzienda ='" & intIDAziendaPrimoRec & "'", Mod_CreaFileConfig._connectStringBelbeRel())


        Dim strVersioneAppl As String = Application.ProductVersion


        strSql = "USE [" & EscapeSqlIdentifier(strNomeNUovoArchivio) & "]" & vbNewLine &
                     "UPDATE TAB_PARAMETRI " +
                          "  SET [AliquotaPredef] = '" & dato & "' " +
                          ",[NumVersione] = '" & (strVersioneAppl) & "'"


        'AGGORNA TUTTI I RECORD DEL NUOVO DATABASE CON I VALORI DALL'ARCHIVIO PRINCIPALE
        VariabiliGlobali.cl.UpdateSql(strSql, DB_connessione.GetConnectionString)


        Dim cnnSQr As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)

        Dim cmdSqlTaglie As New SqlClient.SqlDataAdapter("USE [" & EscapeSqlIdentifier(strNomeNUovoArchivio) & "]" & vbNewLine & "SELECT * FROM TabTaglie", cnnSQr)
        Dim dtTaglie As New DataSet
        cnnSQr.Open()
        cmdSqlTaglie.Fill(dtTaglie, "TabTaglie")
        cnnSQr.Close()

        Dim cmdSqlColori As New SqlClient.SqlDataAdapter("USE [" & EscapeSqlIdentifier(strNomeNUovoArchivio) & "]" & vbNewLine & "SELECT * FROM TabColori", cnnSQr)
        Dim dtColori As New DataSet
        cnnSQr.Open()
        cmdSqlColori.Fill(dtColori, "TabColori")
        cnnSQr.Close()


        Dim Conta As Integer = 0


        For i = 0 To dtTaglie.Tables(0).Rows.Count - 1
            Dim rTaglie = CInt(dtTaglie.Tables(0).Rows(i).Item("IDTaglia"))

            For j = 0 To dtColori.Tables(0).Rows.Count - 1
                Dim rColori = CInt(dtColori.Tables(0).Rows(j).Item("IDColore"))

                Dim strInsert As String
                Dim bitAbilit As Boolean = True
                strInsert = "USE [" & EscapeSqlIdentifier(strNomeNUovoArchivio) & "]" & vbNewLine &
                 " INSERT INTO TabColoriAbilitatiXTaglie ([IDColore], [IDTaglia], [Abilitato]) VALUES ('" & rColori & "','" & rTaglie & "','" & bitAbilit & "');"
                VariabiliGlobali.cl._sql_comando(strInsert, "")

            Next
            Conta = Conta + 1
        Next


    End Sub
    ''' <summary>
    ''' The two connection objects are created here and closed without being opened. The call that
    ''' releases server connections is ClearAllPools.
    ''' </summary>
    Public Sub chiudiProcessoSqlServer(strPathNuovoArchivio As String, strNOmeArchivioNuovo As String)
        Dim cnnSQr As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim cmdSqlTaglie As New SqlClient.SqlConnection(strPathNuovoArchivio)

        'CHIUDE I PROCCESSI SQLSERVER PER POTER RINNOVARE L'ARCHIVIO CORRENTE
        cnnSQr.Close()
        cmdSqlTaglie.Close()

        ' Empties every SqlClient connection pool in the process, so idle physical connections,
        ' including those to the new database, are closed instead of kept.
        SqlClient.SqlConnection.ClearAllPools()

    End Sub
    ''' <summary>
    ''' Creates the database with its data and log files in the same folder as the data file of the
    ''' database the current connection points to. The name is escaped as a bracketed identifier,
    ''' and single quotes are doubled in the logical names and paths, which are string literals.
    ''' </summary>
    Public Sub CreaNuovoDB(strNomeArchivio As String)
        Dim connectionString As String = DB_connessione.GetConnectionString()

        ' Recupera la cartella del database principale
        Dim databaseFolder As String = GetDatabaseFolder(connectionString)

        ' Costruisci i percorsi completi per il nuovo database
        Dim dbFilePath As String = Path.Combine(databaseFolder, $"{strNomeArchivio}.mdf")
        ' With folder "C:\Data" and name "Negozio_Roma", the files are "C:\Data\Negozio_Roma.mdf"
        ' and "C:\Data\Negozio_Roma_log.ldf". The logical names are "Negozio_Roma_dat" and
        ' "Negozio_Roma_log".
        Dim logFilePath As String = Path.Combine(databaseFolder, $"{strNomeArchivio}_log.ldf")

        ' Comando per creare il nuovo database
        Dim createDbSql As String = $"CREATE DATABASE [{EscapeSqlIdentifier(strNomeArchivio)}] ON ( NAME = '{strNomeArchivio.Replace("'", "''")}_dat', FILENAME = '{dbFilePath.Replace("'", "''")}' ) LOG ON ( NAME = '{strNomeArchivio.Replace("'", "''")}_log', FILENAME = '{logFilePath.Replace("'", "''")}' )"

        Using connection As New SqlClient.SqlConnection(connectionString)
            connection.Open()
            Using command As New SqlClient.SqlCommand(createDbSql, connection)
                ' Esegui la query per creare il nuovo database
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Returns the folder of the current database's data file (type 0). The position of the last
    ''' backslash is found through REVERSE. For "C:\Data\Alfa.mdf" (length 16), CHARINDEX on the
    ''' reversed text gives 9, and LEFT(16 - 9 = 7) returns "C:\Data".
    ''' </summary>
    Private Function GetDatabaseFolder(connectionString As String) As String
        Using connection As New SqlClient.SqlConnection(connectionString)
            connection.Open()

            ' Query per recuperare la cartella del database principale
            Dim sql As String = "SELECT LEFT(physical_name, LEN(physical_name) - CHARINDEX('\', REVERSE(physical_name))) FROM sys.database_files WHERE type = 0"

            Using command As New SqlClient.SqlCommand(sql, connection)
                Dim result As Object = command.ExecuteScalar()
                ' ExecuteScalar returns Nothing when no row is found, and that case is turned into
                ' an error so CreaNuovoDB stops before building paths.
                If result IsNot Nothing Then
                    Return result.ToString()
                Else
                    Throw New Exception("Impossibile determinare la cartella del database principale.")
                End If
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Sends USE plus the entire script file as a single command on one connection. Errors are
    ''' shown in a message box instead of being rethrown.
    ''' </summary>
    Public Sub _oldEsecuzioneProceduresuFIleSql(strNomeArchivio As String)
        Try
            Dim cnnSQr As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)

            Dim nStrConn As String = DB_connessione.GetConnectionString
            Dim reader As SqlClient.SqlDataReader

            'APRE LE PROCEURES SALVATE COME FILE txt PER ESSEERE CREATE NEL NUOVO ARCHIVIO
            Dim percorsoCartellaScript As String
            percorsoCartellaScript = My.Application.Info.DirectoryPath & "\script"


            Dim info2 As IO.FileInfo = New IO.FileInfo(percorsoCartellaScript & "\ScriptArchivioBaseAzienda.sql")
            cnnSQr.Open()

            Dim textFromStoredProcedure As String = info2.OpenText().ReadToEnd()

            Dim strSql As String
            strSql = "USE [" & EscapeSqlIdentifier(strNomeArchivio) & "] " + vbNewLine + textFromStoredProcedure

            Dim cmdSql As New SqlClient.SqlCommand(strSql, cnnSQr)
            reader = cmdSql.ExecuteReader()
            cmdSql.Dispose()
            reader.Close()
            reader = Nothing
            cnnSQr.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message) 'Visualizza l'errore
            Me.Cursor = Cursors.Default
            Attendere.Close()

        End Try
    End Sub
    ''' <summary>
    ''' Runs the base script ScriptArchivioBaseAzienda.sql from the "script" folder beside the
    ''' executable against the new archive. A missing file, an invalid name or a SQL error is
    ''' logged, the cursor and wait form are reset, and the exception is rethrown.
    ''' </summary>
    Public Sub EsecuzioneProceduresuFIleSql(nomeArchivio As String)
        Try
            ' The name is also used as a folder and file name, so characters invalid in a file
            ' name are rejected before any script runs.
            ValidaNomeArchivio(nomeArchivio)

            Dim percorsoCartellaScript As String =
            IO.Path.Combine(My.Application.Info.DirectoryPath,
                            "script",
                            "ScriptArchivioBaseAzienda.sql")

            If Not IO.File.Exists(percorsoCartellaScript) Then
                Throw New IO.FileNotFoundException("File script base non trovato.",
                                               percorsoCartellaScript)
            End If

            Dim connectionString As String =
            DB_connessione.GetConnectionString()

            ' The USE runs in its own batch followed by GO. All batches share one connection, so
            ' the database context it sets carries over to every later batch of the script.
            Dim headerUse As String =
                CreaHeaderUseDatabase(nomeArchivio)

            ' ATTENZIONE: usa una codifica coerente col file originale.
            ' Se il file è ANSI/Windows-1252 e contiene caratteri accentati,
            ' sostituisci Encoding.UTF8 con la codifica corretta.
            Dim scriptSql As String =
                IO.File.ReadAllText(percorsoCartellaScript, Encoding.UTF8)

            Dim scriptFinale As String =
                headerUse & Environment.NewLine & scriptSql

            EseguiScriptSqlDaTesto(connectionString, scriptFinale)

        Catch ex As Exception
            ModuloLog.LogErrore(ex)

            Me.Cursor = Cursors.Default

            Try
                Attendere.Close()
            Catch
            End Try

            ' Rethrowing lets CreaArchivio's outer Catch report the error and stop before the
            ' owner grid refresh and the worker start.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Splits the script at lines holding only GO (any case, surrounding whitespace allowed) and
    ''' runs each non-blank batch in order on one open connection. Because \s* also matches a
    ''' trailing carriage return, CRLF files split correctly. A line with anything else after GO is
    ''' not a separator. There is no transaction, so batches run before a failing one stay applied.
    ''' </summary>
    Private Shared Sub EseguiScriptSqlDaTesto(connectionString As String,
                                          script As String)

        Dim batches As String() =
        Regex.Split(script,
                    "^\s*GO\s*$",
                    RegexOptions.IgnoreCase Or RegexOptions.Multiline)

        Using cnnSQr As New SqlClient.SqlConnection(connectionString)
            cnnSQr.Open()

            For Each batch In batches
                If String.IsNullOrWhiteSpace(batch) Then Continue For

                Using cmdSql As New SqlClient.SqlCommand(batch, cnnSQr)
                    ' A timeout of 0 lets long batches run without a time limit.
                    cmdSql.CommandTimeout = 0
                    cmdSql.ExecuteNonQuery()
                End Using
            Next

        End Using
    End Sub

    ''' <summary>
    ''' AppendLine adds Environment.NewLine after each line, so the result is "USE [name]", a
    ''' newline, "GO" and a newline, which EseguiScriptSqlDaTesto splits into its own batch.
    ''' </summary>
    Private Shared Function CreaHeaderUseDatabase(nomeDatabase As String) As String
        Dim sb As New StringBuilder()
        sb.AppendLine("USE [" & EscapeSqlIdentifier(nomeDatabase) & "]")
        sb.AppendLine("GO")
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Doubles every closing bracket so the value can sit between [ and ]: "a]b" becomes "a]]b" and
    ''' is written as [a]]b]. A Nothing value yields an empty string.
    ''' </summary>
    Private Shared Function EscapeSqlIdentifier(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("]", "]]")
    End Function

    ''' <summary>
    ''' Throws for a null or blank name, or for the first character found in
    ''' Path.GetInvalidFileNameChars, naming that character in the message.
    ''' </summary>
    Private Shared Sub ValidaNomeArchivio(nomeArchivio As String)
        If String.IsNullOrWhiteSpace(nomeArchivio) Then
            Throw New Exception("Il nome archivio non può essere vuoto.")
        End If

        For Each ch In IO.Path.GetInvalidFileNameChars()
            If nomeArchivio.Contains(ch) Then
                Throw New Exception("Il nome archivio contiene caratteri non validi: " & ch)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Counts AZIENDA rows in the main database whose NomeArchivio equals the given name, passed as
    ''' a parameter. Callers treat any result above zero as "name already used".
    ''' </summary>
    Function SQL_ContaNomiDatabase(strNomeArchivio As String) As Integer
        Dim intConta As Integer = 0

        ' Comando SQL per contare gli archivi con lo stesso nome nella tabella AZIENDA
        Dim strSql As String = " SELECT COUNT(*) FROM AZIENDA WHERE NomeArchivio = @NomeArchivio"

        ' Assegna la stringa di connessione del database principale BelbeRel
        Using conn As New SqlClient.SqlConnection(Mod_CreaFileConfig._connectStringBelbeRel)
            Dim command As New SqlClient.SqlCommand(strSql, conn)
            command.Parameters.AddWithValue("@NomeArchivio", strNomeArchivio)
            conn.Open()

            ' Esegui il comando SQL per contare le righe
            If command.ExecuteScalar = Nothing Then
                intConta = 0
            Else
                intConta = CType(command.ExecuteScalar, Integer)
            End If
            conn.Close()
            Return intConta
        End Using
    End Function

    ''' <summary>
    ''' Filters typed characters in the archive name. Any character that fails the rules is replaced
    ''' with character code 0 before the TextBox receives it.
    ''' </summary>
    Private Sub txtNomeArchivio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNomeArchivio.KeyPress
        Dim Key As Short
        Key = Asc(e.KeyChar) 'Asc() ricava il valore del tasto premuto

        ' Allowed are A–Z, a–z, digits, backspace and code 24. Anything below "A" that fails these
        ' tests, such as space or punctuation, is replaced. So are the characters between "Z" and
        ' "a" (for example "_" or "[") and anything above "z", including accented letters.
        If Key < Asc("A") And Key <> 24 And Key <> Asc(vbBack) And Not IsNumeric(e.KeyChar) Then
            Key = 0 'Se il tasto non è compreso tra A e Z visualizza 0
        ElseIf Key > Asc("Z") And Key < Asc("a") Then 'Se è compreso tra Z e a visualizza 0
            Key = 0
        ElseIf Key > Asc("z") Then
            Key = 0
        End If

        'Non accetta il numero come primo carattere di un nome utente
        If txtNomeArchivio.TextLength = 0 And Key > 47 And Key < 58 Then
            ' Codes 48–57 are the digits "0"–"9". The test only looks at whether the box is empty,
            ' so a digit is refused only as the very first character.
            Key = 0 'Se il tasto non è compreso tra A e Z visualizza 0
        End If
        e.KeyChar = Chr(Key)
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The focus handlers for all three text boxes highlight the box with YellowColor while it has
    ''' focus and restore it with WhiteColor when focus leaves.
    ''' </summary>
    Private Sub txtNomeArchivio_GotFocus(sender As Object, e As EventArgs) Handles txtNomeArchivio.GotFocus
        VariabiliGlobali.YellowColor(txtNomeArchivio)
    End Sub
    Private Sub txtNomeArchivio_LostFocus(sender As Object, e As EventArgs) Handles txtNomeArchivio.LostFocus
        VariabiliGlobali.WhiteColor(txtNomeArchivio)
    End Sub


    Private Sub txtRagSociale_GotFocus(sender As Object, e As EventArgs) Handles txtRagSociale.GotFocus
        VariabiliGlobali.YellowColor(txtRagSociale)
    End Sub
    Private Sub txtRagSociale_LostFocus(sender As Object, e As EventArgs) Handles txtRagSociale.LostFocus
        VariabiliGlobali.WhiteColor(txtRagSociale)
    End Sub

    Private Sub txtPiva_GotFocus(sender As Object, e As EventArgs) Handles txtPiva.GotFocus
        VariabiliGlobali.YellowColor(txtPiva)
    End Sub
    Private Sub txtPiva_LostFocus(sender As Object, e As EventArgs) Handles txtPiva.LostFocus
        VariabiliGlobali.WhiteColor(txtPiva)
    End Sub

End Class
