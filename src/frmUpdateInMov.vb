Imports System.ComponentModel
Imports System.Data.SqlClient
''' <summary>
''' Copies the current CodiceArticolo of the backup articles (dt: IDArticolo, CodiceArticolo) into
''' MovimentazioneArticoli of the secondary database (_USB_ConnStringDb). The caller starts the work
''' with StartUpdate and then shows the form, which follows the progress and can be closed when the
''' update is over.
''' </summary>
Public Class frmUpdateInMov

    Public dt As DataTable
    Public _USB_ConnStringDb As String
    Private WithEvents bgwAggiorna As New BackgroundWorker With {.WorkerReportsProgress = True}
    Private intRecordModificati As Integer

    Public Sub StartUpdate()
        prgAggiorna.Maximum = Math.Max(1, dt.Rows.Count)
        prgAggiorna.Value = 0
        intRecordModificati = 0
        bgwAggiorna.RunWorkerAsync()
    End Sub

    Private Sub frmUpdateInMov_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
    End Sub

    Private Sub bgwAggiorna_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwAggiorna.DoWork
        Using conn As New SqlConnection(_USB_ConnStringDb)
            conn.Open()
            For i = 0 To dt.Rows.Count - 1
                Using cmd As New SqlCommand("UPDATE MovimentazioneArticoli SET CodiceArticolo = @CodiceArticolo WHERE IDArticolo = @IDArticolo", conn)
                    cmd.Parameters.AddWithValue("@CodiceArticolo", dt.Rows(i)("CodiceArticolo"))
                    cmd.Parameters.AddWithValue("@IDArticolo", dt.Rows(i)("IDArticolo"))
                    intRecordModificati += cmd.ExecuteNonQuery()
                End Using
                bgwAggiorna.ReportProgress(i + 1)
            Next
        End Using
    End Sub

    Private Sub bgwAggiorna_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bgwAggiorna.ProgressChanged
        prgAggiorna.Value = Math.Min(e.ProgressPercentage, prgAggiorna.Maximum)
        lblConta.Text = String.Format("{0} / {1}", e.ProgressPercentage, dt.Rows.Count)
    End Sub

    Private Sub bgwAggiorna_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwAggiorna.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            lblStato.Text = "Aggiornamento non riuscito: " & e.Error.Message
        Else
            lblStato.Text = "Aggiornamento completato! Record modificati: " & intRecordModificati
        End If
        btnChiudi.Enabled = True
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Close()
    End Sub

End Class
