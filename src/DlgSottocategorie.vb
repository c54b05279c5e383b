''' <summary>
''' Lists, adds, renames and deletes the SOTTOCATEGORIE rows of the category chosen in
''' cmbCategoria. Seleziona (btnOK) or a double click hands the row's IDSottoCategoria back through
''' intElementoSel and closes; any other close leaves intElementoSel at 0. A subcategory still used
''' by an article is not deleted.
''' </summary>
Public Class DlgSottocategorie

    Private VoceSelezionata As Boolean
    Private intIDSottoCategoria As Integer

    Private Sub DlgSottocategorie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        VoceSelezionata = False
        dgGrid.AutoGenerateColumns = False
        cmbCategoria.DataSource = cl._DataSet("SELECT * FROM CATEGORIE WHERE IDAzienda = '" & intIDAziendaCorrente & "' ORDER BY categoria", "CATEGORIE").Tables(0)
        cmbCategoria.DisplayMember = "categoria"
        cmbCategoria.ValueMember = "IDcategorie"
        VisTutto()
        Nuovo()
    End Sub

    Private Sub DlgSottocategorie_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If VoceSelezionata = False Then intElementoSel = 0
    End Sub

    Sub VisTutto()
        Dim intIDCategoria As Integer = If(cmbCategoria.SelectedValue Is Nothing, 0, CInt(cmbCategoria.SelectedValue))
        dgGrid.DataSource = cl._DataSet("SELECT * FROM SOTTOCATEGORIE WHERE IDcategorie = '" & intIDCategoria & "' ORDER BY SottoCategoria", "SOTTOCATEGORIE").Tables(0)
    End Sub

    Private Sub cmbCategoria_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbCategoria.SelectionChangeCommitted
        VisTutto()
        Nuovo()
    End Sub

    Sub Nuovo()
        intIDSottoCategoria = 0
        txtDescrizione.Text = Nothing
        txtDescrizione.Focus()
    End Sub

    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        intIDSottoCategoria = dgGrid.Item(0, e.RowIndex).Value
        txtDescrizione.Text = dgGrid.Item(1, e.RowIndex).Value.ToString
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        If Len2(Trim(txtDescrizione.Text)) = 0 Or cmbCategoria.SelectedValue Is Nothing Then Exit Sub
        Dim prm As New Dictionary(Of String, Object) From {{"@SottoCategoria", Trim(txtDescrizione.Text)}, {"@IDcategorie", cmbCategoria.SelectedValue}, {"@IDSottoCategoria", intIDSottoCategoria}}
        If intIDSottoCategoria = 0 Then
            cl._ExecuteNonQueryParam("INSERT INTO SOTTOCATEGORIE ([IDcategorie], [SottoCategoria]) VALUES (@IDcategorie, @SottoCategoria)", prm)
        Else
            cl._ExecuteNonQueryParam("UPDATE SOTTOCATEGORIE SET [SottoCategoria] = @SottoCategoria, [IDcategorie] = @IDcategorie WHERE IDSottoCategoria = @IDSottoCategoria", prm)
        End If
        VisTutto()
        Nuovo()
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        If intIDSottoCategoria = 0 Then Exit Sub
        Dim prm As New Dictionary(Of String, Object) From {{"@IDSottoCategoria", intIDSottoCategoria}}
        If cl._ScalarIntParam("SELECT COUNT(*) FROM ARTICOLI WHERE IDSottocategoria = @IDSottoCategoria", prm) > 0 Then
            MessageBox.Show("Sottocategoria associata ad articoli: impossibile eliminare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If MessageBox.Show("Eliminare la voce selezionata?", "Conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            cl._ExecuteNonQueryParam("DELETE FROM SOTTOCATEGORIE WHERE IDSottoCategoria = @IDSottoCategoria", prm)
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
