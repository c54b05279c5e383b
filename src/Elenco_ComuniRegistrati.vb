''' <summary>
''' Municipalities of gComuni, filtered by the start of their name as it is typed (strCOmune, when
''' the caller sets it, is the first search). Conferma or a double click hands the chosen IDComune
''' back through intElementoSel and closes; any other close leaves intElementoSel at 0. The callers
''' read the town, postcode and province with DSFiltraDatiComune.
''' </summary>
Public Class Elenco_ComuniRegistrati

    Public strCOmune As String
    Private VoceSelezionata As Boolean

    Private Sub Elenco_ComuniRegistrati_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        VoceSelezionata = False
        dgElenco.AutoGenerateColumns = False
        txtCercaComune.Text = strCOmune
        Filtra()
        Me.ActiveControl = txtCercaComune
    End Sub

    Private Sub Elenco_ComuniRegistrati_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If VoceSelezionata = False Then intElementoSel = 0
        strCOmune = Nothing
    End Sub

    Sub Filtra()
        Dim ds As DataSet = DSFiltraDatiComune("", 0)
        Dim dv As New DataView(ds.Tables("gComuni"))
        If Len2(txtCercaComune.Text) <> 0 Then dv.RowFilter = "Comune LIKE '" & Trim(txtCercaComune.Text).Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]") & "*'"
        dgElenco.DataSource = dv
    End Sub

    Private Sub txtCercaComune_TextChanged(sender As Object, e As EventArgs) Handles txtCercaComune.TextChanged
        Filtra()
    End Sub

    Private Sub txtCercaComune_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaComune.KeyDown
        If e.KeyCode = Keys.Enter Then SelezionaVoce()
        If e.KeyCode = Keys.Down Then dgElenco.Focus()
    End Sub

    Sub SelezionaVoce()
        If dgElenco.CurrentRow Is Nothing Then Exit Sub
        intElementoSel = dgElenco.Item("col_IDComune", dgElenco.CurrentRow.Index).Value
        VoceSelezionata = True
        Close()
    End Sub

    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click, dgElenco.DoubleClick
        SelezionaVoce()
    End Sub

    Private Sub dgElenco_KeyDown(sender As Object, e As KeyEventArgs) Handles dgElenco.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            SelezionaVoce()
        End If
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Close()
    End Sub

End Class
