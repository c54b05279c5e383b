''' <summary>
''' Shows the caller's version number and release notes, then records the user's download (1) or
''' skip (0) choice in SceltaInstAggiornamenti and closes; closing from the title bar leaves that
''' value unchanged.
''' </summary>
Public Class frmAggiornDisponibili

    ''' <summary>
    ''' Load reads these fields, so the caller must set all three before the form is shown.
    ''' </summary>
    Public strNumVerSuServer As String
    Public strInfoAggiornameni As String
    Public strPathFileHtmlUpd As String

    Private Sub frmAggiornDisponibili_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        Dim StrMsg As String = "E' disponibile l'aggiornamento alla versione n ° " & strNumVerSuServer
        lblMsg.Text = StrMsg
        ' The path goes to the browser as it is, so it must be a location the WebBrowser can open.
        Me.WebBrowser1.Navigate(strPathFileHtmlUpd)
    End Sub

    Private Sub lnkVisAggiornamenti_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkVisAggiornamenti.LinkClicked
        Process.Start("https://www.updates-software.example/aggiornamenti/")
    End Sub

    Private Sub btnEseguiDOwnload_Click(sender As Object, e As EventArgs) Handles btnEseguiDOwnload.Click
        SceltaInstAggiornamenti = 1
        Me.Close()
    End Sub

    Private Sub btnAnnullaDownload_Click(sender As Object, e As EventArgs) Handles btnAnnullaDownload.Click
        SceltaInstAggiornamenti = 0
        Me.Close()
    End Sub
End Class
