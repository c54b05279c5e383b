''' <summary>
''' Lists, adds, renames and deletes the rows of TabAspettoBeni (appearance of the packages).
''' Seleziona (btnOK) or a double click hands the row's ID back through intElementoSel and closes;
''' any other close leaves intElementoSel at 0.
''' </summary>
Public Class DlgAspettoBeni

    Private VoceSelezionata As Boolean
    Private intIDAspettoBeni As Integer

    Private Sub DlgAspettoBeni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        dgGrid.AutoGenerateColumns = False
        VisTutto()
        Nuovo()
    End Sub

    Private Sub DlgAspettoBeni_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If VoceSelezionata = False Then intElementoSel = 0
    End Sub

    Sub VisTutto()
        dgGrid.DataSource = SQL_DSTabAspettoBeni(Nothing).Tables("TabAspettoBeni")
    End Sub

    Sub Nuovo()
        intIDAspettoBeni = 0
        txtDescrizione.Text = Nothing
        txtDescrizione.Focus()
    End Sub

    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        intIDAspettoBeni = dgGrid.Item(0, e.RowIndex).Value
        txtDescrizione.Text = dgGrid.Item(1, e.RowIndex).Value.ToString
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        If Len2(Trim(txtDescrizione.Text)) = 0 Then Exit Sub
        Dim prm As New Dictionary(Of String, Object) From {{"@AspettoBeni", Trim(txtDescrizione.Text)}, {"@IDAspettoBeni", intIDAspettoBeni}}
        If intIDAspettoBeni = 0 Then
            cl._ExecuteNonQueryParam("INSERT INTO TabAspettoBeni ([AspettoBeni]) VALUES (@AspettoBeni)", prm)
        Else
            cl._ExecuteNonQueryParam("UPDATE TabAspettoBeni SET [AspettoBeni] = @AspettoBeni WHERE IDAspettoBeni = @IDAspettoBeni", prm)
        End If
        VisTutto()
        Nuovo()
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        If intIDAspettoBeni = 0 Then Exit Sub
        If MessageBox.Show("Eliminare la voce selezionata?", "Conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            cl._ExecuteNonQueryParam("DELETE FROM TabAspettoBeni WHERE IDAspettoBeni = @IDAspettoBeni", New Dictionary(Of String, Object) From {{"@IDAspettoBeni", intIDAspettoBeni}})
            VisTutto()
            Nuovo()
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click, dgGrid.DoubleClick
        If dgGrid.CurrentRow Is Nothing Or btnOK.Visible = False Then Exit Sub
        intElementoSel = dgGrid.Item(0, dgGrid.CurrentRow.Index).Value
        VoceSelezionata = True
        Close()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Close()
    End Sub

End Class
