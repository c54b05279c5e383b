Public Class MessageBoxAutoClose
    ''' <summary>
    ''' The caption only chooses the icon. ShowDialog blocks until the timer or a key closes the
    ''' form.
    ''' </summary>
    Public Shared Sub Show(text As String, Optional caption As String = "Attenzione")
        Dim NewMessageboxAutoClose As New Frm_MessageBoxAutoClose
        NewMessageboxAutoClose.messageboxTesto(text, caption)
        NewMessageboxAutoClose.ShowDialog()
        NewMessageboxAutoClose.Dispose()
    End Sub
End Class
