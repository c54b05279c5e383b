''' <summary>
''' Elenco dei codici della causale di pagamento della ritenuta (FatturaPA). La riga scelta
''' (doppio clic o OK) restituisce in intElementoSel la sua posizione, che il chiamante
''' (Form_Documenti) usa come indice di cmbCodiceRit; 0 = nessuna scelta.
''' </summary>
Public Class InfoCodici

    Private Sub InfoCodici_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim frm As Form_Documenti = TryCast(Me.Owner, Form_Documenti)
        If frm IsNot Nothing Then
            For Each item As Object In frm.cmbCodiceRit.Items
                lstCodici.Items.Add(item)
            Next
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click, lstCodici.DoubleClick
        If lstCodici.SelectedIndex >= 0 Then intElementoSel = lstCodici.SelectedIndex
        Me.Close()
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        intElementoSel = 0
        Me.Close()
    End Sub

End Class
