Public Class DlgUnitàMisura

    ''' <summary>
    ''' Set True only by SelezionaVoce when the grid has rows; FormClosing reads it to decide
    ''' whether intElementoSel survives the close.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    ''' <summary>
    ''' ID of the row being edited; 0 means no row is targeted. Update and delete both exit early on
    ''' 0, and Nuovo and a deletion reset it to 0.
    ''' </summary>
    Dim intIDUnitàMisura As Integer
    ''' <summary>
    ''' True makes the save button insert a new row; False makes it update the row whose ID is in
    ''' intIDUnitàMisura.
    ''' </summary>
    Dim Registra As Boolean
    Dim CampiOK As Boolean
    ''' <summary>
    ''' Index of the row last entered in the grid.
    ''' </summary>
    Dim numRiga As Integer

    Private Sub DlgUnitàMisura_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' RowEnter writes intElementoSel on every row visit, so closing with Esci or the window's
        ' close box resets it to 0. The caller then sees a real ID only after SelezionaVoce has
        ' run.
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        txtID.Text = Nothing

    End Sub


    Private Sub DlgUnitàMisura_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = IconaProgramma()
        ' Overrides the row height of 18 set in the designer.
        dgGrid.RowTemplate.Height = 22

        VisTutto()
        ' Nuovo runs after the first fill, so the dialog opens ready to insert even if binding
        ' entered a row.
        Nuovo()

    End Sub

    Sub VisTutto()
        FiltraTabella(Nothing)
    End Sub

    Sub FiltraTabella(strID As String)

        ' With column generation off, only the three designer columns show, each matched to the
        ' data by its DataPropertyName. DataMember must equal the table name inside the returned
        ' DataSet.
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = SQL_DSTabellaUnitaMisura(strID)
        dgGrid.DataMember = "TabellaUnitaMisura"

    End Sub

    Public Sub InserisciModificaRiga()

        If dgGrid.RowCount <> 0 Then
            Dim CurRow As Integer = dgGrid.CurrentRow.Index
        End If

        ' SpostaUltimoRecord moves the current cell, which fires RowEnter; that fills the boxes
        ' and sets Registra to False. Nuovo must run after it to return to insert mode with empty
        ' boxes.
        If Registra = True Then
            SQL_InserisciInTab()
            If CampiOK = False Then Exit Sub
            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()


            SpostaUltimoRecord()
            Nuovo()
        Else

            Dim RispostaClicked As String
            RispostaClicked = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica",
                                              MessageBoxButtons.YesNo)
            ' The update runs only on Yes; No leaves the row and the boxes as they are.
            Select Case RispostaClicked
                Case vbYes
                    SQL_ModificaInTab()
                Case vbNo
            End Select

        End If

    End Sub


    Sub SQL_InserisciInTab()
        CampiOK = False
        Try
            Dim strDescrizione As String = Trim(txtDescrizione.Text)
            Dim strUM As String = Trim(txtUM.Text)

            ' IDUnitaMisura is not in the column list, so the database supplies the new row's ID.
            Dim sql = "INSERT INTO TabellaUnitaMisura ([UM], [Descrizione]) VALUES (@UM, @Descrizione) "

            Using connection As New SqlClient.SqlConnection(_connectStringBelbeRel())
                Dim command = New SqlClient.SqlCommand(sql, connection)

                command.Parameters.AddWithValue("@UM", strUM)
                command.Parameters.AddWithValue("@Descrizione", strDescrizione)

                Try
                    connection.Open()
                    Dim RowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", RowsAffected)
                    CampiOK = True
                    connection.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            End Using
            ' A failed insert keeps the grid as it is, so no RowEnter overwrites the typed boxes.
            If CampiOK = False Then Exit Sub
            VisTutto()
            Dim MaxRighe As Integer = dgGrid.Rows.Count - 1
            ' Column 0 is hidden and cannot be the current cell, so column 1 (UM) is used to
            ' select a row here and in the other repositioning steps.
            dgGrid.CurrentCell = dgGrid(1, MaxRighe)
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Sub SQL_ModificaInTab()

        If dgGrid.RowCount = 0 Then Exit Sub
        ' Guards against an empty grid or the insert state, where intIDUnitàMisura is 0.
        If intIDUnitàMisura = 0 Or intIDUnitàMisura = Nothing Then Exit Sub

        Dim CurRow As Integer
        Dim strDescrizione As String = Trim(txtDescrizione.Text)
        Dim strUM As String = Trim(txtUM.Text)
        ' Taken before VisTutto rebinds the grid, so the same row position can be selected again
        ' after the reload.
        CurRow = dgGrid.CurrentRow.Index

        Dim sql = "UPDATE TabellaUnitaMisura SET [UM] = @UM ,[Descrizione] = @Descrizione  WHERE IDUnitaMisura = @IDUnitaMisura"

        Using connection As New SqlClient.SqlConnection(_connectStringBelbeRel())
            Dim command = New SqlClient.SqlCommand(sql, connection)

            command.Parameters.AddWithValue("@UM", strUM)
            command.Parameters.AddWithValue("@Descrizione", strDescrizione)
            command.Parameters.AddWithValue("@IDUnitaMisura", intIDUnitàMisura)

            Try
                connection.Open()
                Dim RowsAffected As Integer = command.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", RowsAffected)
                connection.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End Using
        VisTutto()
        dgGrid.CurrentCell = dgGrid(1, CurRow)
        txtID.Text = intIDUnitàMisura

    End Sub


    Sub EliminaRigaCorrente()

        ' After Nuovo or a deletion the ID is 0, so there is no target and no prompt is shown.
        If intIDUnitàMisura = Nothing Or intIDUnitàMisura = 0 Then Exit Sub

        Dim RispostaClicked As String

        RispostaClicked = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione",
                                          MessageBoxButtons.YesNo)

        Select Case RispostaClicked
            Case vbYes
                Dim CountRighe As Integer = dgGrid.CurrentRow.Index
                SQL_Elimina_InTab(intIDUnitàMisura)
                VisTutto()
                If CountRighe > dgGrid.RowCount - 1 Then CountRighe = dgGrid.RowCount - 1
                If CountRighe >= 0 Then dgGrid.CurrentCell = dgGrid(1, CountRighe)
                txtDescrizione.Clear()
                txtUM.Clear()
                intIDUnitàMisura = 0
                Nuovo()

            Case vbNo
        End Select

    End Sub

    ''' <summary>
    ''' Like insert and update, errors from Open or ExecuteNonQuery are shown in a message box.
    ''' </summary>
    Sub SQL_Elimina_InTab(intID As Integer)

        Dim strConnessione As String

        strConnessione = _connectStringBelbeRel()

        Dim cn As SqlClient.SqlConnection
        Dim comm As SqlClient.SqlCommand

        Dim sql As String

        cn = New SqlClient.SqlConnection(strConnessione)

        Try
            cn.Open()

            sql =
                "DELETE FROM TabellaUnitaMisura  WHERE IDUnitaMisura = @IDUnitaMisura"

            comm = New SqlClient.SqlCommand(sql, cn)
            comm.Parameters.AddWithValue("@IDUnitaMisura", intID)
            comm.ExecuteNonQuery()

            cn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            cn.Dispose()
        End Try
    End Sub

    Sub SpostaUltimoRecord()

        Dim CountRighe As Integer = dgGrid.RowCount - 1
        ' Setting CurrentCell fires RowEnter for that row. With 5 rows this selects index 4.
        dgGrid.CurrentCell = dgGrid(1, CountRighe)

    End Sub

    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter

        If dgGrid.RowCount = 0 Then Exit Sub
        ' The same ID goes three ways. intElementoSel is the value handed back, intIDUnitàMisura
        ' is the edit and delete target, and txtID shows it. For example, entering the row with ID
        ' 7 makes the next save run UPDATE ... WHERE IDUnitaMisura = 7.
        intElementoSel = CInt(dgGrid(0, e.RowIndex).Value)
        intIDUnitàMisura = CInt(dgGrid(0, e.RowIndex).Value)
        txtID.Text = dgGrid(0, e.RowIndex).Value

        numRiga = Nothing
        numRiga = e.RowIndex
        ' The boxes are refilled from the database by ID, not from the grid cells.
        PopolaTextBox()
        ' Switches the form to edit mode until Nuovo runs again.
        btnInsert.Text = "Modifica"
        Registra = False

    End Sub
    Sub PopolaTextBox()

        ' ID 0 clears the boxes. The lookup below still runs, and if it returns no rows the boxes
        ' keep whatever they already hold.
        If intIDUnitàMisura = 0 Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
            txtUM.Text = Nothing
        Else
        End If

        Dim DS As DataSet = SQL_DSTabellaUnitaMisura(intIDUnitàMisura)

        ' If the lookup returns several rows, the last one wins.
        For i As Integer = 0 To DS.Tables(0).Rows.Count - 1 Step +1
            txtID.Text = DS.Tables(0).Rows(i).Item("IDUnitaMisura")
            txtUM.Text = DS.Tables(0).Rows(i).Item("UM")
            txtDescrizione.Text = DS.Tables(0).Rows(i).Item("Descrizione")
        Next i

        DS = Nothing
    End Sub


    Sub Nuovo()


        Registra = True
        btnInsert.Text = "Salva"

        PulisciCampi()
        intIDUnitàMisura = 0

        txtID.Clear()

        txtUM.Text = Nothing

        txtDescrizione.Text = Nothing

        ' Focus goes to the description box, although txtUM comes first in tab order.
        txtDescrizione.Focus()

    End Sub

    Private Sub PulisciCampi()
        txtID.Clear()
        txtDescrizione.Text = Nothing
        txtUM.Text = Nothing

    End Sub

    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown

        ' The Delete key does the same as the Elimina button, including the confirmation prompt.
        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()
        Else

        End If

    End Sub

    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub


    Public Sub SelezionaVoce()


        ' With an empty grid nothing is chosen and the dialog stays open.
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True
        End If


        numRiga = dgGrid.CurrentRow.Index
        ' Reads the ID from the hidden column 0. VoceSelezionata is already True, so FormClosing
        ' keeps this value.
        intElementoSel = dgGrid(0, numRiga).Value
        Me.Close()


    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SelezionaVoce()

    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click

        ' Both fields are required. The description is checked first, so focus lands on it when
        ' both are empty.
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If

        If Len2(txtUM.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire l'Unità di Misura!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtUM.Focus()
            Exit Sub
        End If

        InserisciModificaRiga()
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        EliminaRigaCorrente()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        ' YellowColor runs while the box holds focus and WhiteColor runs when it loses focus;
        ' txtUM uses the same pair.
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub txtUM_GotFocus(sender As Object, e As EventArgs) Handles txtUM.GotFocus
        YellowColor(txtUM)
    End Sub

    Private Sub txtUM_LostFocus(sender As Object, e As EventArgs) Handles txtUM.LostFocus
        WhiteColor(txtUM)
    End Sub
End Class
