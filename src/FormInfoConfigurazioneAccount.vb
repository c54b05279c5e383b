''' <summary>
''' Help window opened by the info button of frmImpostazioniEmail: explains the fields of the
''' sending account.
''' </summary>
Public Class FormInfoConfigurazioneAccount

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

End Class
