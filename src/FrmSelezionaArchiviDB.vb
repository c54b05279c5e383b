Imports System.Data.SqlClient
Imports System.Threading

Public Class FrmSelezionaArchiviDB
    Dim pathCartellaDBLocale As String

    ''' <summary>
    ''' Runs when the form loads. NomeArchivioCorrente is called twice here, once in the test and
    ''' once as the argument, so its two queries and its reassignment of intIDAziendaCorrente happen
    ''' twice. The grid is filled only when the lowest-ID AZIENDA row has an archive name; otherwise
    ''' the user is told to update, and the program ends.
    ''' </summary>
    Private Sub FrmSelezionaArchiviDB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Len2(NomeArchivioCorrente) <> 0 Then
            PopolaDatagrid(NomeArchivioCorrente)
        Else
            MessageBox.Show("Eseguire l'Aggiornamento e riavviare il programma!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form is disposed before Application.Exit, so nothing on it is shown again while
            ' the message loops wind down.
            Dispose()
            Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' Goes only one level deep: it turns white the text of buttons that sit inside a top-level
    ''' container such as Panel1. Buttons placed directly on the form, or nested deeper, are not
    ''' reached. ctl and ctlGroup are late-bound, so the ForeColor assignment is resolved at run
    ''' time.
    ''' </summary>
    Public Sub FOrmattaPulsanti()
        For Each ctl In Me.Controls
            For Each ctlGroup In ctl.Controls

                If (TypeOf ctlGroup Is Button) Then
                    ctlGroup.ForeColor = Color.White
                End If
            Next ctlGroup
        Next ctl
    End Sub

    ''' <summary>
    ''' Has a side effect: it sets the shared intIDAziendaCorrente to the lowest IDAzienda in
    ''' AZIENDA before it reads that row's NomeArchivio. For example, with IDs 3, 5 and 9 it sets 3
    ''' and returns the archive name of row 3.
    ''' </summary>
    Public Function NomeArchivioCorrente() As String
        'imposta IDAziendaCorrente
        intIDAziendaCorrente = cl._sqlScalar_int("SELECT MIN(IDAzienda) AS UltimoID FROM AZIENDA", Nothing)
        'apri Nome dell'archivio corrente----------------------------------------
        Dim strNomeArchivio = cl.sqlScalar_str("SELECT NomeArchivio FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
        Return strNomeArchivio
    End Function

    ''' <summary>
    ''' Opens the new-archive dialog modally, owned by this form. The grid is not reloaded here
    ''' after the dialog closes.
    ''' </summary>
    Public Sub btnCrea_Click(sender As Object, e As EventArgs) Handles btnCrea.Click
        With New InsnuovoArchivio
            .Owner = Me
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Switches the shared ToolTip1 to balloon style and sets the hover text of btn_OK only.
    ''' EliminaArchivio calls it after a deletion.
    ''' </summary>
    Public Sub _tooltipBtntastoOK(strtestPusalnte As String)
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = ToolTipIcon.Info
        Me.ToolTip1.SetToolTip(Me.btn_OK, strtestPusalnte)
        Me.ToolTip1.Active = True
    End Sub

    ''' <summary>
    ''' chiudiProgramma works as a shared flag. When it is 1 (EliminaArchivio sets it after a
    ''' deletion), closing needs a Yes answer, and the flag becomes 2 first. Any other value closes
    ''' the form without asking.
    ''' </summary>
    Private Sub btn_OK_Click(sender As Object, e As EventArgs) Handles btn_OK.Click
        If chiudiProgramma = 1 Then
            If MessageBox.Show("Terminare l'applicazione?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                chiudiProgramma = 2
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub dgAziende_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgAziende.CellDoubleClick
        selezionaAzienda()
    End Sub

    Private Sub btnSeleziona_Click(sender As Object, e As EventArgs) Handles btnSeleziona.Click
        selezionaAzienda()
    End Sub

    ''' <summary>
    ''' The main selection path, reached by double-click or by the Seleziona button. It reads the
    ''' current row, switches the shared connection to that archive, patches missing columns, may
    ''' run a startup backup, updates the owner panel's labels, handles login, rewrites the
    ''' SyncPrestashop connection file, runs table updates and the chart-of-accounts conversion, and
    ''' then closes. Any exception ends the whole application through the Catch at the end.
    ''' </summary>
    Public Sub selezionaAzienda()
        '------------------- SELEZIONA ARCHIVIO -------------------------------

        Try
            If dgAziende.RowCount = 0 Then Exit Sub

            Dim strNomeSelezionato As String
            Dim strRagSocSelezionata As String
            Dim strPIvaSelezionata As String

            Dim sel As Integer
            ' MultiSelect is off and FullRowSelect is on, so CurrentRow is the single highlighted
            ' row.
            sel = dgAziende.CurrentRow.Index
            Dim IDAzienda As Integer
            Dim idxNomeArchivio As Integer
            Dim idxPartitaIVA As Integer
            Dim idxRagSociale As Integer
            ' The ID is read by fixed position 0. This works because IDAzienda is the first column
            ' in the designer's AddRange order, even though it is hidden. The other columns are
            ' found by name through FnumCol.
            IDAzienda = dgAziende.Item(0, sel).Value

            'recupera id colonne
            idxNomeArchivio = FnumCol(dgAziende, "NomeArchivio")
            idxRagSociale = FnumCol(dgAziende, "Denominazione")
            idxPartitaIVA = FnumCol(dgAziende, "PartitaIVA")

            ' A database NULL comes through as DBNull, and its ToString is an empty string. So an
            ' AZIENDA row with no archive name reaches the Len2 = 0 branch below.
            strNomeSelezionato = dgAziende.Item(idxNomeArchivio, sel).Value.ToString
            strRagSocSelezionata = dgAziende.Item(idxRagSociale, sel).Value.ToString
            strPIvaSelezionata = dgAziende.Item(idxPartitaIVA, sel).Value.ToString
            If Len2(strNomeSelezionato) = 0 Then
                ' A missing name on the first grid row is treated as a missing main archive, and
                ' the program ends. A missing name on any other row offers to create that
                ' company's archive.
                If sel = 0 Then
                    MessageBox.Show("Archivio principale non presente!" & vbNewLine & "Contattare il supporto tecnico", "Errore Archivio Principale", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Dispose()
                    Application.Exit()
                Else
                    Dim DialogResult As String
                    ' The DialogResult returned by MessageBox is stored in a String and compared
                    ' with vbYes and vbNo through implicit conversion of their numeric values.
                    DialogResult = MessageBox.Show("Nome Archivio non presente " & vbNewLine & " " & vbNewLine & "Assegnare un nome e generare gli archivi?", "Conferma esecuzione", MessageBoxButtons.YesNo)

                    If DialogResult = vbYes Then

                        ' The dialog is preloaded with the existing AZIENDA ID, the trimmed
                        ' company name and the VAT number, so the archive is made for this row
                        ' rather than for a new company.
                        With New InsnuovoArchivio
                            .Owner = Me
                            .intIDAzienda_Selezionata = IDAzienda
                            .txtRagSociale.Text = Trim(strRagSocSelezionata).ToString
                            .txtPiva.Text = Trim(strPIvaSelezionata).ToString
                            .ShowDialog()
                        End With

                    ElseIf DialogResult = vbNo Then
                        MessageBox.Show("Operazione Annullata!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        Me.Dispose()
                    End If
                    ' After this prompt the method always stops here, so the connection is never
                    ' switched for a row that has no archive name.
                    Exit Sub
                End If
            Else

                '----------------------------------------------------------------------------------
                '########## CAMBIA STRINGA DI CONNESSIONE SU ARCHIVO SELEZIONATO  ##########
                Dim iniNomeArchivio As String = "BelbeRel"
                ' Builds the connection string by replacing every occurrence of the text
                ' BelbeRel in the base string with the selected name. For example, Initial
                ' Catalog=BelbeRel becomes Initial Catalog=Azienda2. Any other place in the
                ' string that contains that text changes too.
                DB_connessione.CambiaStringaDiConnessione(_connectStringBelbeRel().Replace(iniNomeArchivio, strNomeSelezionato))
                ' strCartellaArchivio is global state. It is set before ConvertCfgToXml and
                ' everything after it: the base database maps to the Configurazione folder, and
                ' every other archive maps to a folder with its own name.
                If strNomeSelezionato = "BelbeRel" Then
                    'DB non ancora aggiornato... salvataggio dati
                    strCartellaArchivio = "Configurazione"
                Else
                    'il DB è stato aggiornato in BMDEFAULT_DATABASE
                    strCartellaArchivio = strNomeSelezionato
                End If
                ConvertCfgToXml()

                ' These column checks run after the connection switch. A newly created archive
                ' gets servizioBackup, and existing rows are then set to 0, so they are not left
                ' NULL.
                If verificaEsistColonnaInDB("TAB_PARAMETRI", "servizioBackup") = 0 Then
                    '   Inserisce la colonna per i nuovi Archivi creati
                    CreaColonnaInDB("TAB_PARAMETRI", "servizioBackup", "int NULL")
                    cl._sql_comando("UPDATE TAB_PARAMETRI SET [servizioBackup] = '0'", "")
                End If

                ' Only writes the USB backup service state to the console; nothing here depends on
                ' it.
                If clUSB.USB_Serv_Backup_Active Then
                    Console.WriteLine("Servizio USB Backup attivo)")
                Else
                    Console.WriteLine("Servizio USB Backup NON attivo)")
                End If

                If verificaEsistColonnaInDB("AZIENDA", "PathFileBackupLocale") = 0 Then
                    CreaColonnaInDB("AZIENDA", "PathFileBackupLocale", "nvarchar (500) NULL")
                End If

                ' The column name's spelling, PathFIleBackupPredef, must match the SELECT below,
                ' which reads the same name.
                If verificaEsistColonnaInDB("AZIENDA", "PathFIleBackupPredef") = 0 Then
                    CreaColonnaInDB("AZIENDA", "PathFIleBackupPredef", "nvarchar (500) NULL")
                End If

                If verificaEsistColonnaInDB("ARTICOLI", "PsECommerce") = 0 Then
                    CreaColonnaInDB("ARTICOLI", "PsECommerce", "bit NULL")
                    ' Existing articles get False instead of NULL, so later reads of PsECommerce
                    ' see a value.
                    cl._sql_comando("UPDATE ARTICOLI SET PsECommerce = 'False' WHERE PsECommerce IS NULL", "")
                End If
                'END ############ CAMBIA STRINGA DI CONNESSIONE SU ARCHIVO SELEZIONATO ###########
                '----------------------------------------------------------------------------------
                'ESEGUE BACKUP ALL'AVVIO DEL PROGRAMMA :
                '
                'Se c'è il nome dell'archivio backup su BMEDFAULTDATABASE sul DB anche se vuoto, esegue la procedura. PathFIleBackupPredef è impostato da Configurazione/Altro
                Dim strPathBackup As String = cl.sqlScalar_str_BelbeRel("SELECT PathFIleBackupPredef FROM AZIENDA WHERE NomeArchivio = 'BelbeRel'")
                ' The backup path always comes from the BelbeRel AZIENDA row, whichever archive
                ' was selected. An empty path skips the whole startup-backup step.
                If Not Len2(strPathBackup) = 0 Then

                    ' Only the exact string True returned by _BackupAutomatico triggers the backup
                    ' prompt; any other text skips it.
                    If _BackupAutomatico("EseguiBackupAvvio", "") = "True" Then
                        If MessageBox.Show("Durante la procedura di backup qualsiasi operazione" & vbNewLine & "di scrittura e lettura sul database sarà" & vbNewLine &
                "impedita a eventuali client collegati." & vbNewLine & vbNewLine & vbNewLine & "Eseguire la procedura di backup?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                            'apre form di waiting e esegue backup con thread
                            With New frmWaiting
                                ' frmWaiting receives the archive name and the backup path.
                                ' Because it is shown modally, selection continues only after that
                                ' form closes.
                                .Owner = Me
                                .strNomeArchivio = strNomeSelezionato
                                .strPathBackup = strPathBackup
                                .ShowDialog()
                            End With
                        End If
                    End If
                End If
                ' The current database name is recorded only after the optional backup has
                ' finished.
                _nomeDBCorrente = strNomeSelezionato
                ' Forces a full collection and waits for pending finalizers before the ID lookup
                ' and the label updates continue.
                GC.Collect()
                GC.WaitForPendingFinalizers()

                'aggiorna IDAziendaCorrente se cambia database-------------------------------------------
                intIDAziendaCorrente = SQL_IDAziendaDaNomeArchivio(strNomeSelezionato)
                ' This requires the form to be shown with a PannelloPrincipale as Owner. Any other
                ' owner, or none, makes the cast fail, and the Catch then ends the application.
                With CType(Me.Owner, PannelloPrincipale)
                    'Ragione Sociale corrente
                    .lblAziendaCorrente.Visible = True
                    ' intIDAziendaCorrente was just set by SQL_IDAziendaDaNomeArchivio, which
                    ' gives 0 when no AZIENDA row has this archive name.
                    .lblAziendaCorrente.Text = "Azienda: " & SQL_NOmeAziendaCorrente(intIDAziendaCorrente)
                    'Nome Archivio Corrente
                    .lblNomeArchivio.Visible = True
                    .lblNomeArchivio.Text = "Archivio: " & strNomeSelezionato
                    'Titolo del Form di lavoro
                    .Text = TitoloFormPannello(Nothing)
                End With

                ' Login is handled only when UTENTI has rows. With no users, neither branch runs,
                ' and the user globals keep their earlier values.
                If SQL_ContaNumRecord_UTENTI(Nothing) <> 0 Then
                    If SQL_VerificaLoginAttivo() = True Then
                        'richiedi login----------------------------------------------
                        AperturaForm.visLogin(Me)
                        ' A failed login leaves this form open, but the connection has already
                        ' been switched to the selected archive.
                        If LoginOK = False Then
                            Exit Sub
                        End If
                        CType(Me.Owner, PannelloPrincipale).lblUtentecorrente.Visible = True
                        CType(Me.Owner, PannelloPrincipale).lblUtentecorrente.Text = "Utente: " & strUtenteCorrente
                    Else
                        ' With login disabled, the session runs as the administrator with user ID
                        ' 1 and a generic name, and the user label on the owner is hidden.
                        amministratore = True
                        intIDUtenteConnesso = 1
                        strUtenteCorrente = "Utente Generico"
                        CType(Me.Owner, PannelloPrincipale).lblUtentecorrente.Visible = False

                    End If
                End If

                ' Cambio stringa di connessione in DbConnection.xml di SyncPrestashop
                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\SyncPrestashop\SyncPrestashop.exe") = True Then
                    ' Overwrites DbConnection.xml with the current connection string placed inside
                    ' the XML text. Characters such as & or < in the connection string are escaped
                    ' first, so LoadXml can parse that text.
                    Dim pathCartellaDBSyncPrestashop = My.Application.Info.DirectoryPath & "\SyncPrestashop\DbConnection.xml"
                    Dim xDoc As New System.Xml.XmlDocument
                    Dim str As String = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & " ?> " _
                    & "<Parametri>  <connectStringBelbeRel>" & System.Security.SecurityElement.Escape(DB_connessione.GetConnectionString) & "</connectStringBelbeRel>  </Parametri>"
                    xDoc.LoadXml(str)
                    xDoc.Save(pathCartellaDBSyncPrestashop)
                End If

                'Aggiorna Tabelle e visualizza form modifiche tabelle-----------------------
                If AvviaAggiornamentoTabelle(DB_connessione.GetConnectionString) Then
                    ' The updates form is shown only when AvviaAggiornamentoTabelle reports true
                    ' for the current connection.
                    With New FormAggiornamenti
                        .Owner = Me
                        .ShowDialog()
                    End With
                End If

                ' The check runs on every selection. The conversion therefore runs again each time
                ' until the PianoConti_B table exists in the selected archive.
                If verificaEsistTabellaInDB("PianoConti_B") = 0 Then
                    ' Attivare piano del conto remodulation
                    'Creazione PianoConti_B come backup per i piani dei conti vecchi
                    Me.Cursor = Cursors.WaitCursor
                    Attendere.Show()
                    Dim clsc As New ClScrittureContabili
                    clsc.Update_Contabilità()
                    Me.Cursor = Cursors.Default
                    Attendere.Close()

                End If

                ' Closing is the last step, so the owner sees the form close only after every
                ' startup step above has run.
                Me.Close()

            End If
        Catch ex As Exception
            ' Any failure during selection restores the cursor, closes the wait form and ends the
            ' application.
            Me.Cursor = Cursors.Default
            Attendere.Close()
            Me.Dispose()
            Application.Exit()
        End Try

    End Sub

    ''' <summary>
    ''' Adds PathDB and NomeArchivio to AZIENDA in one batch on the current connection, then fills
    ''' them through AggiornaPAthDbInTabAzienda.
    ''' </summary>
    Public Sub AddColonna_PathDB()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()

        Dim strSQL As String
        ' Each ALTER is guarded by IF NOT EXISTS on INFORMATION_SCHEMA.COLUMNS, so running the
        ' batch again changes nothing once the columns are there.
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'PathDB') ALTER TABLE AZIENDA ADD  PathDB nvarchar(300)" _
        & " IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'NomeArchivio') ALTER TABLE AZIENDA ADD  NomeArchivio nvarchar(50) "
        Dim cmd As New SqlCommand(strSQL, cn)
        cmd.ExecuteReader()
        cn.Close()

        AggiornaPAthDbInTabAzienda()
    End Sub

    ''' <summary>
    ''' Acts only when AZIENDA holds exactly one row. That row, the lowest ID, gets NomeArchivio set
    ''' to BelbeRel and PathDB set to the current connection string, and the grid is reloaded.
    ''' With two or more rows, nothing is written.
    ''' </summary>
    Public Sub AggiornaPAthDbInTabAzienda()
        'imposta IDAziendaCorrente
        intIDAziendaCorrente = cl._sqlScalar_int("SELECT MIN(IDAzienda) AS UltimoID FROM AZIENDA", Nothing)

        'apri Nome dell'archivio corrente----------------------------------------
        Dim strNomeArchivio = cl.sqlScalar_str("SELECT NomeArchivio FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
        If cl._sqlScalar_int("SELECT COUNT(*) FROM AZIENDA", Nothing) = 1 Then
            strNomeArchivio = "BelbeRel"
            Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
            cn.Open()

            Dim strSQL As String
            strSQL = "UPDATE AZIENDA   SET [PathDB] =  @PathDB" _
            & ",[NomeArchivio] =  @NomeArchivio WHERE IDAzienda = '" & intIDAziendaCorrente & "'"
            Dim cmd As New SqlCommand(strSQL, cn)
            ' PathDB stores the whole connection string, not a file path.
            cmd.Parameters.AddWithValue("@PathDB", DB_connessione.GetConnectionString)
            cmd.Parameters.AddWithValue("@NomeArchivio", strNomeArchivio)
            cmd.ExecuteReader()
            cn.Close()

            PopolaDatagrid(strNomeArchivio)
        End If
    End Sub

    ''' <summary>
    ''' Looks up the company ID by archive name with a parameter, passing an empty string when the
    ''' name is Nothing. It returns 0 when no row matches; on any error it closes the connection
    ''' and passes the exception on to the caller.
    ''' </summary>
    Public Function SQL_IDAziendaDaNomeArchivio(strNomeArchivio As String) As Integer
        Dim SqlIDAzienda As String = "SELECT IDAzienda FROM AZIENDA WHERE NomeArchivio = @NomeArchivio"
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        Dim cSQL2 As New SqlCommand(SqlIDAzienda, cn)
        cSQL2.Parameters.AddWithValue("@NomeArchivio", If(strNomeArchivio, ""))
        Dim intIdAziendaDaNomeArchivio As Integer
        Try
            cn.Open()
            If cSQL2.ExecuteScalar = Nothing Then
                intIdAziendaDaNomeArchivio = 0
            Else
                ' When a row is found, the query is executed a second time to read the value.
                intIdAziendaDaNomeArchivio = cSQL2.ExecuteScalar
            End If
        Finally
            cn.Close()
        End Try
        Return intIdAziendaDaNomeArchivio
    End Function
    ''' <summary>
    ''' Binds the grid to the AZIENDA table of the returned DataSet. With AutoGenerateColumns off,
    ''' only the designer columns appear, each filled through its DataPropertyName.
    ''' </summary>
    Public Sub PopolaDatagrid(strArchivioCorrente As String)

        Dim dsData As DataSet
        dsData = DSAzienda_ArchivioBase(strArchivioCorrente)
        dgAziende.AutoGenerateColumns = False
        dgAziende.DataSource = dsData
        dgAziende.DataMember = "AZIENDA"

    End Sub

    ''' <summary>
    ''' Always reads AZIENDA from the BelbeRel database, whatever the current connection points
    ''' at, so the grid lists every archive registered there. On failure it shows the error, opens
    ''' PathStrConnessione, asks for a restart, ends the application and returns Nothing.
    ''' </summary>
    Public Function DSAzienda_ArchivioBase(strArchivioCorrente As String) As DataSet
        Try
            Dim ds As New DataSet

            Dim strSQL As String
            strSQL = "Select * from AZIENDA"

            Dim iniNomeArchivio As String = "BelbeRel"
            Dim strStringaCOnnessione_BelbeRel As String = DB_connessione.ChangeDatabaseInConnectionString(DB_connessione.GetConnectionString(), iniNomeArchivio)
            Using cn As New System.Data.SqlClient.SqlConnection(strStringaCOnnessione_BelbeRel)
                Dim da As New SqlClient.SqlDataAdapter
                da.SelectCommand = New SqlClient.SqlCommand(strSQL, cn)
                ' Fill opens and closes the connection itself; the Using block disposes it
                ' afterwards.
                da.Fill(ds, "AZIENDA")
                Return ds
            End Using
        Catch exc As Exception
            MessageBox.Show(exc.Message)

            Dim form As New PathStrConnessione
            form.ShowDialog()
            MessageBox.Show("Riavviare il programma")
            Application.Exit()
            Return Nothing
        End Try
    End Function

    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        EliminaArchivio()
    End Sub

    ''' <summary>
    ''' Deletes the selected archive's registration. The first registered company is refused, the
    ''' user must confirm, the selected archive must have an administrator password, and an
    ''' administrator login against that archive must succeed. Any exception ends the deletion
    ''' and its message is shown to the user.
    ''' </summary>
    Public Sub EliminaArchivio()
        '------------------- SELEZIONA ARCHIVIO -------------------------------
        'imposta IDAziendaCorrente da eliminare
        Try
            If dgAziende.RowCount = 0 Then Exit Sub
            Dim strNomeSelezionato As String
            Dim sel As Integer
            sel = dgAziende.CurrentRow.Index
            Dim iIdAzienda As Integer
            Dim idxNomeArchivio As Integer
            Dim idxRagSociale As Integer
            'recupera id colonne
            idxNomeArchivio = FnumCol(dgAziende, "NomeArchivio")
            idxRagSociale = FnumCol(dgAziende, "Denominazione")
            iIdAzienda = dgAziende.Item(0, sel).Value

            strNomeSelezionato = dgAziende.Item(idxNomeArchivio, sel).Value.ToString

            ' Builds the connection string for the selected archive by the same BelbeRel name
            ' replacement that selezionaAzienda uses.
            Dim strConnessione As String = _connectStringBelbeRel().Replace("BelbeRel", strNomeSelezionato)

            'apri Nome dell'archivio corrente----------------------------------------
            intIDAziendaCorrente = cl._sqlScalar_int("SELECT MIN(IDAzienda) AS PrimoID FROM AZIENDA", Nothing)
            Dim PrimoIDAzienda As Integer = SQL_PrimoIDAziendaRegistrato()
            ' The company returned by SQL_PrimoIDAziendaRegistrato can never be deleted here.
            If iIdAzienda = PrimoIDAzienda Then
                MessageBox.Show("Impossibile eliminare l'Archivio principale!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If MessageBox.Show("Eliminare l'Archivio selezionato?" & vbNewLine & "Sono necessari i privilegi dell'Amministratore principale! " & vbNewLine & " ", "Eliminazione Archivi Azienda ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The lowest IDUtente in the selected archive is treated as the administrator. If
                ' that user has an empty password, deletion stops before any login prompt.
                Dim strPrimoIDUtente As Integer = sqlScalar_int("SELECT MIN(IDUtente) AS PrimoID FROM UTENTI", strConnessione)
                If Len2(sqlScalar_str("SELECT Password FROM UTENTI WHERE IDUtente ='" & strPrimoIDUtente & "'", strConnessione)) = 0 Then
                    MessageBox.Show("Password dell'Amministratore non impostata" & vbNewLine & vbNewLine &
"Aprire l'Archivio corrente e assegnare " & vbNewLine & "una password per l'Amministratore", "Accesso Amministratore richiesto", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                'richiedi login Amministratore-------------------------------------------
                AperturaForm.visLoginAmministratore(Me, strConnessione)
                If LoginOK = False Then
                    Exit Sub
                End If
                ' VerificaArchivioEliminato always returns True, so the AZIENDA row is always
                ' removed and the grid reloaded once the login succeeds.
                If VerificaArchivioEliminato() Then
                    SQL_Elimina_InTabAZIENDA(iIdAzienda)
                    PopolaDatagrid(NomeArchivioCorrente)
                End If
                ' Sets the flag read by btn_OK_Click, so the next close asks for confirmation. The
                ' button is relabelled to match.
                chiudiProgramma = 1
                Me.btn_OK.Text = "Chiudi" & vbNewLine & "Applicazione"
                _tooltipBtntastoOK("Chiudi Applicazione")

                MessageBox.Show("Archivio Eliminato" & vbNewLine & "Selezionare un nuovo Archivio!", "Procedura completata", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Form.Opacity clamps values above 1.0 to 1.0, so this makes the form fully
                ' opaque.
                Me.Opacity = 100
            Else
                Me.Opacity = 100
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Eliminazione Archivi Azienda ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' Returns an empty string for both DBNull and no row, and the query can run up to three times.
    ''' On any error it calls Application.Exit, which does not stop execution at once, and then
    ''' passes the exception on to the caller.
    ''' </summary>
    Public Function sqlScalar_str(sql As String, strStringaConn As String) As String
        Using cn As New SqlConnection(strStringaConn)
            Dim cmd As New SqlCommand(sql, cn)
            Try
                cn.Open()
                Dim scalar As String

                If cmd.ExecuteScalar() Is DBNull.Value Then
                    scalar = ""

                ElseIf cmd.ExecuteScalar() Is Nothing Then
                    scalar = ""

                Else
                    scalar = cmd.ExecuteScalar().ToString
                End If
                cn.Close()
                Return scalar
            Catch ex As Exception
                cn.Close()
                GC.Collect()
                GC.WaitForPendingFinalizers()
                'apri wizard connessione a pathConfig        
                Application.Exit()
                Throw
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Returns 0 when the query yields no value. On error it calls Application.Exit and then
    ''' returns the Integer default, 0.
    ''' </summary>
    Public Function sqlScalar_int(sql As String, strStringaConn As String) As Integer
        Using cn As New SqlConnection(strStringaConn)
            Dim cmd As New SqlCommand(sql, cn)
            Try
                cn.Open()
                Dim scalar As Integer = 0
                If cmd.ExecuteScalar = Nothing Then
                    scalar = 0
                Else
                    scalar = cmd.ExecuteScalar()
                End If

                cn.Close()
                Return scalar
            Catch ex As Exception
                cn.Close()
                GC.Collect()
                GC.WaitForPendingFinalizers()
                'apri wizard connessione a pathConfig        
                Application.Exit()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Always returns True, so EliminaArchivio never skips the row removal once the login has
    ''' succeeded.
    ''' </summary>
    Public Function VerificaArchivioEliminato() As Boolean
        Return True
    End Function

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        ' Opens the online manual at the backup topic, with this form passed to ManualeWeb.
        ManualeWeb(Me, "salvataggio-archivi-e-backup")
    End Sub

    ''' <summary>
    ''' Copies every listed archive into the backup form's grid, with its name, PathDB and
    ''' denomination, and ticks each one. It also adds each name to cmbdatabase. conta tracks the
    ''' new row's index, which assumes the target grid starts empty, because Rows.Add appends at the
    ''' end.
    ''' </summary>
    Private Sub btnBackup_Click(sender As Object, e As EventArgs) Handles btnBackup.Click
        With New frmBackupERipristino
            .Owner = Me
            Dim nomeArchivio As String
            Dim pathDB As String
            Dim strDenominazione As String
            Dim conta As Integer

            For Each row As DataGridViewRow In dgAziende.Rows
                nomeArchivio = row.Cells("NomeArchivio").Value
                pathDB = row.Cells("PathDB").Value
                strDenominazione = row.Cells("Denominazione").Value
                .dgAziende.Rows.Add()
                .dgAziende.Item("seleziona", conta).Value = True
                .dgAziende.Item("NomeArchivio", conta).Value = nomeArchivio
                .dgAziende.Item("PathDB", conta).Value = pathDB
                .dgAziende.Item("Denominazione", conta).Value = strDenominazione
                .cmbdatabase.Items.Add(nomeArchivio)
                conta += 1
            Next

            .ShowDialog()
        End With
    End Sub
End Class
