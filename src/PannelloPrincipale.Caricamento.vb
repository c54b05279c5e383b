Imports System.Data.SqlClient

Partial Public Class PannelloPrincipale
    Inherits Form

#Region "Componenti pannello"

#End Region

#Region "Definizione variabili"

    '=========================
    '== PREFERENZE UTENTE ====
    '=========================
    '================================================

    Private ReadOnly MenuLateraleBackColor As Color = Color.FromArgb(46, 62, 99)
    ''' <summary>
    ''' Together with the background colour above, these give the side menu its hover, pressed and
    ''' text colours; being ReadOnly, they stay fixed for the life of the form.
    ''' </summary>
    Private ReadOnly MenuLateraleHoverColor As Color = Color.FromArgb(60, 78, 120)
    Private ReadOnly MenuLateraleDownColor As Color = Color.FromArgb(52, 144, 200)
    Private ReadOnly MenuLateraleTextColor As Color = Color.White

    ' ============================================================
    ' Variabili condivise _check stato servizio
    ' ============================================================

    Dim myServiceWeb = GetServiceWeb()

    ''' <summary>
    ''' Load applies interval1 as the backup-service timer interval; interval2 is a second interval
    ''' kept alongside it, in milliseconds.
    ''' </summary>
    Dim interval1 As Integer = 3000
    Dim interval2 As Integer = 6000


    ' ============================================================
    ' Renderer MenuStrip - dichiarazione effettiva
    ' ============================================================
    Dim Lime As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
            New MyColorTable(Color.FromArgb(142, 188, 0)))

    ' ============================================================
    ' Renderer MenuStrip - dichiarazione effettiva
    ' ============================================================
    Dim Green As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
            New MyColorTable(Color.FromArgb(0, 177, 89)))

    ''' <summary>
    ''' Each renderer wraps a MyColorTable built from one RGB colour and is created once per form
    ''' instance; assigning one to a ToolStrip's Renderer property repaints that strip with its
    ''' colour table.
    ''' </summary>
    Dim DarkGreen As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
            New MyColorTable(Color.FromArgb(30, 113, 69)))

    Dim Pink As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
            New MyColorTable(Color.FromArgb(231, 113, 189)))

    Dim Magenta As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
            New MyColorTable(Color.FromArgb(255, 0, 148)))

    Dim LightPurple As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
                    New MyColorTable(Color.FromArgb(159, 0, 167)))

    Dim Purple As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
            New MyColorTable(Color.FromArgb(124, 65, 153)))

    Dim DarkPurple As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
                    New MyColorTable(Color.FromArgb(96, 60, 186)))

    Dim Darken As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
                    New MyColorTable(Color.FromArgb(29, 29, 29)))

    Dim Silver As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
            New MyColorTable(Color.FromArgb(85, 85, 85)))

    Dim Teal As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
                    New MyColorTable(Color.FromArgb(0, 170, 173)))

    Dim Blue As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
            New MyColorTable(Color.FromArgb(0, 174, 219)))

    Dim DarkBlue As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
                    New MyColorTable(Color.FromArgb(43, 87, 151)))

    Dim Yellow As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
                    New MyColorTable(Color.FromArgb(255, 196, 37)))

    Dim Orange As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
            New MyColorTable(Color.FromArgb(243, 119, 53)))

    Dim DarkOrange As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
                    New MyColorTable(Color.FromArgb(218, 83, 44)))

    Dim Red As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
                    New MyColorTable(Color.FromArgb(209, 17, 65)))

    Dim DarkRed As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
                    New MyColorTable(Color.FromArgb(185, 29, 71)))

    ''' <summary>
    ''' This is the last entry in the palette; to add a colour, declare another renderer field in
    ''' the same way.
    ''' </summary>
    Dim Brown As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(
            New MyColorTable(Color.FromArgb(165, 81, 0)))


    ' Variabili globali per la gestione dello spostamento del form
    Private isDragging As Boolean = False

    '==============================
    ' definizione AttivaMultiAzienda
    '==============================
    '   VALORI
    '   0 = sola azienda
    '   1 = per mutil-azienda
    '   2 = per gestione flooting
    Dim AttivaMultiAzienda As Integer = 1

    '========================================================================
    '======================0 LBarProgresso.ValueUpdateProgress 0 ============
    '========================================================================

    '========================================
    ' definizione barra di progresso update
    ' o programma principale
    '========================================
    Private up As updateProgress = AddressOf UpdateValue
    '========================================
    'IMPORTANT chiusura thread attesa servizio
    '========================================
    Private closeThread As closeMe = AddressOf EndThread

    '===========================================================
    '======================2 GRAFICO ANDAMENTO BARRE============
    '===========================================================
    Private NewArrayAnnoTrend As New ArrayList
#End Region


#Region "Function and Sub"


    ''' <summary>
    ''' Order matters: InitializeComponent must run before the icon and title are set, and defaults
    ''' must be filled by ControllaImpostazioniUtente before SettingsManager.SincronizzaSettings
    ''' runs, so the sync sees complete values.
    ''' </summary>
    Sub New()

        ' Any exception here only shows a warning, and construction still completes, so the form
        ' can open with its configuration only partly prepared.
        Try
            InitializeComponent()

            'Imposto lo l'icona e il titolo del Form
            Me.Icon = IconaProgramma()
            ' The title is built with Nothing as the argument to TitoloFormPannello.
            Text = TitoloFormPannello(Nothing)

            ' INIZIA / CONVERTI FILE CONFIG INITIAL
            strCartellaArchivio = "Configurazione"

            ' (1.b.)
            ' Convertiamo i dati delle preferenze in Xml
            ConvertCfgToXml()
            ' On a first run this fills empty user settings with defaults before they are
            ' synchronised.
            ControllaImpostazioniUtente()
            ' Gestione sincronizzazione modifiche (didatte) / ConfigUpdater
            SettingsManager.SincronizzaSettings()

            ' FINE / CONVERTI FILE CONFIG INITIAL

        Catch ex As Exception
            ' The message box shows only the exception message, not its stack trace.
            MessageBox.Show(ex.Message, "Sub New", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when a connection built from GetConnectionString opens; any exception,
    ''' including one from a malformed string, yields False. The Using block closes the connection
    ''' before the value is returned.
    ''' </summary>
    Public Function _TestConnection() As Boolean
        '  Test the connection to the database
        ' ===================================
        Try
            ' The connection is used only to prove that it can open, and nothing is queried.
            Using connection = New SqlConnection(GetConnectionString)
                connection.Open()
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' UpgradeRequired works as a first-run flag: while it is True, defaults are filled, then the
    ''' flag is cleared and saved, so later starts skip this step.
    ''' </summary>
    Private Sub ControllaImpostazioniUtente()
        If My.Settings.UpgradeRequired Then
            InizializzaImpostazioniUtente()
            My.Settings.UpgradeRequired = False
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' This is driven by the dictionary below, so adding a default means adding a key that exactly
    ''' matches a My.Settings property name.
    ''' </summary>
    Private Sub InizializzaImpostazioniUtente()
        ' The flag records whether any value changed, so Save runs only when something was
        ' actually written.
        Dim settingsSalvati As Boolean = False
        ' The values are strings converted to each property's own type at assignment; for example
        ' "4000" becomes Integer 4000 when timeoutHttp is an Integer setting.
        Dim defaultValues As New Dictionary(Of String, String) From {
        {"panCausaleTrasporto", "20"},
        {"panDocPerVettore", "20"},
        {"panDocPerAgente", "20"},
        {"panVociLibere", "20"},
        {"PanCentroDiCosto", "20"},
        {"panStatoPagamento", "20"},
        {"panUtentePostazione", "20"},
        {"panStatoFileXML", "20"},
        {"panDataProduzLotto", "20"},
        {"pan_FiltroMagazzino", "20"},
        {"pan_TipoConto", "20"},
        {"timeoutHttp", "4000"},
        {"paginazioneArchivioDoc", "False"},
        {"UpgradeRequired", "True"}
    }

        For Each setting In defaultValues
            Dim settingName As String = setting.Key
            Dim defaultValue As String = setting.Value
            ' The property is looked up by name through reflection; a key with no matching
            ' property returns Nothing and is skipped.
            Dim settingProperty = My.Settings.[GetType]().GetProperty(settingName)
            If settingProperty IsNot Nothing Then
                ' Only null or empty values are replaced, so a user value such as panVociLibere =
                ' 35 is kept; a numeric 0 also survives because its ToString gives "0", which is
                ' not empty.
                If String.IsNullOrEmpty(settingProperty.GetValue(My.Settings)?.ToString()) Then
                    ' Convert.ChangeType throws when the string does not fit the type, for example
                    ' "False" into an Integer; the exception then reaches the constructor's Catch,
                    ' and nothing is saved.
                    settingProperty.SetValue(My.Settings, Convert.ChangeType(defaultValue, settingProperty.PropertyType))
                    settingsSalvati = True
                End If
            End If
        Next

        ' A single Save covers every default written in the loop.
        If settingsSalvati Then
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' OpenExeConfiguration with PerUserRoamingAndLocal resolves the local, non-roaming
    ''' user.config, which is where My.Settings user-scoped values are stored.
    ''' </summary>
    Public Function OttieniPercorsoUserConfig() As String
        ' Ottiene il percorso del file di configurazione dell'utente corrente.
        Return System.Configuration.ConfigurationManager.OpenExeConfiguration(System.Configuration.ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath
    End Function

    ''' <summary>
    ''' Gestione al caricamento di Pannello principale
    ''' </summary>
    Private Sub PannelloPrincipale_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Steps run in this order: backup timer, service update check, tab styling, version
        ' labels, licence cleanup, duplicate check, splash, database wait, connection test,
        ' service check, then feature switches. An exception jumps to the Catch, which shows its
        ' message, and every step after it is skipped.
        Try

            ' Start the stopwatch
            watch = Stopwatch.StartNew()

            TimerVerServBackup.Interval = interval1
            ' The timer is never started when the USB backup service is inactive.
            If clUSB.USB_Serv_Backup_Active Then TimerVerServBackup.Start()

            ' ConfigUpdater.Verifica_AggiornaServizio runs before any database or licence check.
            ConfigUpdater.Verifica_AggiornaServizio()

            ' FlatButtons combined with ItemSize (0, 1) and Fixed sizing collapses the header row;
            ' a width of 0 is allowed because a height is given.
            TabControl1.Appearance = TabAppearance.FlatButtons
            TabControl1.ItemSize = New Size(0, 1)
            TabControl1.SizeMode = TabSizeMode.Fixed

            'versione corrente
            lblVersione.Text = "Versione: " & Application.ProductVersion

            'sistema operativo corrente
            Dim OSVersion As String = System.Runtime.InteropServices.RuntimeInformation.OSDescription
            ' The description comes from the runtime and is shown as it is returned, prefixed with
            ' "OS: ".
            lblVersioneSO.Text = $"OS: {OSVersion}"


            ' cancStringDBPeriodic is called only when EscludiCodiceLicenza returns False.
            If Not EscludiCodiceLicenza() Then cancStringDBPeriodic()

            ' controllo l'istanza
            If PrevInstance() = False Then
                ' PrevInstance returns False when another process with the same name exists in
                ' this session; the loop below runs only after the user presses OK.
                If MessageBox.Show("Applicazione già aperta.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information) = DialogResult.OK Then
                    ' alternativa a end, chiude gracefull
                    ' Kills this new copy of the program, so the instance already open keeps
                    ' running.
                    Process.GetCurrentProcess().Kill()
                End If
            End If

            ' The main form stays hidden while the modal splash runs and the database is awaited,
            ' and becomes visible again only afterwards.
            If Me.Visible Then Me.Visible = False
            Me.Icon = IconaProgramma()
            ' The parts are joined without zero padding, so at 09:05:07 the text is "9:5:7" before
            ' it is assigned to the Date field.
            ora = Hour(TimeOfDay.ToString()) & ":" & Minute(TimeOfDay.ToString()) & ":" & Second(TimeOfDay.ToString())

            ' Avvio is prepared with Loadfrm and CreateTime before ShowDialog, and Load is blocked
            ' until the splash closes.
            Dim gg = New Avvio
            gg.Loadfrm()
            gg.CreateTime()
            gg.ShowDialog()

            ' Waits at most about 30 seconds and returns the same way whether or not the server
            ' answered, so the connection test below always runs next.
            AttendiDatabaseProntoPannello(DB_connessione.GetConnectionString, 30)

            If Not Me.Visible Then Me.Visible = True

            Me.WindowState = FormWindowState.Maximized
            Dim s As String = GetConnectionString()

            ' TEST STRINGA DB
            ' se la stringa di connessione è vuota, se provider php o è diverso controlla e inserisce la pwd.
            If Not My.Application.TestConnessioneSqlCorrente(True) Then 'len = 0
                PathStrConnessione.ShowDialog()
                Call System.GC.Collect()
                Call System.GC.WaitForPendingFinalizers()
                Call Application.Exit()
                Return
            End If

            ' The service check runs only after a connection string has passed the test above.
            _VerServizioPSShop()


            '=========================
            '== DETERMINA MODULO TAGLIE
            '=========================
            If ModuloTaglieEColori = 1 Then
                MnuTaglie.Enabled = True
                MnuColori.Enabled = True
            Else
                MnuTaglie.Enabled = False
                MnuColori.Enabled = False
            End If

            '=========================
            '== PREFERENZE LOTTI/SERIALI
            '=========================
            '=========================
            If Not _GestLottiSeriali() Then
                MnuSituazioneLottiScadenze.Enabled = False
                MnuTraceLottiSeriali.Enabled = False
            Else
                MnuSituazioneLottiScadenze.Enabled = True
                MnuTraceLottiSeriali.Enabled = True
            End If
            ' ============================================================
            ' Verifica INTEGRATION singola integazione
            VerificaTipoLicenzaAttiva()
            ' FINE Verifica INTEGRATION singola integazione

            If _LeggiCodAttivazLicenza() = "<CODICE_ATTIVAZIONE_LICENZA>" Then
                lnkFatturaPro.Visible = False
            ElseIf _TipoServizioFattProAttivo() <> "" Then
                lnkFatturaPro.Visible = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "PannelloPrincipale_Load", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Attende che il database sia raggiungibile (opzionale: timeout in secondi)
    ''' </summary>
    Private Sub AttendiDatabaseProntoPannello(ByVal connectionString As String, ByVal timeoutSecondi As Integer)
        ' The elapsed time is measured from this start on each pass, after the attempt, so at
        ' least one attempt is always made, even with a timeout of 0.
        Dim startTime As DateTime = DateTime.Now

        While True
            Try
                ' SELECT 1 confirms that the server answers a query, not only that the connection
                ' opened.
                Using conn As New SqlConnection(connectionString)
                    conn.Open()
                    Using cmd As New SqlCommand("SELECT 1", conn)
                        cmd.ExecuteScalar()
                    End Using
                End Using
                Exit While ' Connessione riuscita
            Catch
                ' Example: with 30 seconds and failures that are returned at once, there are about
                ' 30 attempts one second apart; slow connection timeouts lengthen each attempt, so
                ' the total wait can exceed timeoutSecondi.
                Threading.Thread.Sleep(1000) ' Ritenta ogni secondo
            End Try

            ' Timeout opzionale
            If (DateTime.Now - startTime).TotalSeconds >= timeoutSecondi Then
                ' The loop ends in the same way as on success, and nothing tells the caller which
                ' case occurred.
                Exit While
            End If
        End While
    End Sub


    ''' <summary>
    ''' Each tile selects its page, hides PanelBTnPanel and passes the page name as a string to
    ''' LeggiColorePulsanti; that string must match the TabPage name exactly.
    ''' </summary>
    Private Sub MetroTile_Anagrafiche_Click(sender As Object, e As EventArgs) Handles MetroTile_Anagrafiche.Click
        TabControl1.SelectedTab = TabPage_Anagrafiche
        PanelBTnPanel.Visible = False
        LeggiColorePulsanti("TabPage_Anagrafiche")
    End Sub

    ''' <summary>
    ''' This follows the same pattern as the other tiles, for the sales-documents page.
    ''' </summary>
    Private Sub MetroTile_DocVendita_Click(sender As Object, e As EventArgs) Handles MetroTile_DocVendita.Click
        TabControl1.SelectedTab = TabPage_DocVendita
        PanelBTnPanel.Visible = False
        LeggiColorePulsanti("TabPage_DocVendita")
    End Sub

    Private Sub MetroTile_Contabilità_Click(sender As Object, e As EventArgs) Handles MetroTile_Contabilità.Click
        TabControl1.SelectedTab = TabPage_Contabilità
        PanelBTnPanel.Visible = False
        LeggiColorePulsanti("TabPage_Contabilità")
    End Sub

    Private Sub MetroTile_WebService_Click(sender As Object, e As EventArgs) Handles MetroTile_WebService.Click
        TabControl1.SelectedTab = TabPage_WebService
        PanelBTnPanel.Visible = False
        LeggiColorePulsanti("TabPage_WebService")
    End Sub


    ''' <summary>
    ''' This follows the same pattern, for the warehouse page.
    ''' </summary>
    Private Sub MetroTile_Magazzino_Click(sender As Object, e As EventArgs) Handles MetroTile_Magazzino.Click
        TabControl1.SelectedTab = TabPage_Magazzino
        PanelBTnPanel.Visible = False
        LeggiColorePulsanti("TabPage_Magazzino")
    End Sub

    Private Sub MetroTile_DocFornitore_Click(sender As Object, e As EventArgs) Handles MetroTile_DocFornitore.Click
        TabControl1.SelectedTab = TabPage_DocFornitore
        PanelBTnPanel.Visible = False
        LeggiColorePulsanti("TabPage_DocFornitore")
    End Sub

    Private Sub MetroTile_Pagamenti_Click(sender As Object, e As EventArgs) Handles MetroTile_Pagamenti.Click
        TabControl1.SelectedTab = TabPage_Pagamenti
        PanelBTnPanel.Visible = False
        LeggiColorePulsanti("TabPage_Pagamenti")
    End Sub

    ''' <summary>
    ''' This follows the same pattern, for the utilities page.
    ''' </summary>
    Private Sub MetroTile_Utilità_Click(sender As Object, e As EventArgs) Handles MetroTile_Utilità.Click
        TabControl1.SelectedTab = TabPage_Utilità
        PanelBTnPanel.Visible = False
        LeggiColorePulsanti("TabPage_Utilità")
    End Sub

    ''' <summary>
    ''' Returns False as soon as another process is found whose name matches case-insensitively in
    ''' the same Windows session; copies in other sessions are ignored, and the current process is
    ''' excluded by Id.
    ''' </summary>
    Public Shared Function PrevInstance() As Boolean
        Dim processoCorrente As Process = Process.GetCurrentProcess()
        For Each processo As Process In Process.GetProcesses()
            If processoCorrente.Id <> processo.Id AndAlso processoCorrente.ProcessName.ToUpper().Equals(processo.ProcessName.ToUpper()) Then
                ' The session IDs are compared as text, which gives the same result as comparing
                ' the integers.
                If processoCorrente.SessionId.ToString().ToUpper().Equals(processo.SessionId.ToString().ToUpper()) Then
                    Return False
                End If
            End If
        Next
        ' This is reached only when no other same-named process exists in this session.
        Return True
    End Function


#End Region

End Class
