Public Class SelezionaUtenti

    ''' <summary>
    ''' Index of the grid's current row, set just before the user ID is read from it.
    ''' </summary>
    Private numriga As Integer
    Private CollectionUtentiSelect As New Collection
    ''' <summary>
    ''' Runs each time the dialog becomes active, so the user can start typing a name filter
    ''' straight away.
    ''' </summary>
    Private Sub SelezionaUtenti_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        txtNominativo.Focus()
    End Sub
    ''' <summary>
    ''' ID of the chosen user, read from column 0, which is the hidden IDUtente column; Cancel
    ''' resets it to 0.
    ''' </summary>
    Private intIDUtente As Integer
    Private FormAttivo As New Form
    Private intIDTipoDocAttivo As Integer
    Sub Visualizza(frm As Form, intIDTipoDoc As Integer)
        FormAttivo = frm
        intIDTipoDocAttivo = intIDTipoDoc
    End Sub
    ''' <summary>
    ''' With the filter box still empty, FiltraRecord loads every user.
    ''' </summary>
    Private Sub SelezionaUtenti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = VariabiliGlobali.IconaProgramma
        FiltraRecord()
    End Sub
    Private Sub dgUtenti_KeyDown(sender As Object, e As KeyEventArgs) Handles dgUtenti.KeyDown
        ' Suppressing Enter keeps the grid from moving to the next row, so the row the user
        ' highlighted is the one returned.
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True

        If e.KeyCode = Keys.Enter Then
            ' With Nothing as the condition, this counts the whole UTENTI table; the RowCount
            ' check below also covers a filter that matched no rows.
            If SQL_ContaNumRecord_UTENTI(Nothing) = 0 Then
                Exit Sub
            End If
            If dgUtenti.RowCount = 0 Then Exit Sub

            numriga = dgUtenti.CurrentRow.Index
            intIDUtente = dgUtenti.Item(0, numriga).Value 'prendo il numrecord della riga correntemente selezionata
            ' The caller gets the result from VariabiliGlobali.intElementoSel once the dialog
            ' closes with OK.
            VariabiliGlobali.intElementoSel = intIDUtente

            DialogResult = Windows.Forms.DialogResult.OK
            Close()

        End If

    End Sub
    Private Sub dgUtenti_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgUtenti.CellDoubleClick
        If dgUtenti.rowcount = 0 Then exit sub
        numriga = dgUtenti.CurrentRow.Index
        intIDUtente = dgUtenti.Item(0, numriga).Value 'prendo il numrecord della riga correntemente selezionata
        VariabiliGlobali.intElementoSel = intIDUtente
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub
    ''' <summary>
    ''' Gives the grid focus, so a later Enter goes to dgUtenti_KeyDown.
    ''' </summary>
    Private Sub dgUtenti_MouseWheel(sender As Object, e As MouseEventArgs) Handles dgUtenti.MouseWheel
        dgUtenti.Select()
    End Sub
    ''' <summary>
    ''' The count requires IDUtente to equal both the given ID and 1, so it is 1 only for user 1.
    ''' For example, ID 1 is refused with a message, while ID 5 gives 0 and is deleted. The list
    ''' then reloads with the current filter.
    ''' </summary>
    Sub EliminaUtente(intIDUtente As Integer)
        If SQL_ContaNumRecord_UTENTI("WHERE IDUtente = '" & intIDUtente & "' AND IDUtente = '1'") = 1 Then
            MessageBox.Show("Non è possibile cancellare l'utente Administrator.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        SQL_DeleteInUTENTI(intIDUtente)
        FiltraRecord() 'aggiorno l'elenco
    End Sub
    ''' <summary>
    ''' Each keystroke runs the query again.
    ''' </summary>
    Private Sub txtNominativo_TextChanged(sender As Object, e As EventArgs) Handles txtNominativo.TextChanged
        FiltraRecord()
    End Sub
    ''' <summary>
    ''' A blank or all-space filter leaves strWHERE as Nothing and lists all users. Otherwise,
    ''' typing " ros" gives WHERE Nominativo LIKE '%ros%', a match anywhere in the name.
    ''' </summary>
    Public Sub FiltraRecord()
        Dim strCommand As New Text.StringBuilder
        Dim strWHERE As String
        If Trim(txtNominativo.Text) <> String.Empty Then strWHERE = " WHERE Nominativo LIKE '%" & Trim(Apici(txtNominativo.Text)) & "%'"
        Dim DSUtenti As DataSet = SQL_DSTabUTENTI(strWHERE, "IDUtente")
        ' Only the designer columns are shown, each bound by its DataPropertyName to the UTENTI
        ' table of the DataSet.
        dgUtenti.AutoGenerateColumns = False
        dgUtenti.DataSource = DSUtenti
        dgUtenti.DataMember = "UTENTI"
    End Sub
    Private Sub txtNominativo_GotFocus(sender As Object, e As EventArgs) Handles txtNominativo.GotFocus
        YellowColor(txtNominativo)
    End Sub
    Private Sub txtNominativo_LostFocus(sender As Object, e As EventArgs) Handles txtNominativo.LostFocus
        WhiteColor(txtNominativo)
    End Sub
    ''' <summary>
    ''' The Down arrow moves focus to the grid, so a user can be picked with the arrow keys and
    ''' Enter.
    ''' </summary>
    Private Sub txtNominativo_KeyUp(sender As Object, e As KeyEventArgs) Handles txtNominativo.KeyUp
        If e.KeyCode = Keys.Down Then
            dgUtenti.Focus()
        End If
    End Sub
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If dgUtenti.rowcount = 0 Then Exit Sub

        numriga = dgUtenti.CurrentRow.Index
        intIDUtente = dgUtenti.Item(0, numriga).Value 'prendo il numrecord della riga correntemente selezionata
        VariabiliGlobali.intElementoSel = intIDUtente
        DialogResult = windows.forms.DialogResult.OK
        close()
    End Sub

    ''' <summary>
    ''' The shared selection is cleared too, so the caller cannot read an earlier choice.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        intIDUtente = 0
        VariabiliGlobali.intElementoSel = 0
        DialogResult = windows.forms.DialogResult.Cancel
        close()

    End Sub
    ''' <summary>
    ''' Deletes the current row's user only after a Yes answer, and the dialog stays open
    ''' afterwards.
    ''' </summary>
    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        If dgUtenti.rowcount = 0 Then Exit Sub

        Dim numriga As Integer = dgUtenti.CurrentRow.Index
        intIDUtente = dgUtenti.Item(0, numriga).Value 'prendo il numrecord della riga correntemente selezionata

        CollectionUtentiSelect.Clear()
        If MessageBox.Show("Eliminare il nominativo corrente?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes = True Then
            'elimino il record:
            EliminaUtente(intIDUtente)
        End If
    End Sub
End Class
