Imports System.IO
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Net.Mail
Imports System.ServiceProcess
Imports System.Management
Imports Microsoft.Win32
Imports System.Web.Services

Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    Public Class MyColorTable
        Inherits ProfessionalColorTable

        Private menuItemSelectedColor As Color

        Public Sub New(ByVal color As Color)
            Me.menuItemSelectedColor = color
        End Sub

        Public Overrides ReadOnly Property MenuItemSelected() As Color
            Get
                Return Me.menuItemSelectedColor
            End Get
        End Property
    End Class


#Region "VERIFICA AGGIORNAMENTI"

    Sub _VerificaAggiornamenti()
        Dim so As String = Replace(Replace(RuntimeInformation.OSDescription, "\", "\\"), "'", "''")
        If Not ConnessioneInternet() Then
            Cursor = Cursors.Default
            Exit Sub
        End If

        Try
            myServiceWeb.Timeout = 7000 ' impostazione per velocizzare la risposta ed evitare blocchi
            Dim StrChiaveDiAttivazione As String
            StrChiaveDiAttivazione = _LeggiCodAttivazLicenza()
            StrChiaveDiAttivazione = Replace(Replace(StrChiaveDiAttivazione, "\", "\\"), "'", "''")
            Dim intIDClienteAttivatoOnline As Integer ' ID univoco sul database per ogni cliente che attiva il software
            intIDClienteAttivatoOnline = myServiceWeb.SqlScalar_int("SELECT IDCliente FROM TabLicenzeAttivate WHERE CodAttivazLicenza = '" & StrChiaveDiAttivazione & "'")

            Dim intDirittoAdAggiornamento As Integer '0 = Diritto Scaduto , 1 = Diritto OK
            intDirittoAdAggiornamento = myServiceWeb.SqlScalar_int("SELECT DirittoAdAggiornamento FROM TabClientiSoftware WHERE IDCliente = '" & intIDClienteAttivatoOnline & "'")

            Dim SelectSqlCodMacchinaAnnullato As String
            Dim strCodMacchinaAnnullato As String

            SelectSqlCodMacchinaAnnullato = "SELECT CodMacchinaAnnullato FROM TabLicenzeAttivate WHERE CodAttivazLicenza = '" & StrChiaveDiAttivazione & "'"
            strCodMacchinaAnnullato = myServiceWeb.SqlScalar_int(SelectSqlCodMacchinaAnnullato)

            Dim dteDataSistema As Date
            Dim strgDataSistema As String

            dteDataSistema = myServiceWeb._dteDataSistema()
            strgDataSistema = dteDataSistema

            Dim SQLUPDLicAttivate As String
            ' Aggiorna la data ultimo accesso in database 
            SQLUPDLicAttivate = "UPDATE `Sql858531_5`.`TabLicenzeAttivate` SET" &
                                "`DataUltimoAccesso` = '" & strgDataSistema & "'," &
                                "`SistemaOperativo` = '" & so & "' WHERE `TabLicenzeAttivate`.`CodAttivazLicenza` = '" & StrChiaveDiAttivazione & "' AND `TabLicenzeAttivate`.`NomeProgramma` = 'EvraLix Azienda'; "
            myServiceWeb.SoftwareAttivato_ComandoSQL(SQLUPDLicAttivate)

            Dim SQLUPDClientiSW As String
            SQLUPDClientiSW = "UPDATE `Sql858531_5`.`TabClientiSoftware` SET" &
                                "`DataUltimoAccesso` = '" & strgDataSistema & "' " &
                                    "WHERE `TabClientiSoftware`.`IDCliente` = '" & intIDClienteAttivatoOnline & "'; "
            myServiceWeb.SoftwareAttivato_ComandoSQL(SQLUPDClientiSW)

            If strCodMacchinaAnnullato = 1 Then
                ScriviLicInRegAnnullata()
                _InsCodAttivDemo("")
                _AggiornaNodoCodiceSblocco("")
                MessageBox.Show("Licenza non più attiva o annullata." & vbCrLf &
                                "Contattare il supporto tecnico per informzioni",
                                "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Application.Exit()
                Exit Sub
            End If
            Dim SelectDataScadenzaAssistenza As String
            Dim strgDataScad As String
            SelectDataScadenzaAssistenza = "SELECT DataScadenzaAssistenza FROM `TabClientiSoftware` WHERE IDCliente = '" & intIDClienteAttivatoOnline & "'"
            strgDataScad = myServiceWeb.SqlScalar_str(SelectDataScadenzaAssistenza)

            lblDataScadRinnovo.Text = strgDataScad
            lblDataScadRinnovo.Visible = True

            Dim data1 As Date
            Dim data2 As Date

            strgDataSistema = dteDataSistema.ToShortDateString()
            data1 = Date.Parse(strgDataScad)
            data2 = Date.Parse(strgDataSistema)

            Dim differenzaDate As Long
            differenzaDate = DateDiff(DateInterval.Day, data1, data2)
            btnTeleassistenza.Enabled = True

            If differenzaDate > -15 Then
                btnRichiestaPerRinnovo.Visible = True
                lblMsgServizioScaduto.Visible = True
                lblMsgServizioScaduto.Text = differenzaDate & " giorni"

            Else
                btnRichiestaPerRinnovo.Visible = False
                lblMsgServizioScaduto.Visible = False
            End If
            If differenzaDate > 0 Then
                lblMsgServizioScaduto.Visible = True
                lblMsgServizioScaduto.Text = "Servizio scaduto"
                lblDataScadRinnovo.ForeColor = Color.FromArgb(192, 0, 0)
                btnTeleassistenza.Enabled = False
                TimerScadAssist.Start()
            End If

            Dim strgVersioneDisponibile As String
            Dim FileUpdateMDF As String
            Dim pathFileHtmlUpdate As String
            Dim pathUpdateMdf As String
            Dim NoteAggiornamento As String

            Dim strgVersioneInstallata As String
            strgVersioneInstallata = Application.ProductVersion
            Dim versioneComparabile As Version
            versioneComparabile = New Version(strgVersioneInstallata)
            Dim dsTabellaVerAttivate As New DataSet
            dsTabellaVerAttivate = myServiceWeb.SoftwareAttivato_ds("SELECT * FROM `TabSoftware` WHERE `Nome` = 'EvraLix Azienda' ", "TabSoftware")
            For I As Integer = 0 To dsTabellaVerAttivate.Tables(0).Rows.Count - 1

                strgVersioneDisponibile = Trim(dsTabellaVerAttivate.Tables(0).Rows(I)("NumVersione")).ToString
                NoteAggiornamento = Trim(dsTabellaVerAttivate.Tables(0).Rows(I)("Note")).ToString
                pathUpdateMdf = Trim(dsTabellaVerAttivate.Tables(0).Rows(I)("pathUpdateMdf")).ToString
                FileUpdateMDF = Trim(dsTabellaVerAttivate.Tables(0).Rows(I)("FileUpdateMDF")).ToString
                pathFileHtmlUpdate = Trim(dsTabellaVerAttivate.Tables(0).Rows(I)("pathFileHtmlUpdate")).ToString
            Next

            Dim versioneComparata As Version
            versioneComparata = New Version(strgVersioneDisponibile)
            If versioneComparabile >= versioneComparata Then

                If intDirittoAdAggiornamento = 1 Then
                    'aggiorna update in tabella tabLicenzeAttivate
                    Dim strSQLVerAggiornata As String
                    strSQLVerAggiornata = "UPDATE `Sql858531_5`.`TabLicenzeAttivate` SET" &
                                "`VersAggiornata` = 'Aggiornata' ," &
                                "`NumVersione` = '" & strgVersioneInstallata & "' WHERE `TabLicenzeAttivate`.`CodAttivazLicenza` = '" & StrChiaveDiAttivazione & "'; "
                    myServiceWeb.SoftwareAttivato_ComandoSQL(strSQLVerAggiornata)
                End If
                Exit Sub
            End If
            ' se versione disponibile è più recente

            Dim strSQLVerNonAggiornata As String
            strSQLVerNonAggiornata = "UPDATE `Sql858531_5`.`TabLicenzeAttivate` SET " &
                                    "`VersAggiornata` = 'Non Aggiornata' " &
                                    "WHERE `TabLicenzeAttivate`.`CodAttivazLicenza` = '" & StrChiaveDiAttivazione & "'; "
            myServiceWeb.SoftwareAttivato_ComandoSQL(strSQLVerNonAggiornata)

            MnuAggiornamentiDisponibili.Visible = True
            TimerAggiornamenti.Start()

            Dim StrInfoAggiornameni As String

            If Len2(NoteAggiornamento) <> 0 Then
                StrInfoAggiornameni = vbCrLf + "Note aggiornamenti" + vbCrLf + NoteAggiornamento
            Else
                StrInfoAggiornameni = Nothing
            End If
            With New frmAggiornDisponibili
                .strNumVerSuServer = strgVersioneDisponibile
                .strInfoAggiornameni = StrInfoAggiornameni
                .strPathFileHtmlUpd = pathFileHtmlUpdate
                .Owner = Me
                .ShowDialog()
            End With
            VerificaECHiudiFormAttesa()
            If SceltaInstAggiornamenti = 1 Then
                Dim CodiceLicenza As String = Trim(_LeggiCodAttivazLicenza())
                If intDirittoAdAggiornamento = 1 Or CodiceLicenza.Length = 0 Then
                    With New frmDownloadAgg

                        .Owner = Me
                        .strNumVerSuServer = strgVersioneDisponibile
                        .URL = pathUpdateMdf
                        .nomefile = FileUpdateMDF
                        .ShowDialog()

                    End With
                    Exit Sub

                Else
                    MessageBox.Show("Siamo spiacenti ma il servizio di assistenza non è stato rinnovato!" & vbCrLf &
                                "Non è possibile ricevere ulteriori aggiornamenti. " & vbCrLf &
                                "Per acquistare il servizio contattare il supporto tecnico " & vbCrLf &
                                "e mail: assistenza.software@mail.example " & vbCrLf & " " & vbCrLf & " ",
                                        "Informazioni commerciali ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

    Private Sub lnkInfoBackup_Click(sender As Object, e As EventArgs) Handles lnkInfoBackup.Click
        Dim strgUSBBackup As String

        strgUSBBackup = cl.sqlScalar_str_BelbeRel("SELECT nameDriveUSBBackup FROM TabUSB_Backup")

        MessageBox.Show("Connessione Archivio: " & vbCrLf &
                            clUSB.USB_ConnStringDb & vbCrLf &
                            "___________________________________________ " & vbCrLf & vbCrLf &
                        "Parametro Backup: " & clUSB._paramFilterBackup & vbCrLf &
                            "___________________________________________ " & vbCrLf & vbCrLf &
                        "USB Vol: " & strgUSBBackup,
                            "Info connessione Database")
    End Sub

    Private Sub btnTotaliPerCentriCosto_Click(sender As Object, e As EventArgs) Handles btnTotaliPerCentriCosto.Click
        ApriTotaliCentriDICosto(Me)
    End Sub

    Private Sub MnuAcquistaSoftware_Click(sender As Object, e As EventArgs) Handles MnuAcquistaSoftware.Click
        Dim frmInvio As New FormInviaEmailPerAcquisto
        frmInvio.ShowDialog()
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        InvioEmailRichiestaAggiornamenti("test num versione 0000cccc")
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            Dim numbers As Integer() = {1, 2, 3}
            Dim num As Integer = numbers(10)

        Catch ex As Exception
            LogErrore(ex)
            MessageBox.Show("Si è verificato un errore." & vbCrLf &
                            "" & ex.Message.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TimerScadAssist_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerScadAssist.Tick
        If lblMsgServizioScaduto.BackColor = Color.Yellow Then
            lblMsgServizioScaduto.BackColor = Color.Transparent
        Else
            lblMsgServizioScaduto.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub TimerVerificaLicenza_Tick(sender As Object, e As EventArgs) Handles TimerVerificaLicenza.Tick
        VerificaLicenzaAnnullata()
    End Sub


    Public Function ControllaLicenzaAcquistata() As Boolean
        If Not File.Exists(LicenzaXmlFile) Then
            MessageBox.Show("File licenza non presente!" & ControlChars.CrLf &
                            "Contattare l'assistenza", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            GC.Collect()
            GC.WaitForPendingFinalizers()

            Application.Exit()
            Return False
        End If

        If Len2(_LeggiCodAttivazLicenza()) = 0 Then
            Return False
        End If
        VerificaLicenzaAnnullata()

        ErrSoftLic()

        MnuAcquistaSoftware.Visible = False
        Dim StrCodAttivato As String
        StrCodAttivato = Trim(_LeggiCodAttivazLicenza())

        lblNomeVersioneSelezionata.Visible = False
        btnCambiaVersione.Visible = False
        MnuAcquistaSoftware.Visible = False
        ModuloTaglieEColori = 1

        _GenCod() 'Routine che genera l'hash ricevuto alla richieta prova demo
        btnCambiaVersione.Visible = False
        panScadAggiornamenti.Visible = True
        btnLibroContabile.Enabled = False
        btnBilancio.Enabled = False

        Select Case StrCodAttivato

            Case VersioneFullSenzaModuli
                verDemoLimitIns = False
                MnuAcquistaSoftware.Visible = False
                MnuVBancoModTouch.Enabled = False
                Mnu_Statistiche.Enabled = False
                btnPlanning.Enabled = False
                Return True

            Case VersioneFullConModuloVB
                verDemoLimitIns = False
                Mnu_Statistiche.Enabled = False
                btnPlanning.Enabled = False
                Return True

            Case VersioneFullConModuloSV
                verDemoLimitIns = False
                MnuVBancoModTouch.Enabled = False
                btnPlanning.Enabled = False
                Return True

            Case VersioneFullConModuloPL
                verDemoLimitIns = False
                MnuVBancoModTouch.Enabled = False
                Mnu_Statistiche.Enabled = False
                btnPlanning.Enabled = True
                Return True

            Case VersioneFullConModuloVB_SV
                verDemoLimitIns = False
                btnPlanning.Enabled = False
                Return True

            Case VersioneFullConModuloVB_PL
                verDemoLimitIns = False
                Mnu_Statistiche.Enabled = False
                Return True

            Case VersioneFullConModuloSV_PL
                verDemoLimitIns = False
                MnuVBancoModTouch.Enabled = False
                Return True

            Case VersioneEnterpriseConVB_SV_PL
                verDemoLimitIns = False
                Return True

            Case VersioneEnterpriseConVB_SV_PL_CA
                verDemoLimitIns = False
                _AttivazioneContabilità = 1
                btnLibroContabile.Enabled = True
                btnBilancio.Enabled = True
                Return True

            Case VersioneSmartSenzaModuli
                verDemoLimitIns = False
                MnuVBancoModTouch.Enabled = False
                Mnu_Statistiche.Enabled = False
                btnPlanning.Enabled = False

                TabControl1.TabPages(TabControl1.TabPages.IndexOf(TabPage_Contabilità)).Enabled = False
                MetroTile_Contabilità.Enabled = False

                NascondiPulsantiEMenuPerSmart()

                Return True

            Case VersioneSmartConModuloVB
                verDemoLimitIns = False
                Mnu_Statistiche.Enabled = False
                btnPlanning.Enabled = False
                TabControl1.TabPages(TabControl1.TabPages.IndexOf(TabPage_Contabilità)).Enabled = False
                MetroTile_Contabilità.Enabled = False
                NascondiPulsantiEMenuPerSmart()
                Return True

            Case VersioneSmartConModuloSV
                verDemoLimitIns = False
                MnuVBancoModTouch.Enabled = False
                btnPlanning.Enabled = False
                TabControl1.TabPages(TabControl1.TabPages.IndexOf(TabPage_Contabilità)).Enabled = False
                MetroTile_Contabilità.Enabled = False
                NascondiPulsantiEMenuPerSmart()
                Return True

            Case VersioneSmartConModuloPL
                verDemoLimitIns = False
                MnuVBancoModTouch.Enabled = False
                Mnu_Statistiche.Enabled = False
                btnPlanning.Enabled = True
                TabControl1.TabPages(TabControl1.TabPages.IndexOf(TabPage_Contabilità)).Enabled = False
                MetroTile_Contabilità.Enabled = False
                NascondiPulsantiEMenuPerSmart()
                Return True

            Case VersioneSmartConModuloVB_SV
                verDemoLimitIns = False
                btnPlanning.Enabled = False
                TabControl1.TabPages(TabControl1.TabPages.IndexOf(TabPage_Contabilità)).Enabled = False
                MetroTile_Contabilità.Enabled = False
                NascondiPulsantiEMenuPerSmart()
                Return True

            Case VersioneSmartConModuloVB_PL
                verDemoLimitIns = False
                Mnu_Statistiche.Enabled = False
                TabControl1.TabPages(TabControl1.TabPages.IndexOf(TabPage_Contabilità)).Enabled = False
                MetroTile_Contabilità.Enabled = False
                NascondiPulsantiEMenuPerSmart()
                Return True

            Case VersioneSmartConModuloSV_PL
                verDemoLimitIns = False
                MnuVBancoModTouch.Enabled = False
                TabControl1.TabPages(TabControl1.TabPages.IndexOf(TabPage_Contabilità)).Enabled = False
                MetroTile_Contabilità.Enabled = False
                NascondiPulsantiEMenuPerSmart()
                Return True

            Case VersioneSmartConModuloVB_SV_PL
                verDemoLimitIns = False
                TabControl1.TabPages(TabControl1.TabPages.IndexOf(TabPage_Contabilità)).Enabled = False
                MetroTile_Contabilità.Enabled = False
                NascondiPulsantiEMenuPerSmart()
                Return True

            Case Else
                panScadAggiornamenti.Visible = False
                Dim Message As String = "ATTENZIONE" & vbCrLf &
                              "il codice di licenza registrato non è valido." & vbCrLf & vbCrLf &
                              "Per acquistare la versione, potete contattarci ai seguenti recapiti:" & vbCrLf & vbCrLf &
                              "E_Mail: info@vendite.example" & vbCrLf


                MessageBox.Show(Message, My.Application.Info.Title)

                Dim licenzaDemoStr As String = ""
                If lblDemo.Visible Then
                    licenzaDemoStr = lblDemo.Text
                End If
                With New Form_AttivaLicenzaAcquistata(licenzaDemoStr)
                    .Owner = Me
                    .ShowDialog()
                End With

                Return False

        End Select

    End Function


    Sub VerificaTipoLicenzaAttiva()
        If ControllaLicenzaAcquistata() Then
            ImpostaModalitaCompleta()

        Else
            ImpostaModalitaDemo()
        End If
    End Sub

    Private Sub ImpostaModalitaCompleta()
        AvviaPannello()
    End Sub

    Private Sub ImpostaModalitaDemo()
        Dim manager As New DemoLicenseManager()
        Dim giorniRes As Integer = 0
        Dim msg As String = ""
        intIDAziendaCorrente = cl._sqlScalar_int("SELECT MIN(IDAzienda) AS UltimoID FROM AZIENDA", Nothing)

        If manager.IsDemoValid(giorniRes, msg) Then
            Text = "Evralix Azienda - Versione demo - Giorni residui: " & giorniRes.ToString()
            lblDemo.Text = "Versione Demo attiva" & vbCrLf & "Giorni residui: " & giorniRes.ToString()
            panScadAggiornamenti.Visible = False
            lblDemo.BackColor = Color.FromArgb(255, 255, 128)
            lblDemo.ForeColor = Color.Red
            lblDemo.TextAlign = ContentAlignment.MiddleCenter

            lblDemo.Visible = True

            panBackup.Visible = False
            PanAcquistaSoftware.Visible = True
            MnuAcquistaSoftware.Visible = True
            PanAcquistaSoftware.BringToFront()

            MnuAcquistaSoftware.Visible = True
            intIDUtenteConnesso = 1
            VerificaLicenzaDemoAttivata()

        Else
            If Not FileVuoto(LicenzaDemoFile) Then
                MessageBox.Show("La demo non è valida o è scaduta." &
                                Environment.NewLine & msg, "Demo",
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            visFormAttivLicenza()
            Application.Exit()
        End If
    End Sub

    Private Sub lblAziendaCorrente_Click(sender As Object, e As EventArgs) Handles lblAziendaCorrente.Click

    End Sub

    Function FileVuoto(percorso As String) As Boolean
        If Not File.Exists(percorso) Then Return False

        Dim infoFile As New FileInfo(percorso)
        Return infoFile.Length = 0
    End Function

    Sub VerificaLicenzaDemoAttivata()
        Try

            If My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\convertMp3001", True) Is Nothing Then
                My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\convertMp3001")
            End If
            Dim conta As String = 1
            Dim strPath As String = "SOFTWARE\convertMp3001" : Dim k As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey(strPath, True)
            If k.GetValue("Nconv") Is Nothing Then
                k.SetValue("Nconv", conta)
            Else
                Dim NColtvers As Integer
                NColtvers = Convert.ToInt32(CStr(k.GetValue("Nconv")))

                If NColtvers >= 150 Then
                    MessageBox.Show("ATTENZIONE" & vbCrLf &
                                    "Il programma ha raggiunto il limite massimo di utilizzo per la versione Demo" & vbCrLf & vbCrLf &
                                    "Per ottenere un nuovo codice o per ricevere informazioni sull'acquisto:" & vbCrLf & vbCrLf &
                                    "Inviare una email all'indirizzo: info@vendite.example" & vbCrLf &
                                    "Grazie per aver provato la Versione Demo di EvraLix",
                                    My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    visFormAttivLicenza()
                    Application.Exit()

                Else
                    With New Valuta_Versioni
                        .Owner = Me
                        .ShowDialog()
                    End With
                    lblNomeVersioneSelezionata.Visible = True
                    btnCambiaVersione.Visible = True

                    MnuAcquistaSoftware.Visible = True
                    btnLibroContabile.Enabled = False
                    btnBilancio.Enabled = False

                    Select Case VersioneDemoSceltaAvvio

                        Case "s"
                            ModuloTaglieEColori = 0
                            NascondiPulsantiEMenuPerSmart()
                            MnuVBancoModTouch.Enabled = False
                            Mnu_Statistiche.Enabled = False
                            btnPlanning.Enabled = False

                        Case "f"
                            ModuloTaglieEColori = 1
                            MnuVBancoModTouch.Enabled = False
                            Mnu_Statistiche.Enabled = False
                            btnPlanning.Enabled = False
                        Case "e"
                            MnuVBancoModTouch.Enabled = True
                            Mnu_Statistiche.Enabled = True
                            btnPlanning.Enabled = True
                            ModuloTaglieEColori = 1
                            _AttivazioneContabilità = 1
                            btnLibroContabile.Enabled = True
                            btnBilancio.Enabled = True

                    End Select

                    NColtvers = NColtvers + 1
                    k.SetValue("Nconv", Convert.ToString(NColtvers))

                    lblDemo.Visible = True

                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
