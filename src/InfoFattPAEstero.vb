''' <summary>
''' Note per la fattura elettronica verso un soggetto estero (aperta da Form_Documenti).
''' </summary>
Public Class InfoFattPAEstero

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

End Class
