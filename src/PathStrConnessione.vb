Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.Sockets
Imports Microsoft.Win32

Public Class PathStrConnessione
    ''' <summary>
    ''' Chooses how BuildConnectionStringLocale points at the database: Predefinita names it as the
    ''' initial catalog on the local instance, and PercorsoUtente attaches an .mdf file found under
    ''' percorsoLocaleMdf.
    ''' </summary>
    Private Enum ModalitaLocale
        Predefinita
        PercorsoUtente
    End Enum
#Region "VARIABILI"
    ''' <summary>
    ''' Starts as Predefinita, and btnLocalePredefinita_Click sets it back to Predefinita before
    ''' each local string is built, so the local string names a catalog unless something else
    ''' switches the mode.
    ''' </summary>
    Private modalitaLocaleCorrente As ModalitaLocale = ModalitaLocale.Predefinita
    ''' <summary>
    ''' Folder used only in PercorsoUtente mode. BuildConnectionStringLocale adds a backslash, the
    ''' database name and ".mdf" to it.
    ''' </summary>
    Private percorsoLocaleMdf As String = ""
    Private strStringaConnessione, strAttachDbFilename, strNomeDatabase As String

    Dim con, con1 As SqlConnection
    Dim cmd As SqlCommand
    Dim dread As SqlDataReader

    ''' <summary>
    ''' Counts visits to the server tab. It is 0 for a new form and becomes 1 on the first click, so
    ''' DatiSkTabDbSuServer runs once per form instance.
    ''' </summary>
    Dim intNUmApertureSkTabDbSuServer As Integer
#End Region
#Region "FORM EVENTI"
    Private Sub PathStrConnessione_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub
    ''' <summary>
    ''' The current string from GetConnectionString is shown first, so Test connessione and Applica
    ''' stringa work on the saved string until a new one is generated. The Azure flag is read back
    ''' from the same key and form name that chkServizioMSAzure_Click stores it under.
    ''' </summary>
    Private Sub PathStrConnessione_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        txtSringaConnCorrente.Text = GetConnectionString()
        chkServizioMSAzure.Checked = _VisStatoCheckBox("chkServizioMSAzure", "PathStrConnessione")
        ' txtNomeDb is read-only in the designer, so this takes the database name set there.
        strNomeDatabase = Trim(txtNomeDb.Text)

        ' All three tab pages exist at this point. Selecting the first and then calling
        ' VIsPannelloSelezione leaves only the local page, because the designer starts with
        ' opzDatabaseLocale checked.
        TabTipoConn.SelectedIndex = 0

        VIsPannelloSelezione()

    End Sub
#End Region
#Region "SELEZIONE OPZIONE"
    ''' <summary>
    ''' Keeps exactly one tab page, the one matching the checked radio button. A missing page is
    ''' added back first, and then the other two are removed. Remove is also called for pages that
    ''' are already gone, so the method gives the same result however many times it runs. For
    ''' example, clicking "Database su Server" re-adds TabDbSuServer and drops TabDbLocale and
    ''' TabStringaLibera.
    ''' </summary>
    Public Sub VIsPannelloSelezione()
        If opzDatabaseLocale.Checked Then
            If Not TabTipoConn.TabPages.Contains(TabDbLocale) Then
                TabTipoConn.TabPages.Add(TabDbLocale)
            End If
            TabTipoConn.TabPages.Remove(TabDbSuServer)
            TabTipoConn.TabPages.Remove(TabStringaLibera)
        ElseIf opzDatabaseSuServer.Checked Then
            If Not TabTipoConn.TabPages.Contains(TabDbSuServer) Then
                TabTipoConn.TabPages.Add(TabDbSuServer)
            End If
            TabTipoConn.TabPages.Remove(TabDbLocale)
            TabTipoConn.TabPages.Remove(TabStringaLibera)
        Else
            If Not TabTipoConn.TabPages.Contains(TabStringaLibera) Then
                TabTipoConn.TabPages.Add(TabStringaLibera)
            End If
            TabTipoConn.TabPages.Remove(TabDbSuServer)
            TabTipoConn.TabPages.Remove(TabDbLocale)
            txtStringaLibera.Focus()
        End If
    End Sub
#End Region
#Region "SELEZIONE RADIO"
    Private Sub opzDatabaseSuServer_Click(sender As Object, e As EventArgs) Handles opzDatabaseSuServer.Click


        ' Both option buttons for the authentication method are enabled here. gr_autentSQL stays
        ' as the last authentication click left it.
        grp_DatabaseLocale.Enabled = False
        grp_DatabaseSuServer.Enabled = True
        opz_autentWindows.Enabled = True
        opz_autentSQL.Enabled = True

        VIsPannelloSelezione()

        ' Guarded by the counter, so the setup in DatiSkTabDbSuServer happens only on the first
        ' click and not on later ones.
        If intNUmApertureSkTabDbSuServer < 1 Then
            DatiSkTabDbSuServer()
        End If

    End Sub
    Sub DatiSkTabDbSuServer()
        intNUmApertureSkTabDbSuServer = 1
    End Sub

#End Region
#Region "CHIUDI PANNELLO"
    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub
#End Region
#Region "PULSANTE CONFERMA E APPLICA"
    ''' <summary>
    ''' Saves the chosen string, writes it into the company record and then ends the program. The
    ''' message tells the user the new string is used only after a restart.
    ''' </summary>
    Private Sub btnConfermaEApplica_Click(sender As Object, e As EventArgs) Handles btnConfermaEApplica.Click
        Try
            ' Validazione nome database
            If Len2(txtNomeDb.Text) = 0 Then
                MessageBox.Show("Inserire il nome del Database")
                txtNomeDb.Focus()
                Return
            End If

            strNomeDatabase = Trim(txtNomeDb.Text)

            ' With the custom option checked, the typed string is both shown and applied.
            ' Otherwise the string applied is whatever the read-only box holds: the string loaded
            ' at startup or the last one generated by a Genera button.
            Dim strScelta As String = String.Empty

            ' Controllo stringa personalizzata 
            If opzStringaPersonalizzata.Checked Then
                If Len2(txtStringaLibera.Text) = 0 Then
                    MessageBox.Show("Stringa non valida!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtStringaLibera.Focus()
                    Return
                End If
                txtSringaConnCorrente.Text = Trim(txtStringaLibera.Text)
                strScelta = Trim(txtStringaLibera.Text)
            Else
                strScelta = Trim(txtSringaConnCorrente.Text)
            End If

            ' Covers the case where no string has been loaded or generated yet, so the box is
            ' empty.
            If strScelta = "" Then
                MessageBox.Show("Nessuna stringa di connessione da applicare.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            ' The connection string is saved before the company row is updated. Application.Exit
            ' runs only after both calls have returned.
            CambiaStringaDiConnessione(strScelta)
            AggiornaPAthBelbeRelInTabAzienda()

            ' Choosing local or server mode clears the saved Azure flag. A custom string keeps the
            ' flag the user set.
            If opzDatabaseLocale.Checked Or opzDatabaseSuServer.Checked Then
                _Agg_StatoCheckBox("chkServizioMSAzure", "PathStrConnessione", False)
            End If

            MessageBox.Show("Percorso Database modificato!" & vbCrLf & "Le modifiche saranno disponibili al riavvio!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Forces a collection and waits for finalizers just before exit.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            Application.Exit()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
#End Region
#Region "AGGIORNA BELBEREL IN TAB AZIENDA"
    ''' <summary>
    ''' Updates only the AZIENDA row with the smallest IDAzienda. It sets PathDB to the string
    ''' returned by GetConnectionString and NomArchivio to the fixed name below. Any exception is
    ''' caught with no message, so btnConfermaEApplica_Click goes on to its confirmation either way.
    ''' </summary>
    Sub AggiornaPAthBelbeRelInTabAzienda()
        Try
            Dim nomeFileDatabase As String = "BelbeRel"


            ' scrittura dati nella tabella Azienda
            Using conn As New SqlClient.SqlConnection(GetConnectionString())
            conn.Open()

            ' The subquery picks the first company. If AZIENDA is empty, MIN returns NULL, no row
            ' matches and nothing changes.
            Dim q As String = "UPDATE AZIENDA   " &
           "SET [PathDB] =  @PathDB," &
           "[NomeArchivio] =  @NomeArchivio " &
           "WHERE IDAzienda = (SELECT MIN(IDAzienda) AS UltimoID FROM AZIENDA) "
            Dim da As New SqlCommand(q, conn)
            da.Parameters.AddWithValue("@PathDB", GetConnectionString())
            da.Parameters.AddWithValue("@NomeArchivio", nomeFileDatabase)
            Dim dr As SqlDataReader = da.ExecuteReader
            conn.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "CLICK RADIO BUTTON WINZOZE/SQL"
    Private Sub btnLocalePredefinita_Click(sender As Object, e As EventArgs) Handles btnLocalePredefinita.Click
        If Len2(txtNomeDb.Text) = 0 Then
            MessageBox.Show("Inserire il nome del Database")
            txtNomeDb.Focus()
            Return
        End If
        modalitaLocaleCorrente = ModalitaLocale.Predefinita
        txtSringaConnCorrente.Text = BuildConnectionStringLocale()
    End Sub
    ''' <summary>
    ''' Builds the string for the network server. The builder takes care of quoting values that
    ''' contain separators. Windows authentication leaves out the user and password entirely. With
    ''' Encrypt on and TrustServerCertificate off, the server's certificate must pass validation for
    ''' the connection to open.
    ''' </summary>
    Private Function BuildConnectionString() As String
        Dim sb As New SqlConnectionStringBuilder
        sb.DataSource = Trim(txtNomeServer.Text)
        sb.InitialCatalog = Trim(txtNomeDb.Text)

        If opz_autentWindows.Checked Then
            sb.IntegratedSecurity = True
        Else
            sb.IntegratedSecurity = False
            sb.UserID = Trim(txtUtente.Text)
            sb.Password = Trim(txtPassword.Text)
        End If

        ' Parametri aggiuntivi (buona pratica)
        sb.ConnectTimeout = 5
        sb.Pooling = True
        sb.MaxPoolSize = 200
        sb.MultipleActiveResultSets = False
        sb.Encrypt = True
        sb.TrustServerCertificate = False
        Return sb.ConnectionString
    End Function

    ''' <summary>
    ''' Always targets the SQLEXPRESS instance on this machine with Windows authentication.
    ''' Encryption is off and any server certificate is accepted. For example, in PercorsoUtente
    ''' mode with percorsoLocaleMdf "C:\Dati" and name "BelbeRel", AttachDBFilename becomes
    ''' "C:\Dati\BelbeRel.mdf" and no catalog is set.
    ''' </summary>
    Private Function BuildConnectionStringLocale() As String
        Dim sb As New SqlConnectionStringBuilder
        sb.DataSource = ".\SQLEXPRESS"
        Dim dbName As String = Trim(txtNomeDb.Text)

        Select Case modalitaLocaleCorrente
            Case ModalitaLocale.Predefinita
                sb.InitialCatalog = dbName

            Case ModalitaLocale.PercorsoUtente
                sb.AttachDBFilename = percorsoLocaleMdf & "\" & dbName & ".mdf"
        End Select

        ' Parametri aggiuntivi (buona pratica)
        sb.IntegratedSecurity = True
        sb.ConnectTimeout = 5
        sb.Pooling = True
        sb.MaxPoolSize = 200
        sb.MultipleActiveResultSets = False
        sb.Encrypt = False
        sb.TrustServerCertificate = True
        Return sb.ConnectionString
    End Function
    ''' <summary>
    ''' Checks the inputs in order: database name, then server, then user and password, but only
    ''' with SQL authentication. The string is built only when every needed field is non-empty.
    ''' Leaving the server blank stops the build through the Else branch instead of a Return.
    ''' </summary>
    Private Sub btnConfermaConnServer_Click(sender As Object, e As EventArgs) Handles btnConfermaConnServer.Click

        If Len2(txtNomeDb.Text) = 0 Then
            MessageBox.Show("Inserire il nome del Database")
            txtNomeDb.Focus()
            Return
        End If

        If Len2(txtNomeServer.Text) = 0 Then
            MessageBox.Show("Inserire il nome del Server o IP + Istanza!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtNomeServer.Focus()
        Else
            If opz_autentWindows.Checked = False Then

                If Len2(txtUtente.Text) = 0 Then
                    MessageBox.Show("Inserire il nome utente!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtUtente.Focus()
                    Return
                Else
                    If Len2(txtPassword.Text) = 0 Then
                        MessageBox.Show("Inserire la password!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        txtPassword.Focus()
                        Return
                    End If
                End If
            End If

            txtSringaConnCorrente.Text = BuildConnectionString()

        End If

    End Sub
    ''' <summary>
    ''' Opens and then disposes a connection only to prove that the string works. Any failure,
    ''' including a malformed string, is shown as an error and returns False. The success message is
    ''' left to the caller.
    ''' </summary>
    Private Function TestConnessione(ByVal connectionString As String) As Boolean
        Try
            Using conn As New SqlConnection(connectionString)
                conn.Open()
            End Using
            Return True
        Catch ex As Exception
            MessageBox.Show("Connessione fallita:" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    Private Sub opzDatabaseLocale_Click(sender As Object, e As EventArgs) Handles opzDatabaseLocale.Click
        grp_DatabaseLocale.Enabled = True
        grp_DatabaseSuServer.Enabled = False

        VIsPannelloSelezione()

    End Sub

    ''' <summary>
    ''' Handles the custom-string option. It disables the server group but leaves the local group's
    ''' Enabled state unchanged.
    ''' </summary>
    Private Sub opzDatabaseTcp_Click(sender As Object, e As EventArgs) Handles opzStringaPersonalizzata.Click
        grp_DatabaseSuServer.Enabled = False

        VIsPannelloSelezione()

    End Sub

    Private Sub opz_autentWindows_Click(sender As Object, e As EventArgs) Handles opz_autentWindows.Click
        txtNomeServer.Focus()
        ' The SQL credential boxes are disabled with Windows authentication, matching the
        ' designer's initial state where Windows is checked.
        gr_autentSQL.Enabled = False
    End Sub

    Private Sub opz_autentSQL_Click(sender As Object, e As EventArgs) Handles opz_autentSQL.Click
        txtNomeServer.Focus()
        gr_autentSQL.Enabled = True
    End Sub
#End Region
#Region "SET COLORE CASELLE"
    Private Sub txtNomeServer_GotFocus(sender As Object, e As EventArgs) Handles txtNomeServer.GotFocus
        YellowColor(txtNomeServer)
    End Sub
    Private Sub txtNomeServer_LostFocus(sender As Object, e As EventArgs) Handles txtNomeServer.LostFocus
        WhiteColor(txtNomeServer)
    End Sub
#End Region
#Region "pulsanti tasto destro"
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        EnumeraIstanze()
    End Sub
    Private Sub btnIstanze_Click(sender As Object, e As EventArgs) Handles btnIstanze.Click

    End Sub

    Private Sub LinkAnnulla_Click(sender As Object, e As EventArgs) Handles LinkAnnulla.Click
        txtStringaLibera.Clear()
    End Sub

    Private Sub txtStringaLibera_GotFocus(sender As Object, e As EventArgs) Handles txtStringaLibera.GotFocus
        YellowColor(txtStringaLibera)
    End Sub

    Private Sub txtStringaLibera_LostFocus(sender As Object, e As EventArgs) Handles txtStringaLibera.LostFocus
        WhiteColor(txtStringaLibera)
    End Sub
#End Region
#Region "PULSANTI"
    ''' <summary>
    ''' Stores the checkbox state so that the next load of this form restores it.
    ''' </summary>
    Private Sub chkServizioMSAzure_Click(sender As Object, e As EventArgs) Handles chkServizioMSAzure.Click
        Dim blnSoloSQL As Boolean
        If chkServizioMSAzure.Checked = True Then
            blnSoloSQL = True
        Else
            blnSoloSQL = False
        End If

        Dim strRif As String = "chkServizioMSAzure"
        _Agg_StatoCheckBox(strRif, "PathStrConnessione", blnSoloSQL)
    End Sub
    ''' <summary>
    ''' Tests the string in the read-only box as it stands. The string is not saved.
    ''' </summary>
    Private Sub btnTestConnessione_Click(sender As Object, e As EventArgs) Handles btnTestConnessione.Click
        Dim strRit As String
        strRit = Trim(txtSringaConnCorrente.Text)

        If strRit = "" Then
            MessageBox.Show("Generare prima una stringa di connessione.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        If TestConnessione(strRit) Then
            MessageBox.Show("Connessione riuscita!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

#End Region


    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        EseguiUpdaterDatabase()
    End Sub
    'Avvia il DatabaseUpdater.exe presente nella stessa cartella dell'EXE principale
    Private Function EseguiUpdaterDatabase() As Boolean
        Try
            Dim updaterPath As String = Path.Combine(Application.StartupPath, "DatabaseUpdater.exe")

            If Not File.Exists(updaterPath) Then
                MessageBox.Show("DatabaseUpdater.exe non trovato:" & vbCrLf & updaterPath)
                Return False
            End If

            Dim psi As New ProcessStartInfo() With {
            .FileName = updaterPath,
            .Arguments = "--database=BM",
            .UseShellExecute = False,
            .CreateNoWindow = True,
            .WorkingDirectory = Application.StartupPath,
            .RedirectStandardOutput = True,
            .RedirectStandardError = True
        }

            Using p As Process = Process.Start(psi)
                ' Both streams are read to the end before WaitForExit, so ExitCode is read only
                ' after the process has finished.
                Dim errTask As System.Threading.Tasks.Task(Of String) = p.StandardError.ReadToEndAsync()
                Dim outText As String = p.StandardOutput.ReadToEnd()
                Dim errText As String = errTask.Result

                p.WaitForExit()

                If p.ExitCode <> 0 Then
                    Dim msg As String = "Aggiornamento database non completato." & vbCrLf &
                                        "Codice errore: " & p.ExitCode.ToString() & vbCrLf & vbCrLf &
                                        If(errText.Trim() <> "", errText, outText)
                    MessageBox.Show(msg)
                    Return False
                End If
            End Using

            Return True

        Catch ex As Exception
            MessageBox.Show("Errore durante l'esecuzione di DatabaseUpdater:" & vbCrLf & ex.Message)
            Return False
        End Try
    End Function

    Private Sub btnConfermaConnLibera_Click(sender As Object, e As EventArgs) Handles btnConfermaConnLibera.Click
        ' An empty string gets the "Stringa non valida" message. Unlike Applica stringa, this
        ' button only copies the string
        ' into the display box and saves nothing.
        If Len2(txtStringaLibera.Text) = 0 Then
            MessageBox.Show("Stringa non valida!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtStringaLibera.Focus()
            Return
        End If
        txtSringaConnCorrente.Text = Trim(txtStringaLibera.Text)


    End Sub


End Class
