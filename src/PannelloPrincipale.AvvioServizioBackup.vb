Imports System.Xml
Imports System.IO
Imports System.Net.NetworkInformation
Imports Microsoft.Win32
Imports System.Math

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Management
Imports System.Security.Cryptography
Imports GalsaNor.ModuloFunzioniVarieSQL
Imports System.Web
Imports Newtonsoft.Json

Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    Public Sub ultimoFocusSelezionato()
        Dim strFocusAndamento As String
        Dim bitPanelDft As String
        Dim strFocus As String
        Dim strFocusTop As String

        '_____________________________________________
        '
        'Apre l'ultimo tabpages conservato

        strFocus = _VisStatoCampoTesto("UltimoFocus", "PannelloPrincipale")

        '_____________________________________________
        '
        '   Verifica stato "barra sinistra"
        bitPanelDft = _VisStatoCampoTesto("UltimoFocus", "PanelBtSinistro")

        If bitPanelDft = "True" Then
            btnOpenMenu.PerformClick()
        End If

        If strFocus = "Dashboard" Then

            PanelBTnPanel.Visible = True
            TabControl1.SelectedTab = TabPage_Desk
            PanelBTnPanel.Location = New Point(PanelDash.Location.X, PanelBTnPanel.Location.Y)
            LeggiColorePulsanti("TabPage_Desk")


        ElseIf strFocus = "Andamento" Then
            PanelBTnPanel.Visible = True
            TabControl1.SelectedTab = TabPage_Andamento
            cmbPerAnno.Text = DataNow.Year
            ChekPerAnno.Checked = True
            cmbPerAnno.Enabled = True

            ChekDaAnno_ad_Anno.Checked = False
            cmbDaAnno.Enabled = False
            cmbAdAnno.Enabled = False

            PanelBTnPanel.Location = New Point(PanelAndamento.Location.X, PanelBTnPanel.Location.Y)

            '----------------------------
            '   controllo filtro Periodo
            '   controllo filtro Top
            strFocusAndamento = _VisStatoCampoTesto("UltimoFocusAndamento", "PannelloPrincipale")
            strFocusTop = _VisStatoCampoTesto("UltimoFocusTop", "PannelloPrincipale")

            BitAvviaAndamento = False

            If strFocusAndamento = "opzAdOggi" Then
                cmbAnno1.Text = Nothing
                cmbAnno1.Enabled = False
                opzAdOggi.Checked = True

            ElseIf strFocusAndamento = "opzAnno1" Then
                cmbAnno1.Enabled = True
                cmbAnno1.Text = DataNow.Year
                opzAnno1.Checked = True
            End If

            If strFocusTop = "ckTop3" Then
                ckTop3.Checked = True
            ElseIf strFocusTop = "ckTop5" Then
                ckTop5.Checked = True
            ElseIf strFocusTop = "ckTop10" Then
                ckTop10.Checked = True
            End If

            BitAvviaAndamento = True
            AvviaAndamento()

        ElseIf strFocus = "Preferiti" Then

            TabControl1.SelectedTab = TabPage_Preferiti
            CreaPulsantiPannello()
            PanelBTnPanel.Location = New Point(PanelPreferiti.Location.X, PanelBTnPanel.Location.Y)
            PanelBTnPanel.Visible = True

        Else
            PanelBTnPanel.Visible = True
            TabControl1.SelectedTab = TabPage_Desk
            PanelBTnPanel.Location = New Point(PanelDash.Location.X, PanelBTnPanel.Location.Y)
            LeggiColorePulsanti("TabPage_Desk")

        End If

        panelTastiArticoli.Width = 800
        panelTastiDocClienti.Width = 900
        panelTastiDocFornitori.Width = 900
        panelTastiPagamenti.Width = 900
        panelTastiDocContabilità.Width = 900
        panelTastiTabelle.Width = 900
        panelTastiUtilità.Width = 900

    End Sub

    Private Sub lblConnStringBackup_Click(sender As Object, e As EventArgs)
        Dim nameDriveUSBBackup = cl.sqlScalar_str_BelbeRel("SELECT nameDriveUSBBackup FROM TabUSB_Backup")
        MessageBox.Show("Connessione Archivio: " & vbNewLine & clUSB.USB_ConnStringDb & vbNewLine & "___________________________________________ " & vbNewLine & vbNewLine & "Parametro Backup: " & clUSB._paramFilterBackup & vbNewLine & "___________________________________________ " & vbNewLine & vbNewLine & "USB Vol: " & nameDriveUSBBackup, "Info connessione Database")
    End Sub


    Private Sub TimerVerServBackup_Tick(sender As Object, e As EventArgs) Handles TimerVerServBackup.Tick

        TimerVerServBackup.Interval = If(TimerVerServBackup.Interval = interval1, interval2, interval1)
        Console.WriteLine(watch.Elapsed)
        watch = Stopwatch.StartNew()
        VerificaStatoServizioBackup()

    End Sub

    Private Sub chkStatoSerBackupUSB_Click(sender As Object, e As EventArgs) Handles chkStatoSerBackupUSB.Click

        If chkStatoSerBackupUSB.Checked = True Then
            cl.UpdateSql("UPDATE TabUSB_Backup SET [USB_INSERT_OK] = 1", _connectStringBelbeRel)
            chkStatoSerBackupUSB.Checked = True
            chkStatoSerBackupUSB.ForeColor = Color.Green
            chkStatoSerBackupUSB.Text = "ATTIVATO"
        Else
            Dim Msg = MessageBox.Show("Dopo la disattivazione il servizio potrà essere essere riattivato soltanto dal PC Server. " & vbNewLine & vbNewLine & "Confermi la disattivazione ?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If Msg = System.Windows.Forms.DialogResult.Yes Then
                cl.UpdateSql("UPDATE TabUSB_Backup SET [USB_INSERT_OK] = 0", _connectStringBelbeRel)
                chkStatoSerBackupUSB.Checked = False
                chkStatoSerBackupUSB.ForeColor = Color.Red
                chkStatoSerBackupUSB.Text = "DISATTIVATO"
            Else
                chkStatoSerBackupUSB.Checked = True
                chkStatoSerBackupUSB.ForeColor = Color.Green
                chkStatoSerBackupUSB.Text = "ATTIVATO"
            End If

        End If

    End Sub

    Private Sub VerificaStatoServizioBackup()

        If clUSB.USB_Serv_Backup_Active Then
            panBackup.Visible = True
            Dim codPCAttivazLic As String = _LeggiCodAttivazLicenza()
            Dim codPCLicStoredDB As String = cl.sqlScalar_str_BelbeRel("SELECT USB_PC_LICENSE_INSERT FROM TabUSB_Backup")
            If clUSB.Usb_Is_Insert Then
                chkStatoSerBackupUSB.Checked = True
                chkStatoSerBackupUSB.Text = "ATTIVATO"
                chkStatoSerBackupUSB.ForeColor = Color.Green
            Else
                If (codPCAttivazLic = codPCLicStoredDB) Then
                    panBackup.Visible = True
                Else
                    panBackup.Visible = False
                End If
                chkStatoSerBackupUSB.Checked = False
                chkStatoSerBackupUSB.Text = "DISATTIVATO"
                chkStatoSerBackupUSB.ForeColor = Color.Red
            End If

        Else
            panBackup.Visible = False
        End If

    End Sub


    Function sqlScalar_str(sql As String, strStringaConn As String) As String

        Using connessione = New SqlConnection(strStringaConn)

            Dim cmd As New SqlCommand(sql, connessione)

            Try
                connessione.Open()

                If cmd.ExecuteScalar Is DBNull.Value Then
                    sqlScalar_str = ""
                ElseIf cmd.ExecuteScalar Is Nothing Then
                    sqlScalar_str = ""
                Else
                    sqlScalar_str = cmd.ExecuteScalar.ToString
                End If

                connessione.Close()

                Return sqlScalar_str

            Catch ex As Exception
                connessione.Close()

                GC.Collect()
                GC.WaitForPendingFinalizers()
                MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Application.Exit()
                Return ""
            End Try
        End Using

    End Function
    Function sqlScalar_int(sql As String, strStringaConn As String) As Integer
        'Esegue SQLCommand con la clausula Return Int.!!!
        Using connessione = New SqlConnection(strStringaConn)

            Dim cmd As New SqlCommand(sql, connessione)

            connessione.Open()
            If cmd.ExecuteScalar = Nothing Then
                sqlScalar_int = 0
            Else
                sqlScalar_int = cmd.ExecuteScalar
            End If

            connessione.Close()

            Return sqlScalar_int

        End Using

    End Function
    Public Sub AggiornaPAthENomeDbInTabAzienda(strNomeArchivioPrincipale As String, intIDAziendaCorr As Integer, strConnBelbeRel As String)

        Using conn As New SqlConnection(strConnBelbeRel)
        conn.Open()

        Dim strSQL As String = "UPDATE AZIENDA   SET [PathDB] =  @PathDB," _
            & "[NomeArchivio] =  @NomeArchivio" _
            & " WHERE IDAzienda = '" & intIDAziendaCorr & "'"

        Dim cmd As New SqlCommand(strSQL, conn)
        cmd.Parameters.AddWithValue("@PathDB", If(strConnBelbeRel, ""))
        cmd.Parameters.AddWithValue("@NomeArchivio", If(strNomeArchivioPrincipale, ""))
        cmd.ExecuteNonQuery()
        conn.Close()
        End Using

    End Sub


    Private Sub PannelloPrincipale_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        Me.WindowState = FormWindowState.Maximized
    End Sub


    Private Sub TimerDissolvenza_Tick(sender As Object, e As EventArgs) Handles TimerDissolvenza.Tick
        Me.Opacity = Me.Opacity + 0.1 'Incremento il valore dell'opacità.

        If Me.Opacity = 1 Then
            TimerDissolvenza.Stop()

        End If
    End Sub

    Public Sub AvviaPannello()
        Try

            AttendiDatabaseProntoPannello(DB_connessione.GetConnectionString, 30)
            ultimoFocusSelezionato()

            If AttivaMultiAzienda = 1 Then
                MnuGestioneMultiazienda.Enabled = True
                Dim frmArchivio As New FrmSelezionaArchiviDB
                frmArchivio.Owner = Me
                chiudiProgramma = 1
                frmArchivio.btn_OK.Text = "Chiudi" & vbNewLine & "Applicazione"
                frmArchivio._tooltipBtntastoOK("Chiudi Applicazione")
                frmArchivio.ShowDialog()
                If chiudiProgramma = 2 Then
                    MyBase.Dispose()
                    Application.Exit()
                    Exit Sub
                End If
            Else
                MnuGestioneMultiazienda.Enabled = False
                If ModSQL_TabAZIENDA.SQL_ContaNumRecord_AZIENDA = 1 Then
                    intIDAziendaCorrente = SQL_UltimoIDAziendaRegistrato()
                End If
                strCartellaArchivio = "Configurazione"
            End If

            If verificaEsistColonnaInDB("ARTICOLI", "CodRDM") = 0 Then
                CreaColonnaInDB("ARTICOLI", "CodRDM", "nvarchar(30)")
                cl._sql_comando("UPDATE ARTICOLI SET [CodRDM] = ''", "")
            End If

            If verificaEsistColonnaInDB("TAB_PARAMETRI", "CodiceRDMGlobale") = 0 Then
                CreaColonnaInDB("TAB_PARAMETRI", "CodiceRDMGlobale ", "nvarchar (30)")
                cl._sql_comando("UPDATE TAB_PARAMETRI SET [CodiceRDMGlobale] = ''", "")
            End If
            If verificaEsistColonnaInDB("TAB_PARAMETRI", "UsaRDMPerArticolo") = 0 Then
                CreaColonnaInDB("TAB_PARAMETRI", "UsaRDMPerArticolo ", "bit DEFAULT 0")
                cl._sql_comando("UPDATE TAB_PARAMETRI SET [UsaRDMPerArticolo] = 'False'", "")
            End If

            cl._sql_comando("UPDATE Tab_TipoConto SET [CodContropartita] = 'COMG' WHERE [Descrizione] = 'Conto Omaggio'", "")

            cl._sql_comando("UPDATE Tab_TipoConto SET [CodContropartita] = 'RESIV' WHERE [Descrizione] = 'Conto Resi'", "")

            cl._sql_comando("UPDATE Tab_TipoConto SET [CodContropartita] = 'InVisione' WHERE [Descrizione] = 'Conto in Visione'", "")

            cl._sql_comando("UPDATE Tab_TipoConto SET [CodContropartita] = 'SOST' WHERE [Descrizione] = 'Conto Sostituzione'", "")

            cl._sql_comando("UPDATE Tab_TipoConto SET [CodContropartita] = 'USOINT' WHERE [Descrizione] = 'Conto Uso Interno'", "")

            If verificaEsistColonnaInDB("TAB_PARAMETRI", "API_KEY_FATTPRO") = 0 Then
                CreaColonnaInDB("TAB_PARAMETRI", "API_KEY_FATTPRO ", "nvarchar (200)")
                cl._sql_comando("UPDATE TAB_PARAMETRI SET [API_KEY_FATTPRO] = ''", "")
            End If
            '   ---------------------------------------
            '
            '   16 Gennaio 2024

            If verificaEsistColonnaInDB("ARTICOLI", "Contrassegna") = 0 Then
                CreaColonnaInDB("ARTICOLI", "Contrassegna", "bit DEFAULT 0")
                cl._sql_comando("UPDATE ARTICOLI SET [Contrassegna] = 'False'", "")
            End If

            If verificaEsistColonnaInDB("TAB_PARAMETRI", "AggiornaCodArtInMovimenti") = 0 Then
                CreaColonnaInDB("TAB_PARAMETRI", "AggiornaCodArtInMovimenti ", "bit DEFAULT 0")
                cl._sql_comando("UPDATE TAB_PARAMETRI SET [AggiornaCodArtInMovimenti] = 'False'", "")
            End If

            If verificaEsistColonnaInDB("TabDocumenti", "CodNominativoCommittente") = 0 Then
                CreaColonnaInDB("TabDocumenti", "CodNominativoCommittente", "nvarchar (50)")
                cl._sql_comando("UPDATE TabDocumenti  SET [CodNominativoCommittente] = ''", "")
            End If

            If verificaEsistColonnaInDB("AZIENDA", "CodAzienda") = 0 Then
                CreaColonnaInDB("AZIENDA", "CodAzienda", "nvarchar (50)")
                cl._sql_comando("UPDATE AZIENDA SET [CodAzienda] = ''", "")
            End If

            If verificaEsistColonnaInDB("DestinazioneMerce", "CodNominativo") = 0 Then
                CreaColonnaInDB("DestinazioneMerce", "CodNominativo", "nvarchar (50)")
                cl._sql_comando("UPDATE DestinazioneMerce SET [CodNominativo] = ''", "")
            End If

            If AvviaAggiornamentoTabelle(DB_connessione.GetConnectionString) Then
                Dim fp As New FormAggiornamenti
                fp.Owner = Me
                fp.ShowDialog()
            End If

            If verificaEsistTabellaInDB("PianoConti_B") = 0 Then
                Me.Cursor = Cursors.WaitCursor
                Attendere.Show()
                Dim clsS As New ClScrittureContabili
                clsS.Update_Contabilità()
                Me.Cursor = Cursors.Default
                Attendere.Close()
            End If

            If ModSQL_TabAZIENDA.SQL_ContaNumRecord_AZIENDA = 0 Then
                MessageBox.Show("Inserisci i tui Dati.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Dim fp As New Form_Impostazioni
                fp.NuovaAzienda()
                fp.btnSalva.Text = "Registra Nuova Azienda"
                fp.ShowDialog()
            End If

            If AttivaMultiAzienda = 0 Then

                If Not SQL_ContaNumRecord_UTENTI(Nothing) = 0 Then
                    If SQL_VerificaLoginAttivo() Then
                        AperturaForm.visLogin(Me)
                        lblUtentecorrente.Visible = True
                        lblUtentecorrente.Text = "Utente: " & strUtenteCorrente

                        If Not LoginOK Then
                            Exit Sub
                        End If

                    Else
                        amministratore = True
                        intIDUtenteConnesso = 1
                        strUtenteCorrente = "Utente Generico"
                    End If
                End If

            End If

            lblNomeArchivio.Visible = True
            lblNomeArchivio.Text = "Archivio: " & _NomeArchivioCorrente()

            lblAziendaCorrente.Visible = True
            lblAziendaCorrente.Text = "Azienda: " & ModSQL_TabAZIENDA.SQL_NOmeAziendaCorrente(intIDAziendaCorrente)

            Me.Text = TitoloFormPannello(Nothing)

            If VerificaLunghezzaNulla.Len2(_LeggiCodAttivazLicenza()) Then
                VerificaAggiornamenti()
            End If

            NewAggiornamento()

            If MagazzinoAssociatoUtente() Then
                MnuDocSpostamentoMerce.Enabled = False
            End If

            TimerVerificaLicenza.Start()

            RiepilogoDocAperti()

            _ServAttivoPrestaShop = cl._sqlScalar_int("SELECT ServPrestaShop FROM AZIENDA", Nothing)

            If _ServAttivoPrestaShop = 1 Then
                'Creo file DbConnection.xml per servizio PrestaShop API
                Dim Path As String = My.Application.Info.DirectoryPath & "\SyncPrestashop\DbConnection.xml"
                Dim xmlDB As New XmlDocument
                Dim myconnessione As String = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & " ?>" &
                  " <Parametri>" &
                    "  <connectStringBelbeRel>" & System.Security.SecurityElement.Escape(DB_connessione.GetConnectionString) & "</connectStringBelbeRel>" &
                  "  </Parametri>"

                xmlDB.LoadXml(myconnessione)

                xmlDB.Save(Path)
            End If

            VisualizzaScadenze()

            Navigate()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Sub VerificaLicenzaAnnullata()

        Try
            Dim KeyName As String = "SOFTWARE\sysCodeLicWin"

            If Not ConnessioneInternet() Then
                Dim key As RegistryKey
                If My.Computer.Registry.CurrentUser.OpenSubKey(KeyName, True) Is Nothing Then
                    My.Computer.Registry.CurrentUser.CreateSubKey(KeyName)
                End If
                key = My.Computer.Registry.CurrentUser.OpenSubKey(KeyName, True)

                If key.GetValue("IDLic") Is Nothing Then
                    key.SetValue("IDLic", 0)
                Else

                    Dim idLic As Integer = Convert.ToInt32(CStr(key.GetValue("IDLic")))

                    If idLic = 1 Then
                        VerificaECHiudiFormAttesa()
                        _InsCodAttivDemo("")
                        _AggiornaNodoCodiceSblocco("")
                        MessageBox.Show("Licenza non più attiva o annullata." & vbCrLf & "Contattare il supporto tecnico per informzioni", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Application.Exit()
                    End If

                End If

            Else
                myServiceWeb.Timeout = 7000
                Dim _codAttivazLic As String = _LeggiCodAttivazLicenza()
                'VERIFICO CODICE LICENZA ANNULLATO
                Dim strCodMacchinaAnnullato As String = myServiceWeb.SqlScalar_int("SELECT CodMacchinaAnnullato FROM TabLicenzeAttivate WHERE CodAttivazLicenza = '" & _codAttivazLic & "'")
                Dim IDCliente As Integer = myServiceWeb.SqlScalar_int("SELECT IDCliente FROM TabLicenzeAttivate WHERE CodAttivazLicenza = '" & _codAttivazLic & "'")
                If IDCliente = 0 Then
                    Exit Sub
                End If
                Dim ClienteAbbonato As Integer = myServiceWeb.SqlScalar_int("SELECT DirittoAdAggiornamento FROM TabClientiSoftware WHERE IDCliente = '" & IDCliente & "'")

                If strCodMacchinaAnnullato = 1 Then
                    VerificaECHiudiFormAttesa()
                    ScriviLicInRegAnnullata()
                    _InsCodAttivDemo("")
                    _AggiornaNodoCodiceSblocco("")
                    MessageBox.Show(myServiceWeb.SqlScalar_str("SELECT MsgLicenzaAnnullata FROM `TabSoftware` WHERE `Nome` = 'EvraLix Azienda' "), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Application.Exit()

                ElseIf (ClienteAbbonato = 0) Then

                    Dim strVersionePgrCorrênte As Single = Application.ProductVersion
                    Dim strVersionePgrSuServer As Single = myServiceWeb.SqlScalar_str("SELECT NumVersione FROM `TabLicenzeAttivate` WHERE IDCliente = '" & IDCliente & "' AND CodAttivazLicenza = '" & _codAttivazLic & "' AND NomeProgramma = 'EvraLix Azienda'")

                    If strVersionePgrCorrênte > strVersionePgrSuServer Then
                        VerificaECHiudiFormAttesa()
                        ScriviLicInRegAnnullata()
                        _InsCodAttivDemo("")
                        _AggiornaNodoCodiceSblocco("")
                        MessageBox.Show(myServiceWeb.SqlScalar_str("SELECT MsgLicenzaAnnullata FROM `TabSoftware` WHERE `Nome` = 'EvraLix Azienda' "), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Application.Exit()
                    End If

                Else

                    Dim key As RegistryKey
                    If My.Computer.Registry.CurrentUser.OpenSubKey(KeyName, True) Is Nothing Then
                        My.Computer.Registry.CurrentUser.CreateSubKey(KeyName)
                    End If
                    key = My.Computer.Registry.CurrentUser.OpenSubKey(KeyName, True)
                    key.SetValue("IDLic", 0)

                End If


            End If

        Catch ex As Exception

        End Try

    End Sub
    Public Sub RegistraRIchiestaSuServer(intIDCliente As Integer, strRagSociale As String, strCodAttivazLicenza As String, strNumVersioneCorrente As String, strNumVersioneSuServer As String)
        Dim strMessaggio As String

        Try
            strMessaggio &= "- Versione programma installata: " & strNumVersioneCorrente & vbNewLine
            strMessaggio &= "- Versione programma da installare: " & strNumVersioneSuServer & vbNewLine
            Dim intCodiceSbloccoLicenza As Integer = 0
            Dim strSql As String = "INSERT INTO `Sql858531_5`.`TabRichiestaAssistenza` (`IDRichiesta`, `IDCliente`, `RagSociale`, `TipoRichiesta`, `Messaggio`, `CodiceSbloccoLicenza`, `NumVersioneOld`, `AggEseguito`) " &
            " VALUES (NULL, " & intIDCliente & ",'" & strRagSociale & "', 'RichiestaAggiornamento', '" & strMessaggio & "', '" & strCodAttivazLicenza & "', '" & strNumVersioneCorrente & "', " & intCodiceSbloccoLicenza & ");"
            myServiceWeb.SoftwareAttivato_ComandoSQL(strSql)
        Catch ex As Exception
            If VerificaFormAperto("Attendere") Then
                Me.Cursor = Cursors.Default
                Attendere.Close()
                MessageBox.Show(ex.Message)
            End If

        End Try

    End Sub


End Class
