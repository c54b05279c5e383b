Imports GalsaNor.Module_Comune
Imports ClosedXML.Excel
Partial Public Class ElencoDocDaIncludere
    Inherits System.Windows.Forms.Form

    Private Sub txtFiltraDocConNUmSeriale_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFiltraDocConNUmSeriale.KeyDown
        ' KeyData carries modifier keys too, so only a plain Enter starts the search, not
        ' Shift+Enter or Ctrl+Enter.
        If e.KeyData = Keys.Enter Then
            CercaSerialeNelDOc()
        End If
    End Sub

    Private Sub dgDettegli_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgDettegli.CellFormatting
        Dim intriga As Integer = e.Rowindex

        ' A negative row index does not point to a data row, so it is skipped before any Rows
        ' lookup.
        If intriga >= 0 Then

            Dim RigaSel As DataGridViewRow = dgDettegli.Rows(intriga)
            Dim ValoreCella As Decimal = dgDettegli.Item("QtaDaConsegnare", intriga).Value


            ' Rows of other document types keep the grid's default colours.
            If intIDTipoDocElencoDaIncludere = 4 Or intIDTipoDocElencoDaIncludere = enumTipiDoc.Ordine_Cliente Then
                ' A zero quantity to deliver marks the whole row, not just this cell.
                If ValoreCella = 0 Then
                    dgDettegli.Rows(intriga).DefaultCellStyle.BackColor = Color.OrangeRed
                    dgDettegli.Rows(intriga).DefaultCellStyle.ForeColor = Color.White
                End If
            End If
        End If


    End Sub

End Class
