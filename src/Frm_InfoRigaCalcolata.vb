''' <summary>
''' Shows a fixed note that calculated rows take their amounts as a percentage of the rows already
''' entered. The Annulla link closes the form.
''' </summary>
Public Class frm_InfoRigaCalcolata
    Private Sub frm_InfoRigaCalcolata_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblINfoRIgheCalcolate.Text = "Nell'inserimento di righe calcolate gli importi sono calcolati come percentuale sulle righe già inserite."
    End Sub

    Private Sub lnkAnnulla_Click(sender As Object, e As EventArgs) Handles lnkAnnulla.Click
        Me.Close()
    End Sub
End Class
