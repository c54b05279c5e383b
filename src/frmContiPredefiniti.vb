''' <summary>
''' Shows the default-accounts table in a read-only grid. Clicking the Modifica icon on a row opens
''' a modal editor for that row.
''' </summary>
Public Class frmContiPredefiniti

    Dim intIDAssoc As Integer
    Dim intIDConto As Integer

    Private Sub frmContiPredefiniti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VisulizzaRecord()
    End Sub

    Sub VisulizzaRecord()
        Dim DsOp As New DataSet
        ' All rows are loaded; with AutoGenerateColumns off, only the designer columns appear,
        ' each bound through its DataPropertyName.
        DsOp = cl._DataSet("SELECT * FROM TabContiPredefiniti", "TabContiPredefiniti")
        dgElenco.AutoGenerateColumns = False
        dgElenco.DataSource = DsOp
        dgElenco.DataMember = "TabContiPredefiniti"
    End Sub

    ''' <summary>
    ''' Writes new account values into the bound row in place, addressed by grid row index and
    ''' column name, without reloading the table.
    ''' </summary>
    Public Sub AggiornaRiga(numriga As Integer, intidconto As Integer, codconto As String, descrzonto As String)
        dgElenco.Item("IDConto", numriga).Value = intidconto
        dgElenco.Item("CodConto", numriga).Value = codconto
        dgElenco.Item("DescrizioneConto", numriga).Value = descrzonto
    End Sub

    Private Sub CleanText()
        intIDConto = 0
    End Sub

    Private Sub dgElenco_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgElenco.RowEnter
        ' RowEnter fires whenever the current row changes, so intIDAssoc holds the association ID
        ' of the row that is later edited.
        intIDAssoc = dgElenco.Item("IDAssoc", e.RowIndex).Value
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Try
            ' The owner is refreshed only when it is Form_Impostazioni; if there is no owner, the
            ' exception is caught and the form still closes.
            If Me.Owner.Name = "Form_Impostazioni" Then
                CType(Me.Owner, Form_Impostazioni).ReadTextContiPredef()
            End If
        Catch ex As Exception

        End Try
        Me.Close()
    End Sub

    ''' <summary>
    ''' intIDRIga is the grid row index, passed on to the editor.
    ''' </summary>
    Sub ModificaInRiga(intIDRIga As Integer)
        If dgElenco.RowCount <> 0 Then
            Dim Numrecord = dgElenco.CurrentRow.Index
            Dim intIDConto As Integer = dgElenco.Item("IDConto", Numrecord).Value
            ' The editor is owned by this form, so it can reach this form through Owner.
            Dim NewStato As New frmUpdateAssocConti With {
                .Owner = Me
            }
            NewStato.ImpostaOperazioni()
            NewStato.intIDAssoc = intIDAssoc
            NewStato.intIDRIga = intIDRIga
            NewStato.intIDConto = intIDConto
            NewStato.txtCodConto.Text = dgElenco.Item("CodConto", Numrecord).Value
            NewStato.txtDescrizione.Text = dgElenco.Item("DescrizioneConto", Numrecord).Value
            NewStato.lblOperazioneAssociata.Text = dgElenco.Item("OperazioneAssociata", Numrecord).Value
            NewStato.ShowDialog()
            NewStato.Dispose()
        End If
    End Sub

    Private Sub dgElenco_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElenco.CellClick
        If dgElenco.Rows.Count <> 0 Then
            Dim RowIndex As Integer = dgElenco.CurrentRow.Index
            Dim currCol = dgElenco.CurrentCell.ColumnIndex
            ' The editor opens only when the clicked cell is in the colModifica column.
            If e.RowIndex >= 0 AndAlso dgElenco.Rows(RowIndex).Cells("colModifica").ColumnIndex = currCol Then
                Call ModificaInRiga(RowIndex)
            End If
        End If
    End Sub
End Class
