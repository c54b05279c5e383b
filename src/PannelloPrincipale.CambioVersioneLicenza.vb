Imports System.Data.SqlClient
Imports System.ServiceProcess
Imports System.IO
Imports System.Management
Imports System.Windows.Forms
Imports System.Data
Imports System.Diagnostics

Partial Public Class PannelloPrincipale
    Inherits Form

#Region "Procedure Funzioni"

    '----------------------------------------------------- Cambio Versione --------------------------------------------------------------

    Private Sub btnCambiaVersione_Click(sender As Object, e As EventArgs) Handles btnCambiaVersione.Click
        Dim formVersioni As New Valuta_Versioni
        formVersioni.Owner = CType(Me, Form)
        formVersioni.ShowDialog()

        VisualizzaPulsantiEMenuPerFull()

        If VersioneDemoSceltaAvvio = "l" Or VersioneDemoSceltaAvvio = "s" Then
            'Nasconde i pulsanti per la versione smart/light/demo
            NascondiPulsantiEMenuPerSmart()
            MnuVBancoModTouch.Enabled = False
            Mnu_Statistiche.Enabled = False
            btnPlanning.Enabled = False
            VariabiliGlobali.ModuloTaglieEColori = 0
        ElseIf VersioneDemoSceltaAvvio = "f" Then
            MnuVBancoModTouch.Enabled = False
            Mnu_Statistiche.Enabled = False
            btnPlanning.Enabled = False
            VariabiliGlobali.ModuloTaglieEColori = 1
        ElseIf VersioneDemoSceltaAvvio = "e" Then
            MnuVBancoModTouch.Enabled = True
            Mnu_Statistiche.Enabled = True
            btnPlanning.Enabled = True
            VariabiliGlobali.ModuloTaglieEColori = 1
        End If
        If AttivaMultiAzienda = 1 Then
            MnuGestioneMultiazienda.Enabled = True
            Dim formSceltaArchivio As New FrmSelezionaArchiviDB
            formSceltaArchivio.Owner = CType(Me, Form)
            VariabiliGlobali.chiudiProgramma = 1
            formSceltaArchivio.btn_OK.Text = "Chiudi" & vbCrLf & "Applicazione"
            formSceltaArchivio._tooltipBtntastoOK("Chiudi Applicazione")
            formSceltaArchivio.ShowDialog()
            If VariabiliGlobali.chiudiProgramma = 2 Then
                Me.Dispose()
                Application.Exit()
                Exit Sub
            End If
        End If
        VisualizzaScadenze()
    End Sub

    Sub VisualizzaPulsantiEMenuPerFull()
        VariabiliGlobali.ModuloTaglieEColori = 1
        AttivaMultiAzienda = 1
        MnuGestioneMultiazienda.Enabled = True
        MnuSituazioneLottiScadenze.Enabled = True
        MnuTraceLottiSeriali.Enabled = True
        MnuTaglie.Enabled = True
        MnuColori.Enabled = True
        MnuGiroconto.Enabled = True
        MnuRegPrimaNotaCorrispettivi.Enabled = True
        btnGestioneUtenti.Enabled = True
        MnuAnagraficaAgenti.Enabled = True
        MnuElencoProvvigioni.Enabled = True
        TabControl1.TabPages(TabControl1.TabPages.IndexOf(TabPage_Pagamenti)).Enabled = True
        MetroTile_Pagamenti.Enabled = True
        btnElencoScadenze.Enabled = True
        MnuInvioEmail.Enabled = True
        TabControl1.TabPages(TabControl1.TabPages.IndexOf(TabPage_Contabilità)).Enabled = True
        MetroTile_Contabilità.Enabled = True
        MnuInvioEmail.Enabled = True
        btnStampaEtichette.Enabled = True
        MnuPromemoria.Enabled = True
        MnuEsportaPerDATEV.Enabled = True
        MnuArtInEsaurimento.Enabled = True
        MnuDocSpostamentoMerce.Enabled = True
    End Sub

    Sub NascondiPulsantiEMenuPerSmart()
        VariabiliGlobali.ModuloTaglieEColori = 0
        AttivaMultiAzienda = 0
        MnuGestioneMultiazienda.Enabled = False
        MnuSituazioneLottiScadenze.Enabled = False
        MnuTraceLottiSeriali.Enabled = False
        MnuTaglie.Enabled = False
        MnuColori.Enabled = False
        MnuGiroconto.Enabled = False
        MnuRegPrimaNotaCorrispettivi.Enabled = False
        btnGestioneUtenti.Enabled = False
        MnuAnagraficaAgenti.Enabled = False
        MnuElencoProvvigioni.Enabled = False
        TabControl1.TabPages(TabControl1.TabPages.IndexOf(TabPage_Pagamenti)).Enabled = False
        MetroTile_Pagamenti.Enabled = False
        btnElencoScadenze.Enabled = False
        TabControl1.TabPages(TabControl1.TabPages.IndexOf(TabPage_Contabilità)).Enabled = False
        MetroTile_Contabilità.Enabled = False
        MnuInvioEmail.Enabled = False
        btnStampaEtichette.Enabled = False
        MnuPromemoria.Enabled = False
        MnuEsportaPerDATEV.Enabled = False
        MnuArtInEsaurimento.Enabled = False
        MnuDocSpostamentoMerce.Enabled = False
    End Sub

    Sub ScriviLicInRegAnnullata()
        Dim keyName As String = "SOFTWARE\sysCodeLicWin"
        If My.Computer.Registry.CurrentUser.OpenSubKey(keyName, True) Is Nothing = True Then
            My.Computer.Registry.CurrentUser.CreateSubKey(keyName)
        End If
        My.Computer.Registry.CurrentUser.OpenSubKey(keyName, True).SetValue("IDLic", 1)
    End Sub

    Sub ScriviLicInRegDemoAnnullata()
        Dim keyName As String = "SOFTWARE\sysCodeLicWin"
        If My.Computer.Registry.CurrentUser.OpenSubKey(keyName, True) Is Nothing = True Then
            My.Computer.Registry.CurrentUser.CreateSubKey(keyName)
        End If
        My.Computer.Registry.CurrentUser.OpenSubKey(keyName, True).SetValue("IDLicD", 1)
    End Sub

    ' Raddoppia apici e barre rovesciate di un valore da inserire in una query
    Private Function TestoSql(valore As String) As String
        If valore Is Nothing Then Return valore
        Return valore.Replace("\", "\\").Replace("'", "''")
    End Function

    ' -----------------------------------Inizio Verifica Licenza-----------------------------------
    Sub VerificaLicDM_Wb()
        If ConnessioneInternet() = False Then
            Me.Cursor = Cursors.Default
            If My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\sysCodeLicWin", True) Is Nothing = False Then
                Dim keyName As String = "SOFTWARE\sysCodeLicWin"
                If Convert.ToInt32(CStr(My.Computer.Registry.CurrentUser.OpenSubKey(keyName, True).GetValue("IDLicD"))) = 1 Then
                    MessageBox.Show("Licenza non più attiva o annullata." & vbCrLf & "Contattare il supporto tecnico per informazioni :" & vbCrLf & vbCrLf _
                                    & "e-mail: assistenza@software.example" & vbCrLf, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    _InsCodAttivDemo("")
                    Application.Exit()
                    Exit Sub
                End If
            End If
        Else
            Try
                Me.Cursor = Cursors.WaitCursor
                myServiceWeb.Timeout = 7000
                Dim CodLicenza As String = _F(Trim(_FVolumeHD()), 8, Nothing)
                Dim ID As Integer

                Dim FieldClause As String = "SELECT MAX(ID) FROM tabanagrafica WHERE `CodIdentifMacchinaDemo` = '" & TestoSql(CodLicenza) & "'"
                ID = myServiceWeb.SqlScalar_int(FieldClause)
                If ID <> 0 Then
                    Dim demoAttiva As String
                    Dim FieldClauseCheck As String = "SELECT `DemoAttivata` FROM `tabanagrafica` WHERE `ID` = '" & ID & "'"
                    demoAttiva = myServiceWeb.SqlScalar_int(FieldClauseCheck)
                    If demoAttiva = 0 Then
                        ScriviLicInRegDemoAnnullata()
                        _InsCodAttivDemo("")
                        _AggiornaNodoCodiceSblocco("")
                        MessageBox.Show("Licenza non più attiva o annullata." & vbCrLf & "Contattare il supporto tecnico per informazioni" & vbCrLf & "Email : assistenza@software.example", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Application.Exit()
                        Exit Sub
                    Else
                        Dim keyName As String = "SOFTWARE\sysCodeLicWin"
                        If My.Computer.Registry.CurrentUser.OpenSubKey(keyName, True) Is Nothing = True Then
                            My.Computer.Registry.CurrentUser.CreateSubKey(keyName)
                        End If
                        My.Computer.Registry.CurrentUser.OpenSubKey(keyName, True).SetValue("IDLicD", 0)
                        Me.Cursor = Cursors.Default
                    End If
                End If
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ' -----------------------------------Fine Verifica Licenza-----------------------------------
    '-------------------- Apre la form associata per l'aggiorna degli articoli presenti su Prestashop ------------------

    Private Sub btnInvioSuPrestashop_Click(sender As Object, e As EventArgs) Handles btnInvioSuPrestashop.Click
        ApriServizioPrestashop()
    End Sub

    ' Reads the e-commerce service flag that FormAggiornamenti stores in AZIENDA.ServPrestaShop.
    Sub _VerServizioPSShop()
        _ServAttivoPrestaShop = cl._sqlScalar_int("SELECT ISNULL(MAX(ServPrestaShop), 0) FROM AZIENDA")
    End Sub

    Sub ApriServizioPrestashop()
        Try
            If ConnessioneInternet() = False Then
                MessageBox.Show("Connessione Internet assente!", "Errore connessione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Dim _CodAttivazLicenza As String = _LeggiCodAttivazLicenza()
                Dim IDCliente As Integer = myServiceWeb.SqlScalar_int("SELECT `IDCliente` FROM `TabLicenzeAttivate` WHERE `CodAttivazLicenza`= '" & TestoSql(_CodAttivazLicenza) & "';")
                Dim AttivaModulo As Boolean = myServiceWeb.SqlScalar_int("SELECT `AbilitaModuloPShop` FROM `TabClientiSoftware` WHERE `IDCliente`= " & IDCliente & ";")
                Dim PercorsoProgramma As String = My.Application.Info.DirectoryPath & "\SyncPrestashop\SyncPrestashop.exe"

                If AttivaModulo = True Then
                    If File.Exists(PercorsoProgramma) = False Then
                        MessageBox.Show("Il file SyncPrestashop.exe non è presente nel percorso applicazione" & vbCrLf _
                                        & "Procedura non disponibile!", "Funzionalità non abilitata", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        Dim conteggio As Integer = Process.GetProcessesByName("SyncPrestashop").Length
                        If conteggio = 1 Then
                            MessageBox.Show("L'applicazione è già in esecuzione", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                        Me.Cursor = Cursors.WaitCursor
                        Attendere.Show()
                        Dim info As New ProcessStartInfo()
                        info.FileName = PercorsoProgramma
                        info.WorkingDirectory = My.Application.Info.DirectoryPath & "\SyncPrestashop"
                        Process.Start(info)
                        Me.Cursor = Cursors.Default
                        Attendere.Close()
                        Do While conteggio = 1
                            conteggio = Process.GetProcessesByName("SyncPrestashop").Length
                        Loop
                    End If
                Else
                    MessageBox.Show("Per informazioni sull'acquisto del modulo e-commerce, contattare il supporto tecnico." & vbCrLf & vbCrLf _
                                    & "e-mail: info@software.example", "Modulo e-commerce non presente", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Dim FrmInfo As New frmInfoPrestashop
                    FrmInfo.Owner = CType(Me, Form)
                    FrmInfo.ShowDialog()
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show("Impossibile avviare la sincronizzazione con Prestashop." & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub

    Private Sub btnSincronizzaTraSedi_Click(sender As Object, e As EventArgs) Handles btnSincronizzaTraSedi.Click
        If ConnessioneInternet() = False Then
            MessageBox.Show("Connessione a Internet assente." & vbCrLf, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim myServiceWeb As GalsaNor.it.evralix.www.Service1
        myServiceWeb = Mod_ServizioWeb.GetServiceWeb
        myServiceWeb.Timeout = 7000
        Dim _CodAttivazLicenza As String = _LeggiCodAttivazLicenza()
        Dim qSincrAbilitato As String = "SELECT ServizioSincrTraSedi FROM TabLicenzeAttivate WHERE CodAttivazLicenza = '" & TestoSql(_CodAttivazLicenza) & "'"
        If CStr(myServiceWeb.SqlScalar_int(qSincrAbilitato)) = 0 Then
            MessageBox.Show("Per informazioni sull'acquisto del modulo per la gestione dei dati tra sedi distaccate, contattare il supporto tecnico." & vbCrLf & "Per ulteriori informazioni: " & vbCrLf _
                                    & "info@software.example", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    ' ------------- Chiude Form e Richiede codice di errore
    Sub ErrSoftLic()
        Try
            'verificare esistenza web service
            If ConnessioneInternet() = False Then
                Me.Cursor = Cursors.Default
                If My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\sysCodeErrLic", True) Is Nothing = True Then
                    My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\sysCodeErrLic")
                End If
                Dim QsCKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\sysCodeErrLic", True)
                If QsCKey.GetValue("IDCodeErrLic") Is Nothing = True Then
                    QsCKey.SetValue("IDCodeErrLic", 0)
                Else
                    If Convert.ToInt32(CStr(QsCKey.GetValue("IDCodeErrLic"))) = 1 Then
                        MessageBox.Show("Alcuni file necessari al funzionamento del programma sono stati cancellati o sono danneggianti." & vbCrLf & "Contattare il supporto tecnico:" & vbCrLf & vbCrLf _
                                   & "e-mail: assistenza@software.example" & vbCrLf, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Application.Exit()
                        Exit Sub
                    End If
                End If
            Else
                If My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\sysCodeErrLic", True) Is Nothing = True Then
                    My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\sysCodeErrLic")
                End If
                Dim myServiceWeb As GalsaNor.it.evralix.www.Service1
                myServiceWeb = Mod_ServizioWeb.GetServiceWeb
                Dim _CodAttivazLic As String = Trim(_LeggiCodAttivazLicenza())
                Dim FieldClause As String = "SELECT ErrSoft FROM TabLicenzeAttivate WHERE CodAttivazLicenza  = '" & TestoSql(_CodAttivazLic) & "'"
                Dim Errosoft As String = myServiceWeb.SqlScalar_int(FieldClause)
                CType(My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\sysCodeErrLic", True), Microsoft.Win32.RegistryKey).SetValue("IDCodeErrLic", Errosoft)
                If Convert.ToInt32(Errosoft) = 1 Then
                    Dim MsgCliente As String = String.Empty
                    Dim Rs As New DataSet
                    Rs = myServiceWeb.SoftwareAttivato_ds("SELECT * FROM `TabSoftware` WHERE `Nome` = 'EvraLix Autofficina' ", "TabSoftware")
                    For iRiga = 0 To Rs.Tables(0).Rows.Count - 1
                        MsgCliente = NormalizeString(Rs.Tables(0).Rows(iRiga).Item("MsgCliente").ToString)
                    Next
                    MessageBox.Show(MsgCliente & vbCrLf & "Contattare il supporto tecnico:" & vbCrLf & vbCrLf _
                                    & "e-mail: assistenza@software.example" & vbCrLf & "" & vbNullString, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Application.Exit()
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\sysCodeErrLic", True) Is Nothing = True Then
                My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\sysCodeErrLic")
            End If
            Dim QsCKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\sysCodeErrLic", True)
            If QsCKey.GetValue("IDCodeErrLic") Is Nothing = True Then
                QsCKey.SetValue("IDCodeErrLic", 0)
            Else
                If Convert.ToInt32(CStr(QsCKey.GetValue("IDCodeErrLic"))) = 1 Then
                    MessageBox.Show("Alcuni file necessari al funzionamento del programma sono stati cancellati o sono danneggianti." & vbCrLf & "Contattare il supporto tecnico:" & vbCrLf & vbCrLf _
                               & "e-mail: assistenza@software.example" & vbCrLf, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Application.Exit()
                    Exit Sub
                End If
            End If
        End Try
    End Sub

    Sub cancStringDBPeriodic()
        'Ciclo eliminazione stringhe da DB
        If My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\CPUKEY", True) Is Nothing = True Then
            My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\CPUKEY")
        End If
        Dim NCPUKEY As String = 1
        Dim keyName As String = "SOFTWARE\CPUKEY"
        Dim QsCKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey(keyName, True)
        If QsCKey.GetValue("NCPUKEY") Is Nothing = True Then
            QsCKey.SetValue("NCPUKEY", NCPUKEY)
        Else
            Dim S As Integer = Convert.ToInt32(CStr(QsCKey.GetValue("NCPUKEY")))
            If S >= 800 Then
                QsCKey.SetValue("NCPUKEY", 0)
                UpdFIleConfig()
                Application.Exit()
                Exit Sub
            Else
                S = S + 1
                QsCKey.SetValue("NCPUKEY", Convert.ToString(S))
            End If
        End If
    End Sub

    Sub UpdFIleConfig()
        Dim NomeFileApp As String = My.Application.Info.DirectoryPath & "\" & "GalsaNor.exe.Config"
        Dim NameTagXml As String = "sectionGroup"
        Dim xmlDoc As Xml.XmlDocument = New Xml.XmlDocument
        xmlDoc.Load(NomeFileApp)
        Dim ProByteCode ' proprietà - delle keys
        Dim innerText2 As String = "" ' valore codice
        Dim DocN As Xml.XmlNode = xmlDoc.DocumentElement
        ' Cicla sui nodi per cercare il valore tagXml
        For Each DocN In DocN.ChildNodes
            For Each ProByteCode In DocN.ChildNodes
                If ProByteCode.Name = NameTagXml Then
                    ProByteCode.InnerText = innerText2
                End If
            Next
            xmlDoc.Save(NomeFileApp)
        Next
    End Sub
    ' --------------------------------------- Escludi Codice Licenza
    Function EscludiCodiceLicenza() As Boolean
        Dim CategoriaAMMenuStart As Boolean
        Dim _CodAttLic As String = _LeggiCodAttivazLicenza()
        Dim _CodSuppr As New ArrayList
        _CodSuppr.Add("<CODICE_LICENZA_01>")
        _CodSuppr.Add("<CODICE_LICENZA_02>")
        _CodSuppr.Add("<CODICE_LICENZA_03>")
        _CodSuppr.Add("<CODICE_LICENZA_04>")
        _CodSuppr.Add("<CODICE_LICENZA_05>")
        _CodSuppr.Add("<CODICE_LICENZA_06>")
        _CodSuppr.Add("<CODICE_LICENZA_07>")
        _CodSuppr.Add("<CODICE_LICENZA_08>")
        _CodSuppr.Add("<CODICE_LICENZA_09>")
        _CodSuppr.Add("<CODICE_LICENZA_10>")
        _CodSuppr.Add("<CODICE_LICENZA_11>")
        _CodSuppr.Add("<CODICE_LICENZA_12>")
        _CodSuppr.Add("<CODICE_LICENZA_11>")
        _CodSuppr.Add("<CODICE_LICENZA_13>")
        _CodSuppr.Add("<CODICE_LICENZA_14>")
        _CodSuppr.Add("<CODICE_LICENZA_15>")
        _CodSuppr.Add("<CODICE_LICENZA_16>")
        _CodSuppr.Add("<CODICE_LICENZA_17>")
        _CodSuppr.Add("<CODICE_LICENZA_18>")
        _CodSuppr.Add("<CODICE_LICENZA_19>")
        _CodSuppr.Add("<CODICE_LICENZA_20>")
        _CodSuppr.Add("<CODICE_LICENZA_21>")
        _CodSuppr.Add("<CODICE_LICENZA_22>")
        _CodSuppr.Add("<CODICE_LICENZA_23>")
        _CodSuppr.Add("<CODICE_LICENZA_24>")
        _CodSuppr.Add("<CODICE_LICENZA_25>")
        _CodSuppr.Add("<CODICE_LICENZA_26>")
        _CodSuppr.Add("<CODICE_LICENZA_27>")
        _CodSuppr.Add("<CODICE_LICENZA_28>")
        _CodSuppr.Add("<CODICE_LICENZA_29>")
        _CodSuppr.Add("<CODICE_LICENZA_30>")
        _CodSuppr.Add("<CODICE_LICENZA_31>")
        _CodSuppr.Add("<CODICE_LICENZA_32>")
        _CodSuppr.Add("<CODICE_LICENZA_33>")
        _CodSuppr.Add("<CODICE_LICENZA_34>")
        _CodSuppr.Add("<CODICE_LICENZA_35>")
        _CodSuppr.Add("<CODICE_LICENZA_36>")
        _CodSuppr.Add("<CODICE_LICENZA_37>")
        _CodSuppr.Add("<CODICE_LICENZA_38>")
        _CodSuppr.Add("<CODICE_LICENZA_39>")
        _CodSuppr.Add("<CODICE_LICENZA_40>")
        _CodSuppr.Add("<CODICE_LICENZA_41>")
        _CodSuppr.Add("<CODICE_LICENZA_42>")
        _CodSuppr.Add("<CODICE_LICENZA_43>")
        _CodSuppr.Add("<CODICE_LICENZA_44>")
        _CodSuppr.Add("<CODICE_LICENZA_45>")

        'La ricerca della stringa del codice:
        For Each Str As String In _CodSuppr
            If Str = _CodAttLic Then
                CategoriaAMMenuStart = True
                Return CategoriaAMMenuStart
            End If
        Next
        CategoriaAMMenuStart = False
        Return CategoriaAMMenuStart
    End Function

    Private Sub DocDiScaricoNonFiscaleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DocDiScaricoNonFiscaleToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        AperturaForm.NuovoDocScarico_NonFiscale(Me, 21)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuCalcolaCF_Click(sender As Object, e As EventArgs) Handles mnuCalcolaCF.Click
        AperturaForm.GeneraCodFiscale(Me, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub AssociaAiClientiGliUtimiArticoliVendutiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AssociaAiClientiGliUtimiArticoliVendutiToolStripMenuItem.Click
        AssociaGliArticoliVendutiAiClient.ShowDialog()
    End Sub

    Private Sub btnRichiestaPerRinnovo_Click(sender As Object, e As EventArgs) Handles btnRichiestaPerRinnovo.Click
        If ConnessioneInternet() = False Then
            MessageBox.Show("Connessione a Internet assente." & vbCrLf, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Const messaggio As String = "Inoltrare la richiesta informazioni per l'acquisto del servizio di assistenza e aggiornamenti?"
        If MessageBox.Show(messaggio, "Conferma invio richiesta", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                Me.Cursor = Cursors.WaitCursor
                _InvioRichiestaRinnServizio()
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
#End Region

End Class
