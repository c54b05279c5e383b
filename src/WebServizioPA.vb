''' <summary>
''' Opens the e-invoicing service's web area: GenFattSelezionate sets address to the login URL
''' the service returned and shows the form, which navigates there on load.
''' </summary>
Public Class WebServizioPA

    Public address As String

    Private Sub WebServizioPA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        If VerificaLunghezzaNulla.Len2(address) <> 0 Then
            WebBrowser1.Navigate(address)
        End If
    End Sub

End Class
