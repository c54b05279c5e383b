''' <summary>
''' Lists the TabCodificaFattPA rows whose TipoCodifica equals _TipoCodifica, which the caller must
''' set before the form loads because Load runs the query with it. Each row change stores the row's
''' ID in intIDCodifica and in the shared intElementoSel, and stores the row index in numRiga.
''' Scegli or a double-click closes the form with intElementoSel holding the chosen ID, and any
''' other close resets it to 0. Nuovo and Modifica open fmAddCausalevb, Elimina and the Delete key
''' go through EliminaRigaCorrente, and a click in the predefinito column toggles the single default
''' row.
''' </summary>
Public Class DlgCausaliDoc

    ''' <summary>
    ''' Quotes in this value are doubled before it is put into the WHERE clause, so O'X is sent as
    ''' 'O''X'.
    ''' </summary>
    Public _TipoCodifica As String
    ''' <summary>
    ''' Only SelezionaVoce sets this to True, and FormClosing reads it to decide whether
    ''' intElementoSel keeps the chosen ID.
    ''' </summary>
    Private VoceSelezionata As Boolean
    ''' <summary>
    ''' A value of 0 means no row is targeted, and EliminaRigaCorrente does nothing in that case.
    ''' </summary>
    Private intIDCodifica As Integer
    Private Registra As Boolean
    Private CampiOK As Boolean
    Private numRiga As Integer

    Private Sub DlgCausaliDoc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' When the user leaves without choosing, intElementoSel is reset to 0 so the caller finds
        ' no choice.
        If Not VoceSelezionata Then
            intElementoSel = 0
        End If
        txtID.text = Nothing
    End Sub

    Private Sub DlgCausaliDoc_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = IconaProgramma()
        dgGrid.RowTemplate.Height = 22
        Call VisTutto()
        Registra = True
    End Sub

    Sub VisTutto()
        Filtra_Causali()
    End Sub

    Sub Filtra_Causali(Optional strID As String = Nothing)

        dgGrid.AutoGenerateColumns = False
        Dim _var As New System.Text.StringBuilder
        Dim _query As String
        Dim _Dataset As DataSet

        ' The ID is converted to an integer first, so a non-numeric strID throws here and never
        ' reaches the SQL text.
        If strID <> Nothing Then
            Dim _ID As Integer = Convert.ToInt32(strID)
            _var.Append(" AND IDCodifica = " & "'" & (_ID) & "'")
        End If

        _query = "SELECT * FROM TabCodificaFattPA" & " WHERE TipoCodifica = '" & Replace(_TipoCodifica, "'", "''") & "'" & _var.ToString.Substring(0) & "ORDER BY Descrizione"

        _Dataset = New DataSet
        _Dataset = cl._DataSet(_query, "TabCodificaFattPA")
        dgGrid.DataSource = _Dataset
        dgGrid.DataMember = "TabCodificaFattPA"

    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click

        If dgGrid.RowCount = 0 Then Exit Sub
        Dim Dlg As New fmAddCausalevb
        With Dlg
            .Owner = Me
            ._TipoCodifica = _TipoCodifica
            .intIDCodifica = intIDCodifica
            .Registra = False
            .numRiga = numRiga
            ' The description is filled in from the row that RowEnter last recorded in numRiga.
            .txtDescrizione.Text = dgGrid("Descrizione", numRiga).Value
            .ShowDialog()
        End With

    End Sub

    Sub EliminaRigaCorrente()

        ' Nothing for an Integer is 0, so both tests skip the delete only when no ID is set.
        If intIDCodifica = 0 Or intIDCodifica = Nothing Then
            Exit Sub
        End If

        Dim ANSWER As String = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
        Select Case ANSWER
            Case vbYes
                Dim index As Integer 'recupera la prossima riga dopo quella cancellata
                ' The row index is read before the delete, and afterwards the current cell is
                ' placed on column 1 of that same index (or the last row) once the grid is reloaded.
                index = dgGrid.CurrentRow.Index
                cl._sql_comando("DELETE FROM TabCodificaFattPA WHERE IDCodifica = " & "'" & (intIDCodifica) & "'", "")
                Call VisTutto()
                If index > dgGrid.RowCount - 1 Then index = dgGrid.RowCount - 1
                If index >= 0 Then dgGrid.CurrentCell = dgGrid(1, index)
                intIDCodifica = 0
            Case vbNo
                Exit Sub
        End Select

    End Sub

    Sub SpostaUltimoRecord()
        Dim Index As Integer
        Index = dgGrid.RowCount - 1
        'imposta il focus sulla nuova cella
        dgGrid.CurrentCell = dgGrid(1, Index)
    End Sub

    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If dgGrid.RowCount = 0 Then Exit Sub
        ' Column 0 is the hidden IDCodifica column, and this handler also runs for row changes
        ' caused by rebinding the grid.
        intElementoSel = dgGrid(0, e.RowIndex).Value
        intIDCodifica = dgGrid(0, e.RowIndex).Value
        txtID.Text = dgGrid(0, e.RowIndex).Value
        numRiga = Nothing
        numRiga = e.RowIndex
        Registra = False
    End Sub

    Private Sub PulisciCampi()
        txtID.Clear()
    End Sub

    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()
        End If
    End Sub

    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        Call SelezionaVoce()

    End Sub

    Sub SelezionaVoce()
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
        Else
            numRiga = dgGrid.CurrentRow.Index
            Dim colIndex As Integer = dgGrid.CurrentCell.ColumnIndex 'rileva indice colonna focus corrente
            ' A choice counts only when the focused cell is in the Descrizione column, and
            ' otherwise the form stays open.
            If dgGrid.Rows(numRiga).Cells("Descrizione").ColumnIndex = colIndex Then
                VoceSelezionata = True
                intElementoSel = dgGrid(0, numRiga).Value
                Me.Close()
            End If
        End If
    End Sub

    Private Sub dgGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.CellClick

        If dgGrid.Rows.Count = 0 Then Exit Sub

        Dim numRiga As Integer = dgGrid.CurrentRow.Index
        Dim colIndex As Integer = dgGrid.CurrentCell.ColumnIndex 'rileva indice colonna focus corrente
        If dgGrid.Rows(numRiga).Cells("predef").ColumnIndex = colIndex Then
        Else
            Exit Sub
        End If

        Dim intIDCodifica As Integer = dgGrid("IDCodifica", numRiga).Value
        Dim boolPredef As Boolean = dgGrid("predef", numRiga).Value

        Dim boolSelect As Boolean
        ' First every other row of this coding type is cleared, and then the loop unchecks every grid
        ' row, so at most one row can remain the default.
        cl._sql_comando("UPDATE TabCodificaFattPA SET [predefinito] = 'False'" & " WHERE IDCodifica <> '" & intIDCodifica & "'" & " AND TipoCodifica = '" & Replace(_TipoCodifica, "'", "''") & "'", "")
        'deassegna il valore di tutti i precedenti predefiniti
        Dim i As Integer
        While i <> dgGrid.RowCount
            dgGrid("predef", i).Value = False
            i += 1
        End While
        ' The value is toggled, so clicking a checked row leaves no default at all and clicking an
        ' unchecked row makes it the only default.
        If boolPredef = True Then
            boolSelect = False
        Else
            boolSelect = True
        End If
        'aggiorna il record corrente
        cl._sql_comando("UPDATE TabCodificaFattPA SET [predefinito] = " & "'" & boolSelect & "'" & " WHERE IDCodifica =" & "'" & (intIDCodifica) & "'", "")
        dgGrid("predef", numRiga).Value = boolSelect
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Call SelezionaVoce()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Dim Dlg As New fmAddCausalevb
        With Dlg
            .Owner = Me
            ._TipoCodifica = _TipoCodifica
            .Registra = True
            .ShowDialog()
        End With
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click

        If dgGrid.RowCount = 0 Then Exit Sub
        Dim index As Integer 'recupera la prossima riga dopo quella cancellata
        index = dgGrid.CurrentRow.Index
        ' The IDs are refreshed from the current row because an earlier delete sets intIDCodifica
        ' back to 0.
        intElementoSel = dgGrid(0, index).Value
        intIDCodifica = dgGrid(0, index).Value

        txtID.text = dgGrid(0, index).Value

        Call EliminaRigaCorrente()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

End Class
