Imports System.Management
Imports System.Security.AccessControl
Imports System.ServiceProcess
Imports System.IO
Imports System.IO.Path
Imports System.Globalization.CultureInfo
Imports System.Data.SqlClient
Imports System.Runtime.Remoting
Imports System.Net.Dns
Imports System.Net.Mail
Imports System.Net.WebRequestMethods

Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    Sub Teleassistenza()
        Try
            Dim PathSW As String = My.Application.Info.DirectoryPath & "\TeleAssistenza\" & "TeleassistenzaFG.exe"
            If Not IO.File.Exists(PathSW) Then
                Dim risp = MessageBox.Show("Il file TeleassistenzaFG.exe non è presente nel percorso applicazione" & vbCrLf & vbCrLf & "Avvio download file", "Applicazione non presente", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
                If risp = Windows.Forms.DialogResult.OK Then
                    Dim risorsa As String = "https://www.teleassistenza-download.example/assistenza/"
                    Dim frm As New frmDownloadAgg
                    With frm
                        .Owner = Me
                        .lblInfoDownload.Text = "Download Teleassistenza EvraLix"
                        .strNumVerSuServer = Nothing
                        .URL = risorsa
                        .nomefile = "teleassistenzafg.exe"
                        .ShowDialog()
                    End With
                    If Not IO.File.Exists(PathSW) Then
                        MessageBox.Show("Il file nel percorso " & PathSW & vbCrLf & "non esiste!")
                        Exit Sub
                    End If
                    Me.Cursor = Cursors.WaitCursor
                    Attendere.Show()
                    Shell(PathSW, 1)
                    Me.Cursor = Cursors.Default
                    Attendere.Close()
                Else
                    Exit Sub
                End If
            Else
                Me.Cursor = Cursors.WaitCursor
                Attendere.Show()
                Shell(PathSW, 1)
                Me.Cursor = Cursors.Default
                Attendere.Close()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Public Sub VerificaECHiudiFormAttesa()
        If VerificaFormAperto("Attendere") Then
            Me.Cursor = Cursors.Default
            Attendere.Close()
        End If
    End Sub
    Private Sub MnuVBancoModTouch_Click(sender As Object, e As EventArgs) Handles MnuVBancoModTouch.Click
        Me.Cursor = Cursors.WaitCursor
        NuovaVenditaBanco(Me, "ModalitàTouch")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MnuImportaFIleXMLFatture_Click(sender As Object, e As EventArgs) Handles MnuImportaFIleXMLFatture.Click
        Dim frm As New ImportaXML
        With frm
            .Owner = Me
            .ShowDialog()
        End With
    End Sub

    Private Sub MnuGestPartite_Click(sender As Object, e As EventArgs) Handles MnuGestPartite.Click
        Dim frm As New FrmGestPartite
        With frm
            .Owner = Me
            .Show()
        End With
    End Sub

    Private Sub btnOrdiniWeb_Click(sender As Object, e As EventArgs) Handles btnOrdiniWeb.Click
        Me.Cursor = Cursors.WaitCursor
        Dim Frm As New OrdiniWeb
        With Frm
            .Owner = Me
            .Show()
        End With
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub _CheckOrdiniWeb()
        Dim s As New cloud.teldadex.www.Service1
        Dim servizio As it.evralix.www.Service1 = GetServiceWeb()
        VerificaFormAperto("Form_popup_OrdiniArrivo")
        Dim NumOrdiniinArrivo As Integer
        Dim _MyDataSet As DataSet
        For Each frm As Form In My.Application.OpenForms()
            If TypeOf frm Is Form_popup_OrdiniArrivo Then
                Exit Sub
            End If
        Next
        If StatoConnessione.ConnessioneInternet Then
            If verificaEsistColonnaInDB("TAB_PARAMETRI", "UserLoginOrdiniWeb") = 0 Then
                CreaColonnaInDB("TAB_PARAMETRI", "UserLoginOrdiniWeb", "nvarchar (100) NULL")
                CreaColonnaInDB("TAB_PARAMETRI", "PassLoginOrdiniWeb", "nvarchar (100) NULL")

                cl._sql_comando("UPDATE TAB_PARAMETRI SET [UserLoginOrdiniWeb] = ''", "")
                cl._sql_comando("UPDATE TAB_PARAMETRI SET [PassLoginOrdiniWeb] = ''", "")
            End If
            Dim UserLogin = cl.sqlScalar_str("SELECT UserLoginOrdiniWeb FROM TAB_PARAMETRI").ToString
            Dim Passwordlogin = cl.sqlScalar_str("SELECT PassLoginOrdiniWeb FROM TAB_PARAMETRI").ToString
            UserLogin = UserLogin.Replace("\", "\\").Replace("'", "''")
            Passwordlogin = Passwordlogin.Replace("\", "\\").Replace("'", "''")
            Dim AbilitazioneOrdiniweb = servizio.SqlScalar_int("SELECT `AbilitaOrdiniWeb` FROM `TabClientiSoftware` WHERE `UserOrdiniWeb`='" & UserLogin & "' AND `PassOrdiniWeb` = '" & Passwordlogin & "'")
            If AbilitazioneOrdiniweb <> 0 Then
                _MyDataSet = New DataSet
                _MyDataSet = s._Dataset("SELECT * FROM Ordini WHERE Importato = 'False'", "Ordini")
                NumOrdiniinArrivo = _MyDataSet.Tables(0).Rows.Count
                If NumOrdiniinArrivo > 0 Then
                    Dim frm As New Form_popup_OrdiniArrivo
                    With frm
                        .StartPosition = FormStartPosition.Manual
                        .TopMost = True
                        .Owner = Me
                        .lblNUmOrdiniInArrivo.Text = NumOrdiniinArrivo
                        .Show()
                    End With
                End If
            End If
        End If
    End Sub
    Private Sub TimerOrdiniWeb_Tick(sender As Object, e As EventArgs) Handles TimerOrdiniWeb.Tick
        Try
            _CheckOrdiniWeb()
        Catch ex As Exception
            ' verifica ripetuta al prossimo intervallo del timer
        End Try
    End Sub
    Private Sub MnuBackupArchivi_Click(sender As Object, e As EventArgs) Handles MnuBackupDb.Click
        Dim frm As New frmBackupERipristino
        With frm
            .Owner = Me
            Dim Nomearchivio As String
            Dim percorso As String
            Dim denominazione As String
            Dim DataSet1 As New DataSet
            DataSet1 = cl._DataSetBelbeRel("SELECT NomeArchivio,PathDB, Denominazione FROM  AZIENDA ", "AZIENDA")
            For i = 0 To DataSet1.Tables(0).Rows.Count - 1
                Nomearchivio = DataSet1.Tables(0).Rows(i).Item("NomeArchivio")
                percorso = DataSet1.Tables(0).Rows(i).Item("PathDB")
                denominazione = DataSet1.Tables(0).Rows(i).Item("Denominazione")
                .dgAziende.Rows.Add()
                .dgAziende.Item("seleziona", i).Value = True
                .dgAziende.Item("NomeArchivio", i).Value = Nomearchivio
                .dgAziende.Item("PathDB", i).Value = percorso
                .dgAziende.Item("Denominazione", i).Value = denominazione
                .cmbdatabase.Items.Add(Nomearchivio)
            Next
            .ShowDialog()
        End With
    End Sub

    Private Sub btnTeleassistenza_Click(sender As Object, e As EventArgs) Handles btnTeleassistenza.Click
        Teleassistenza()
    End Sub


    Private Sub btnElencoScadenze_Click(sender As Object, e As EventArgs) Handles btnElencoScadenze.Click
        ApriScadenze(Me)
    End Sub

    Private Sub MnuGestioneMultiazienda_Click(sender As Object, e As EventArgs) Handles MnuGestioneMultiazienda.Click
        MnuGestioneMultiazienda.Enabled = True
        Dim frm As New FrmSelezionaArchiviDB
        With frm
            .Owner = Me
            chiudiProgramma = 0
            frm.btn_OK.Text = "Chiudi"
            frm._tooltipBtntastoOK("Chiudi")
            .ShowDialog()
            RiepilogoDocAperti()
        End With
    End Sub

    Private Sub btnArchvioDoc_Click(sender As Object, e As EventArgs) Handles btnArchvioDoc.Click
        If VerificaFormAperto(ArchivioDocumenti.Name) Then
            MessageBox.Show("Form già aperta!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ApriArchivioDoc(Me, 0)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnImpostazioni_Click(sender As Object, e As EventArgs) Handles btnImpostazioni.Click
        Me.Cursor = Cursors.WaitCursor
        visAzienda(Me)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MnuAttivaSoftware_Click(sender As Object, e As EventArgs) Handles MnuAttivaSoftware.Click
        Dim demo As String = ""
        If lblDemo.Visible = True Then
            demo = lblDemo.Text
        End If
        Dim frm As New Form_AttivaLicenzaAcquistata(demo)
        With frm
            .Owner = Me
            .ShowDialog()
        End With
    End Sub


    Private Sub lnkFatturaPro_Click(sender As Object, e As EventArgs) Handles lnkFatturaPro.Click
        ApriPaginaServizioFatturaPro()
    End Sub

    Private Sub MnuAggiornamentiDisponibili_Click(sender As Object, e As EventArgs) Handles MnuAggiornamentiDisponibili.Click
        If StatoConnessione.ConnessioneInternet Then
            VerificaAggiornamenti()
            TimerAggiornamenti.Stop()

        Else
            MessageBox.Show("Connessione a Internet assente." & vbCrLf, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Class
