''' <summary>
''' Wait window: callers show it with Attendere.Show() before a long job on the UI thread and
''' close it with Attendere.Close() when the job ends. VerificaFormAperto("Attendere") tells
''' whether it is up. The caption can carry what is being done.
''' </summary>
Public Class Attendere

    ' The job that follows Show runs on the UI thread, so the window paints itself at once.
    Private Sub Attendere_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then Me.Refresh()
    End Sub

End Class
