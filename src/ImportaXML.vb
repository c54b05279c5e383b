Imports System.IO
''' <summary>
''' Lists the supplier e-invoice files (.xml) of a folder, chosen once and kept in the
''' configuration, and opens frmRegistraArt on the chosen file, which reads it and registers the
''' invoice with its articles. frmRegistraArt calls VisFileXML back after registering.
''' </summary>
Public Class ImportaXML

    Private Sub ImportaXML_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        txtCartella.Text = _VisStatoCampoTesto("PathFileXML", Me.Name)
        VisFileXML()
    End Sub

    Public Sub VisFileXML()
        dgFileXML.Rows.Clear()
        If Len2(txtCartella.Text) = 0 OrElse Directory.Exists(txtCartella.Text) = False Then Exit Sub
        For Each f As FileInfo In New DirectoryInfo(txtCartella.Text).GetFiles("*.xml").OrderByDescending(Function(x) x.LastWriteTime)
            dgFileXML.Rows.Add(f.FullName, f.Name, f.LastWriteTime.ToString("g"))
        Next
    End Sub

    Private Sub btnSfoglia_Click(sender As Object, e As EventArgs) Handles btnSfoglia.Click
        Using dlg As New FolderBrowserDialog With {.SelectedPath = txtCartella.Text}
            If dlg.ShowDialog() = DialogResult.OK Then
                txtCartella.Text = dlg.SelectedPath
                _Agg_StatoCampoTesto("PathFileXML", Me.Name, dlg.SelectedPath)
                VisFileXML()
            End If
        End Using
    End Sub

    Private Sub btnImporta_Click(sender As Object, e As EventArgs) Handles btnImporta.Click, dgFileXML.DoubleClick
        If dgFileXML.CurrentRow Is Nothing Then Exit Sub
        Dim frm As New frmRegistraArt With {.Owner = Me, ._sNOmeFIle = dgFileXML.CurrentRow.Cells("col_Percorso").Value.ToString}
        frm.ShowDialog()
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Close()
    End Sub

End Class
