''' <summary>
''' Lists the rows of TabServerEmail in a read-only grid and acts on the current row. Selecting
''' passes the row's IDServerPosta back to the owner form that opened this window, then closes it;
''' for the send form it also passes the sender text and the default recipients. Configure and New
''' open frmImpostazioniEmail modally with this form as its owner. Delete removes a row that is not
''' the default and reloads the grid, while clicking the Predefinito cell changes the default flag
''' in the table and in the grid together. Every action reads the row through dgElenco.CurrentRow
''' and does nothing when the grid is empty.
''' </summary>
Public Class FrmAccountPosta
    Private Sub FrmAccountPosta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
        popolaDatagrid()
    End Sub

    ''' <summary>
    ''' AutoGenerateColumns is off, so only the designer columns show, each filled from the field
    ''' named by its DataPropertyName. Each call binds a new DataSet, so this is the refresh step
    ''' used on load and after a delete.
    ''' </summary>
    Public Sub popolaDatagrid()
        Dim ds As New DataSet
        ds = cl._DataSet("SELECT * FROM TabServerEmail ORDER BY IDServerPosta", "TabServerEmail")
        dgElenco.AutoGenerateColumns = False
        dgElenco.DataSource = ds
        dgElenco.DataMember = "TabServerEmail"
    End Sub

    ''' <summary>
    ''' The button works in two modes chosen by its caption: "Configura" opens the account settings,
    ''' and any other caption returns the selection.
    ''' </summary>
    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        If btnSelect.Text = "Configura" Then
            Configura()
        Else
            SelezionaServer()
        End If
    End Sub

    ''' <summary>
    ''' A double-click follows the same caption rule as btnSelect, so both gestures do the same
    ''' thing.
    ''' </summary>
    Private Sub dgElenco_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElenco.CellDoubleClick
        If btnSelect.Text = "Configura" Then
            Configura()
        Else
            SelezionaServer()
        End If

    End Sub

    ''' <summary>
    ''' Chooses what to do from Owner.Name, so Owner must be set before this form is shown. An owner
    ''' with any other name receives nothing, but the form still closes.
    ''' </summary>
    Public Sub SelezionaServer()
        If dgElenco.Rows.Count <> 0 Then
            Dim intRigaSelezionata As Integer = dgElenco.CurrentRow.Index
            Dim intIDServerPosta As Integer = dgElenco("_IDServerPosta", intRigaSelezionata).Value
            If Owner.Name = "frmImpostazioniEmail" Then
                ' The settings form receives a full SELECT limited to this ID, and its bitRegistra
                ' is cleared.
                Dim Condizione As String = "SELECT * FROM TabServerEmail where IDServerPosta = '" & intIDServerPosta & "'"
                CType(Me.Owner, frmImpostazioniEmail).FiltraserverPredef(Condizione)
                CType(Me.Owner, frmImpostazioniEmail).bitRegistra = False
            ElseIf Owner.Name = "frmInviaEmail" Then
                CType(Me.Owner, frmInviaEmail).intIDServerPosta = intIDServerPosta
                Dim strEmailMittente As String
                If IsDBNull(dgElenco("_EmailMIttente", intRigaSelezionata).Value) Then
                    strEmailMittente = ""
                Else
                    strEmailMittente = dgElenco("_EmailMIttente", intRigaSelezionata).Value
                End If
                Dim strNominativoMittente As String
                If IsDBNull(dgElenco("_NomeMittente", intRigaSelezionata).Value) Then
                    strNominativoMittente = ""
                Else
                    strNominativoMittente = dgElenco("_NomeMittente", intRigaSelezionata).Value
                End If
                Dim strDestinatario As String
                If IsDBNull(dgElenco("_DestinatarioPredef", intRigaSelezionata).Value) Then
                    strDestinatario = ""
                Else
                    strDestinatario = dgElenco("_DestinatarioPredef", intRigaSelezionata).Value
                End If
                CType(Me.Owner, frmInviaEmail).txtEmailMitt.Text = "E-mail Mittente: " & Trim(strEmailMittente) & " - Nominativo: " & Trim(strNominativoMittente)
                CType(Me.Owner, frmInviaEmail).txtCCN.Text = strDestinatario
            ElseIf Owner.Name = "FrmModelliEmail" Then
                CType(Me.Owner, FrmModelliEmail)._InviaEmailSpecifica("Evralix", intIDServerPosta)
            End If
            ' Closes whenever the grid has at least one row, whichever owner branch ran.
            Me.Close()
        End If
    End Sub

    Private Sub btnCloseCL_Click(sender As Object, e As EventArgs) Handles btnCloseCL.Click
        Me.Close()
    End Sub

    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        If dgElenco.Rows.Count <> 0 Then
            Dim intRigaSelezionata As Integer = dgElenco.CurrentRow.Index
            Dim intIDServerPosta As Integer = dgElenco("_IDServerPosta", intRigaSelezionata).Value
            ' Only a row whose Predefinito is false can be deleted, and only after the user
            ' answers Yes; the grid is then reloaded from the table.
            If CBool(dgElenco("_Predefinito", intRigaSelezionata).Value) = False Then
                If MessageBox.Show("Vuoi eliminare l'account di posta selezionato?", "Conferma eliminazione", MessageBoxButtons.YesNo) = MsgBoxResult.Yes Then
                    Dim SQD As String = "DELETE FROM TabServerEmail  WHERE IDServerPosta = '" & intIDServerPosta & "'"
                    cl._sql_comando(SQD, "")
                    popolaDatagrid()
                End If
            Else
                MessageBox.Show("Non è possibile eliminare una account di posta predefinito" & vbNewLine & "Modificare lo stato predefinito nella form Impostazione E-mail e poi eliminarlo", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub btnConfigura_Click(sender As Object, e As EventArgs) Handles btnConfigura.Click
        Configura()
    End Sub

    ''' <summary>
    ''' Opens the settings for the current row's ID as a modal dialog with bitRegistra set to False.
    ''' </summary>
    Sub Configura()
        If dgElenco.Rows.Count <> 0 Then
            Dim intRigaSelezionata As Integer = dgElenco.CurrentRow.Index
            Dim intIDServerPosta As Integer = dgElenco("_IDServerPosta", intRigaSelezionata).Value
            Dim frm As New frmImpostazioniEmail
            frm.Owner = Me
            frm.intIDServerPosta = intIDServerPosta
            frm.bitRegistra = False
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The grid is read-only, so this handler is how the default changes, and it acts only on a
    ''' click in the Predefinito column. Clicking the default row clears its flag and leaves no
    ''' default. Clicking another row first sets every row in the table to False and then sets the
    ''' chosen one to True, so at most one default remains. The grid cells are set by hand to match
    ''' instead of being reloaded.
    ''' </summary>
    Private Sub dgElenco_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElenco.CellClick
        If dgElenco.Rows.Count <> 0 Then
            Dim intRigaSelezionata As Integer = dgElenco.CurrentRow.Index
            Dim ColonnaSelezionata As Integer = dgElenco.CurrentCell.ColumnIndex
            Dim bitStatoPredef As Boolean = dgElenco("_Predefinito", intRigaSelezionata).Value
            Dim intIDServerPosta As Integer = dgElenco("_IDServerPosta", intRigaSelezionata).Value
            If dgElenco.Rows(intRigaSelezionata).Cells("_Predefinito").ColumnIndex = ColonnaSelezionata Then
                If bitStatoPredef = True Then
                    cl._sql_comando("UPDATE TabServerEmail SET Predefinito ='False' WHERE IDServerPosta = '" & intIDServerPosta & "'", "")
                    dgElenco("_Predefinito", intRigaSelezionata).Value = False
                Else
                    'Mando a false tutti gli account dell'utente
                    cl._sql_comando("UPDATE TabServerEmail SET [Predefinito] = 'False' ", "")
                    For intcount As Integer = 0 To dgElenco.RowCount - 1
                        dgElenco("_Predefinito", intcount).Value = False
                    Next
                    'Attivo quello selezionato
                    cl._sql_comando("UPDATE TabServerEmail SET Predefinito ='True' WHERE IDServerPosta = '" & intIDServerPosta & "'", "")
                    dgElenco("_Predefinito", intRigaSelezionata).Value = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' NUovoAccount is called on the settings form before it is shown as a modal dialog.
    ''' </summary>
    Private Sub btnNuovoAccount_Click(sender As Object, e As EventArgs) Handles btnNuovoAccount.Click
        Dim frm As New frmImpostazioniEmail
        frm.Owner = Me
        frm.NUovoAccount()
        frm.ShowDialog()
        frm.Dispose()

    End Sub
End Class
