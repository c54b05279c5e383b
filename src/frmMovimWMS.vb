''' <summary>
''' Goods movements that the WMS database holds for the owner (ID_PROPRIETARIO) of one document,
''' read through MovimentazioneMerci. btnAggiornaDoc marks the selected movements as taken over
''' (MovimentazioneMerci.Update_StatoSync) and the document as synchronised (TabDocumenti.SincrWMS).
''' The caller sets the document, its numbers, owner and type before ShowDialog.
''' </summary>
Public Class frmMovimWMS

    Public IDDOC As Integer
    Public NumDDTVendita As String
    Public NumDDTAcquisto As String
    Public IDPROPRIETARIO As Integer
    Public IDTIPODOC As Integer
    Private clMov As New MovimentazioneMerci

    Private Sub frmMovimWMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        lblDDTVendita.Text = "DDT vendita: " & NumDDTVendita
        lblDDTAcquisto.Text = "DDT acquisto: " & NumDDTAcquisto
        PopolaMovimenti()
    End Sub

    Public Sub PopolaMovimenti()
        Dim strSQL As String = "SELECT * FROM MOVIMENTAZIONE_MERCI WHERE ID_PROPRIETARIO = '" & IDPROPRIETARIO & "'"
        If chkSoloNonSincronizzati.Checked Then strSQL &= " AND ISNULL(SYNC, 0) <> 2"
        Try
            dgMovimenti.DataSource = clMov.DsMovimentazione(strSQL & " ORDER BY ID", "MOVIMENTAZIONE_MERCI").Tables(0)
        Catch ex As Exception
            MessageBox.Show("Lettura movimenti WMS non riuscita" & vbCrLf & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub chkSoloNonSincronizzati_Click(sender As Object, e As EventArgs) Handles chkSoloNonSincronizzati.Click
        PopolaMovimenti()
    End Sub

    Private Sub btnAggiornaDoc_Click(sender As Object, e As EventArgs) Handles btnAggiornaDoc.Click
        If dgMovimenti.SelectedRows.Count = 0 Then Exit Sub
        For Each r As DataGridViewRow In dgMovimenti.SelectedRows
            clMov.Update_StatoSync(CInt(r.Cells("ID").Value))
        Next
        cl._ExecuteNonQueryParam("UPDATE TabDocumenti SET [SincrWMS] = 1 WHERE IDDocumento = @IDDocumento",
                                 New Dictionary(Of String, Object) From {{"@IDDocumento", IDDOC}})
        PopolaMovimenti()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

End Class
