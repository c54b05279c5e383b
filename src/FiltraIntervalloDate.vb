Public Class FiltraIntervalloDate
    Private Sub FiltraIntervalloDate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        SelezionaDate()
    End Sub
    Public Sub SelezionaDate()

        VariabiliGlobali.DataInizio = dteDataInizio.Value.Date
        ' Adding one day makes DataFine an exclusive bound just past the chosen end day, so a
        ' start and end both on the 5th give 5th ≥ 6th, which is false, and the single-day range
        ' is accepted.
        VariabiliGlobali.DataFine = dteDataFine.Value.Date.AddDays(1)
        If VariabiliGlobali.DataInizio >= VariabiliGlobali.DataFine Then
            MessageBox.Show("La data Inizio non può essere maggiore della data Fine ricerca!", "Errore criterio ricerca", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Only a valid range reaches here, so a caller's ShowDialog returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub lnkOggi1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkOggi1.LinkClicked
        ' Time of day is kept here but dropped by .Date in SelezionaDate.
        dteDataInizio.Value = Date.Now
        dteDataFine.Value = Date.Now
    End Sub
End Class
