Public Class SelPathFileERC
    ''' <summary>
    ''' Holds the folder last picked in the dialog or confirmed. The confirm handler saves the text
    ''' box, not this field, so typed edits still count.
    ''' </summary>
    Dim strPercorsoFileECR As String
    Private Sub SelPathFileERC_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
        'leggi e visualizza percorso aggiornato
        txtCodAttivazioneECR.Text = Mod_CreaFileConfig._CodAttivazioneECR
        txtPercorsoECR.Text = Mod_CreaFileConfig._PathFileScambioECR
    End Sub
    Private Sub btnCerca_Click(sender As Object, e As EventArgs) Handles btnCerca.Click
        Dim ApriDirectory As New FolderBrowserDialog
        ApriDirectory.Description = "Salva il file dello scontrino in: " 'qui la scritta 
        'nella finestra di dialogo
        Dim risposta As DialogResult = ApriDirectory.ShowDialog() 'qui la riga per 
        'visualizzarlo
        If (risposta = DialogResult.OK) Then 'se l'utilizzatore ha cliccato
            ' Picking a folder only fills the text box, and nothing is saved until the path is
            ' confirmed. Cancelling the dialog leaves the box unchanged.
            strPercorsoFileECR = ApriDirectory.SelectedPath
            txtPercorsoECR.Text = strPercorsoFileECR
        End If
    End Sub
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub
    ' Each Conferma button is shown once its box holds a value to save (typed, chosen or read on Load).
    Private Sub txtPercorsoECR_TextChanged(sender As Object, e As EventArgs) Handles txtPercorsoECR.TextChanged
        btnModificaPathECR.Visible = True
    End Sub
    Private Sub txtCodAttivazioneECR_TextChanged(sender As Object, e As EventArgs) Handles txtCodAttivazioneECR.TextChanged
        btnOKCodAttivazione.Visible = True
    End Sub
    Private Sub btnModificaPathECR_Click(sender As Object, e As EventArgs) Handles btnModificaPathECR.Click
        ' The blank check runs on the raw text, before trimming.
        If VerificaLunghezzaNulla.Len2(txtPercorsoECR.Text) = 0 Then
            MessageBox.Show("Inserire il percorso!")
            Exit Sub
        End If
        ' Trimming keeps spaces typed around the folder out of the configuration file.
        strPercorsoFileECR = Trim(txtPercorsoECR.Text)

        Mod_CreaFileConfig._AggiornaPathECR(strPercorsoFileECR)
        MessageBox.Show("Percorso Aggiornato!")
    End Sub

    Private Sub btnOKCodAttivazione_Click(sender As Object, e As EventArgs) Handles btnOKCodAttivazione.Click
        If VerificaLunghezzaNulla.Len2(txtCodAttivazioneECR.Text) = 0 Then
            MessageBox.Show("Inserire il codice!")
            Exit Sub
        End If

        ' The code is trimmed before saving. The message below shows only if the update call
        ' returns without throwing.
        Mod_CreaFileConfig._AggiornaCodSbloccoECR(Trim(txtCodAttivazioneECR.Text))
        MessageBox.Show("Codice Attivazione Aggiornato!")
    End Sub
End Class
