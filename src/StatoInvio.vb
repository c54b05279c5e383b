''' <summary>
''' Progress window of an e-mail send: the sending loop writes the step in Label1 and the
''' progress in ProgressBar1, and stops when StatoMessaggi.Label1 reads "Annullato", which is what
''' Annulla (or closing the window while the send runs) writes there.
''' </summary>
Public Class StatoInvio

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        StatoMessaggi.Label1.Text = "Annullato"
    End Sub

    Private Sub StatoInvio_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing And StatoMessaggi.Label2.Text = "1" Then StatoMessaggi.Label1.Text = "Annullato"
    End Sub

End Class
