Partial Public Class FrmImpostaCol
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Flips the checkbox in the clicked row's enable column and saves the new state at once, so
    ''' the grid and the configuration file stay in step.
    ''' </summary>
    Private Sub dgElenco_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElenco.CellClick
        Dim colIndex As Integer = dgElenco.CurrentCell.ColumnIndex
        Dim rowIndex As Integer = dgElenco.CurrentRow.Index
        Dim r0 = dgElenco.Rows(rowIndex)

        If colIndex = dgElenco.Rows(rowIndex).Cells("col_Abilita").ColumnIndex Then
            Dim abilita As Boolean

            ' An empty cell compares equal to False here, so a row with no value yet becomes
            ' checked on its first click.
            If dgElenco("col_Abilita", rowIndex).Value = False Then
                dgElenco("col_Abilita", rowIndex).Value = True
                abilita = True
            Else
                dgElenco("col_Abilita", rowIndex).Value = False
                abilita = False
            End If

            Dim nomeColonna As String = CStr(dgElenco("col_NomeColonna", rowIndex).Value)
            ' Sends the new state, not the old one, along with that row's column name.
            AggiornaFileCOnfigurazione(abilita, nomeColonna)
        End If
    End Sub
End Class
