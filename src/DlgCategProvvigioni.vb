Imports System.Data.SqlClient
Imports System.Math
''' <summary>
''' Shows commission categories in a grid and keeps one entry area (code, description, hidden ID)
''' for inserting or editing them, with a picked ID handed back through the shared intElementoSel.
''' Filtra_CATEGORIE rebinds the grid from the database after every write, and dgGrid_RowEnter loads
''' the entered row into the text boxes and switches the form to edit mode. The Registra flag
''' decides whether saving inserts or updates, and Nuovo is the one place that switches back to
''' insert mode and proposes the next code. Choosing a row closes the dialog, and FormClosing clears
''' the shared selection unless a choice was made.
''' </summary>
Public Class DlgCategProvvigioni

    ''' <summary>
    ''' Set only by SelezionaVoce; FormClosing reads it to decide whether intElementoSel survives
    ''' the close.
    ''' </summary>
    Private VoceSelezionata As Boolean


    ''' <summary>
    ''' IDCategProvv of the row last entered in the grid, or 0 when in insert mode; update and
    ''' delete stop when it is 0.
    ''' </summary>
    Dim intIDCategorie As Integer
    ''' <summary>
    ''' True means Salva inserts a new row; False means it updates the row in intIDCategorie.
    ''' </summary>
    Dim Registra As Boolean
    Dim CampiOK As Boolean


    Private numRiga As Integer
    Private Sub DlgCategProvvigioni_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Leaving with Esci or the window close button sets the result to 0, so a caller reading
        ' intElementoSel after the dialog gets 0 unless a row was chosen.
        If VoceSelezionata = False Then intElementoSel = 0
        txtID.Text = Nothing
    End Sub

    Private Sub DlgCategProvvigioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = IconaProgramma()

        dgGrid.RowTemplate.Height = 22
        VisTutto()

        ' Set after the grid is bound, so the dialog opens in insert mode even if binding raised
        ' RowEnter and switched it to edit mode.
        Registra = True
        If dgGrid.RowCount <> 0 Then Nuovo()

    End Sub


    Sub VisTutto()
        Filtra_CATEGORIE()
    End Sub
    ''' <summary>
    ''' AutoGenerateColumns is off, so only the designer columns show, matched to table fields by
    ''' DataPropertyName; col_Condizioni has none and shows its fixed image.
    ''' </summary>
    Sub Filtra_CATEGORIE(Optional strID As String = Nothing)

        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = cl._DataSet("SELECT * FROM TabCategoriaProvvigione", "TabCategoriaProvvigione")
        dgGrid.DataMember = "TabCategoriaProvvigione"
    End Sub
    Sub InserisciModificaRiga()
        Dim Codice As String
        Dim numRighe As Integer
        Dim rigaCorrente As Integer

        numRighe = dgGrid.RowCount
        If numRighe <> 0 Then
            rigaCorrente = dgGrid.CurrentRow.Index
        End If


        ' After an insert, SpostaUltimoRecord fires RowEnter, which turns on edit mode, so Nuovo
        ' must run last to return to insert mode with a new code.
        If Registra = True Then
            SQL_InserisciInTabCATEGORIE()
            If CampiOK = False Then Exit Sub
            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()
            SpostaUltimoRecord()
            Nuovo()
        Else

            Codice = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
            Select Case Codice

                Case vbYes
                    SQL_ModificaInTabCATEGORIE()

                Case vbNo



            End Select

        End If
    End Sub

    Sub SQL_InserisciInTabCATEGORIE()

        CampiOK = False
        Try
            Dim strDescrizione As String = Trim(txtDescrizione.Text)

            Dim strSQL As String = "INSERT INTO TabCategoriaProvvigione " &
                                        "([CodCategProvv], [DescrizioneCategProvv]) " &
                                        "VALUES (@CodCategProvv, @DescrizioneCategProvv) "
            Using DBconnection As New SqlConnection(GetConnectionString())
                Dim cmd As New SqlCommand(strSQL, DBconnection)

                ' The code comes from the read-only txtcodice, filled by Nuovo.
                cmd.Parameters.AddWithValue("@CodCategProvv", Trim(txtcodice.Text))
                cmd.Parameters.AddWithValue("@DescrizioneCategProvv", strDescrizione)

                Try
                    DBconnection.Open()
                    Dim RowCount As Integer = cmd.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", RowCount)
                    DBconnection.Close()
                    CampiOK = True
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try

            End Using

            VisTutto()

            ' Column 1 is used because column 0 is the hidden ID column, which cannot become the
            ' current cell; if the reload returns no rows the index is -1 and the outer handler
            ' shows the error.
            Dim row As Integer = dgGrid.Rows.Count - 1
            dgGrid.CurrentCell = dgGrid(1, row)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    Sub SQL_ModificaInTabCATEGORIE()
        'Modifica un record nella tabella TabCategoriaProvvigione
        Dim Record As Integer

        If dgGrid.RowCount = 0 Then Exit Sub
        If intIDCategorie = 0 Or intIDCategorie = Nothing Then Exit Sub

        Dim strDescrizione As String = Trim(txtDescrizione.Text)
        ' Row index taken before VisTutto rebinds the grid, so the same position can be selected
        ' again afterwards.
        Record = dgGrid.CurrentRow.Index

        Dim strSQL As String = "UPDATE TabCategoriaProvvigione " &
                                        "SET [CodCategProvv] = @CodCategProvv ," &
                                        "[DescrizioneCategProvv] = @DescrizioneCategProvv " &
                                        "WHERE IDCategProvv = @IDCategProvv"
        Using DBconnection As New SqlConnection(GetConnectionString())
            Dim cmd As New SqlCommand(strSQL, DBconnection)

            cmd.Parameters.AddWithValue("@CodCategProvv", Trim(txtcodice.Text))
            cmd.Parameters.AddWithValue("@DescrizioneCategProvv", strDescrizione)
            cmd.Parameters.AddWithValue("@IDCategProvv", intIDCategorie)

            Try
                DBconnection.Open()
                Dim RowCount As Integer = cmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", RowCount)
                DBconnection.Close()
            Catch ex As Exception

                MessageBox.Show(ex.Message)

            End Try
        End Using

        VisTutto()
        dgGrid.CurrentCell = dgGrid(1, Record)
        ' Puts the ID back after the rebind and reselection, which change the text boxes.
        txtID.Text = intIDCategorie
    End Sub

    Sub EliminaRigaCorrente()


        Dim Codice As String

        ' For an Integer, Nothing is 0, so both tests stop the delete when no row has been
        ' entered.
        If intIDCategorie = 0 Or intIDCategorie = Nothing Then Exit Sub

        Codice = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)

        Select Case Codice

            Case vbYes

                Dim RigaCorrente As Integer
                RigaCorrente = dgGrid.CurrentRow.Index
                SQL_Elimina_InTabCATEGORIE(intIDCategorie)
                VisTutto()
                If RigaCorrente > dgGrid.RowCount - 1 Then RigaCorrente = dgGrid.RowCount - 1
                If RigaCorrente >= 0 Then dgGrid.CurrentCell = dgGrid(1, RigaCorrente)
                txtDescrizione.Clear()
                ' Clearing the ID means a second Delete does nothing until another row is entered.
                intIDCategorie = Nothing
                Nuovo()

            Case vbNo


        End Select
    End Sub

    Sub SQL_Elimina_InTabCATEGORIE(intID As Integer)

        Using connection As New SqlConnection(GetConnectionString())
            Try
                connection.Open()
                Dim Tsql As String

                Tsql = "DELETE FROM TabCategoriaProvvigione  WHERE IDCategProvv = @IDCategProvv"
                Dim command As New SqlCommand(Tsql, connection)
                command.Parameters.AddWithValue("@IDCategProvv", intID)
                command.ExecuteNonQuery()
                connection.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using

    End Sub
    Sub SpostaUltimoRecord()
        Dim row As Integer = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid(1, row)
    End Sub
    ''' <summary>
    ''' Column 0 holds IDCategProvv; it is copied to the shared selection, the edit target and
    ''' txtID, and the Salva button becomes Modifica.
    ''' </summary>
    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter

        If dgGrid.RowCount = 0 Then Exit Sub
        intElementoSel = dgGrid.Item(0, e.RowIndex).Value
        intIDCategorie = dgGrid.Item(0, e.RowIndex).Value
        txtID.Text = dgGrid.Item(0, e.RowIndex).Value
        numRiga = Nothing
        numRiga = e.RowIndex
        PopolaTextBox()

        btnInsert.Text = "Modifica"
        Registra = False

    End Sub
    ''' <summary>
    ''' Fields are reloaded from the database by ID rather than read from the grid cells; when no
    ''' row matches, the boxes keep their previous text unless the ID is 0.
    ''' </summary>
    Sub PopolaTextBox()
        Dim strSql As String
        Dim dsRecordset As DataSet

        If intIDCategorie = 0 Then

            txtID.Text = Nothing
            txtcodice.Text = Nothing
            txtDescrizione.Text = Nothing

        End If
        strSql = "SELECT * FROM TabCategoriaProvvigione where IDCategProvv ='" & intIDCategorie & "'"
        dsRecordset = cl._DataSet(strSql, "TabCategoriaProvvigione")
        For i = 0 To dsRecordset.Tables(0).Rows.Count - 1
            txtID.Text = dsRecordset.Tables(0).Rows(i).Item("IDCategProvv")
            txtcodice.Text = dsRecordset.Tables(0).Rows(i).Item("CodCategProvv")
            txtDescrizione.Text = dsRecordset.Tables(0).Rows(i).Item("DescrizioneCategProvv")
        Next

        dsRecordset = Nothing
    End Sub


    Sub Nuovo()

        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()
        intIDCategorie = Nothing
        txtID.Clear()
        Dim indice As Integer
        ' The largest stored code (longest first, then highest) loses its CP prefix and is
        ' incremented: a maximum of CP7 gives 7 and proposes CP8.
        indice = Convert.ToInt32(cl.sqlScalar_str("SELECT TOP 1 CodCategProvv AS LastCod FROM TabCategoriaProvvigione ORDER BY LEN(CodCategProvv) DESC, CodCategProvv DESC").Replace("CP", "").ToString())
        txtcodice.Text = "CP" & indice + 1

        txtDescrizione.Focus()

    End Sub
    Private Sub PulisciCampi()
        txtID.Clear()
        txtcodice.Clear()

        txtDescrizione.Text = Nothing

    End Sub

    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete

                EliminaRigaCorrente()

        End Select
    End Sub


    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub

    ''' <summary>
    ''' The flag is set before Close so FormClosing keeps the chosen ID in intElementoSel.
    ''' </summary>
    Sub SelezionaVoce()

        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        End If

        VoceSelezionata = True
        numRiga = dgGrid.CurrentRow.Index
        intElementoSel = dgGrid.Item(0, numRiga).Value
        Me.Close()

    End Sub


    Private Sub dgGrid_Click(sender As Object, e As EventArgs) Handles dgGrid.Click

        If dgGrid.Rows.Count = 0 Then Exit Sub
        Dim intRow As Integer
        Dim intcolonna As Integer
        intRow = dgGrid.CurrentRow.Index
        intcolonna = Me.dgGrid.CurrentCell.ColumnIndex

        ' Only a click in the Imposta Condizioni image column opens the conditions form; clicks
        ' elsewhere just move the selection.
        If (dgGrid.Rows(intRow).Cells("col_Condizioni").ColumnIndex = intcolonna) Then

            Dim strCodice As String = dgGrid.Item("col_CodCategProvv", intRow).Value
            Dim strCategProvv As String = dgGrid.Item("col_DescrizioneCategProvv", intRow).Value
            If Len2(strCodice) <> 0 Then
                Dim myform As New FrmDettCondizioni
                With myform
                    .Owner = Me
                    ' The row's code, not its ID, is passed in strCategProvv.
                    .strCategProvv = strCodice
                    .strDescrizioneCateg = strCategProvv
                    .ShowDialog()

                End With
            End If
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SelezionaVoce()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()

    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click

        ' Saving stops when Len2 gives 0 for the description, so neither insert nor update runs.
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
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

    ''' <summary>
    ''' The code and description boxes are highlighted while they have focus.
    ''' </summary>
    Private Sub txtcodice_GotFocus(sender As Object, e As EventArgs) Handles txtcodice.GotFocus
        YellowColor(txtcodice)
    End Sub

    Private Sub txtcodice_LostFocus(sender As Object, e As EventArgs) Handles txtcodice.LostFocus
        WhiteColor(txtcodice)
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub


End Class
