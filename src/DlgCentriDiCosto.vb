''' <summary>
''' Keeps the cost-centre rows of TabRifCodici (those with Oggetto 'CentriCosto') in a grid with an
''' edit strip below it. Entering a grid row copies its hidden ID into ID, txtID and intElementoSel,
''' reloads Codice and Descrizione from the database and switches the form to edit mode (Registra
''' False), while Nuovo switches back to insert mode with empty fields. Saving checks both fields
''' and the code's uniqueness, then inserts or, after confirmation, updates; every write reloads the
''' grid through VisTutto and moves the current cell again. Deleting first checks TabDocumenti for
''' references. On close, intElementoSel holds the chosen ID only if SelezionaVoce ran, otherwise 0.
''' </summary>
Public Class DlgCentriDiCosto

    'Resto delle variabili del form

    Private VoceSelezionata As Boolean
    ''' <summary>
    ''' ID of the row entered in the grid; 0 means no row, and SQL_Modifica and EliminaRigaCorrente
    ''' then do nothing.
    ''' </summary>
    Private ID As Integer
    ''' <summary>
    ''' True means the Save button inserts a new row, False means it updates the row in ID; RowEnter
    ''' sets it False and Nuovo sets it True.
    ''' </summary>
    Private Registra As Boolean
    Private CampiOK As Boolean
    ''' <summary>
    ''' Index of the grid row last entered or chosen.
    ''' </summary>
    Private numRiga As Integer

#Region "General properties"
    ''' <summary>
    ''' RowEnter writes intElementoSel on every row the user merely browses, so unless SelezionaVoce
    ''' set VoceSelezionata it is reset to 0 here and the caller sees no selection.
    ''' </summary>
    Private Sub DlgCentriDiCosto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        txtID.Text = Nothing
    End Sub

    ''' <summary>
    ''' Nuovo runs after the grid is bound, so the dialog opens in insert mode with empty fields
    ''' even if binding moved onto a row and switched to edit mode.
    ''' </summary>
    Private Sub DlgCentriDiCosto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        dgGrid.RowTemplate.Height = 22
        VisTutto()
        Registra = True
        Nuovo()

    End Sub

    Public Sub VisTutto()
        Filtra_Dati()
    End Sub

    ''' <summary>
    ''' Only the designer columns are shown, matched by DataPropertyName; column 0 is the hidden ID
    ''' that RowEnter and SelezionaVoce read back.
    ''' </summary>
    Public Sub Filtra_Dati(Optional ByVal strID As String = Nothing)

        dgGrid.AutoGenerateColumns = False
        Dim strSQL As String
        strSQL = "SELECT ID, Codice, Descrizione FROM TabRifCodici WHERE Oggetto ='CentriCosto'"

        dgGrid.DataSource = cl._DataSet(strSQL, "TabRifCodici")

        dgGrid.DataMember = "TabRifCodici"


    End Sub

    ''' <summary>
    ''' The insert path ends with SpostaUltimoRecord, whose row change fires RowEnter and switches
    ''' to edit mode, so Nuovo must come after it to leave the form ready for the next new entry.
    ''' The edit path changes the database only when the user answers Yes.
    ''' </summary>
    Public Sub InserisciModificaRiga()

        If dgGrid.RowCount = 0 Then
        Else
            Dim RowIndex As Integer = dgGrid.CurrentRow.Index
        End If

        If Registra = True Then
            SQL_Inserisci()
            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()

            SpostaUltimoRecord()
            Nuovo()


        Else

            Dim Risposta As String = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)

            If Risposta = vbYes Then
                SQL_Modifica()
            ElseIf Risposta = vbNo Then
            End If
        End If

    End Sub

    ''' <summary>
    ''' Oggetto is always written as 'CentriCosto', which is what makes the new row pass the grid's
    ''' filter. A database error is shown by the inner Catch and the grid is still reloaded.
    ''' </summary>
    Public Sub SQL_Inserisci()

        Try

            Dim connectionString As String
            Dim sqlStr_insert As String

            Dim StrCodice As String = Trim(txtCodice.Text)
            Dim StrDescrizione As String = Trim(txtDescrizione.Text)

            connectionString = DB_connessione.GetConnectionString()

            sqlStr_insert = "INSERT INTO TabRifCodici ([Codice],[Oggetto],[Riferimento],[Descrizione]) " _
                            & "VALUES (@Codice, @Oggetto, @Riferimento, @Descrizione) "
            Using conn As New SqlClient.SqlConnection(connectionString)

                Dim sqlcmd_insert As New SqlClient.SqlCommand((sqlStr_insert), conn)

                sqlcmd_insert.Parameters.AddWithValue("@Codice", StrCodice)
                sqlcmd_insert.Parameters.AddWithValue("@Descrizione", StrDescrizione)
                sqlcmd_insert.Parameters.AddWithValue("@Oggetto", "CentriCosto")
                sqlcmd_insert.Parameters.AddWithValue("@Riferimento", "DATEV")


                Try
                    conn.Open()
                    Dim rowsAffected As Integer = sqlcmd_insert.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)

                    conn.Close()

                Catch ex As System.Exception
                    MessageBox.Show(ex.Message)
                End Try

            End Using

            ' Column 1 is used because column 0 is hidden and cannot become the current cell; with
            ' an empty grid xi is -1 and the lookup throws, which the outer Catch shows as a
            ' message.
            VisTutto()
            Dim xi As Integer = dgGrid.Rows.Count - 1 'Ultima Riga
            dgGrid.CurrentCell = dgGrid.Item(1, xi)
        Catch ex As System.Exception

            MessageBox.Show(ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' The row index is taken before VisTutto rebinds the grid, so the same position is reselected
    ''' afterwards: editing the fourth row (index 3) makes cell (1, 3) current again, which fires
    ''' RowEnter and reloads the text boxes from the database.
    ''' </summary>
    Public Sub SQL_Modifica()

        If dgGrid.RowCount = 0 Then
            Exit Sub
        End If

        If ID = 0 Or ID = 0 Then
            Exit Sub
        End If
        Dim sqlStr As String

        Dim StrCodice As String = Trim(txtCodice.Text)
        Dim StrDescrizione As String = Trim(txtDescrizione.Text)

        Dim RowIndex As Integer = dgGrid.CurrentRow.Index


        sqlStr = "UPDATE TabRifCodici SET [Codice] = @Codice ,[Descrizione] = @Descrizione " _
                & " WHERE ID = @ID"


        Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString())

            Dim sqlcmd As New SqlClient.SqlCommand((sqlStr), conn)

            sqlcmd.Parameters.AddWithValue("@Codice", StrCodice)
            sqlcmd.Parameters.AddWithValue("@Descrizione", StrDescrizione)
            sqlcmd.Parameters.AddWithValue("@ID", ID)

            Try
                conn.Open()
                Dim rowsAffected As Integer = sqlcmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)

                conn.Close()

            Catch ex As System.Exception
                MessageBox.Show(ex.Message)
            End Try

        End Using

        VisTutto()
        dgGrid.CurrentCell = dgGrid.Item(1, RowIndex)
        txtID.Text = ID

    End Sub

    ''' <summary>
    ''' After the delete, ID is set to 0 and Nuovo returns to insert mode, so a later Save cannot
    ''' target the removed row.
    ''' </summary>
    Public Sub EliminaRigaCorrente()


        If ID = 0 Or ID = 0 Then
            Exit Sub
        End If

        Dim Risposta As String = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)

        If Risposta = vbYes Then

            Dim intRow As Integer = dgGrid.CurrentRow.Index
            SQL_Elimina(ID)

            VisTutto()
            If intRow > dgGrid.RowCount - 1 Then intRow = dgGrid.RowCount - 1
            If intRow >= 0 Then dgGrid.CurrentCell = dgGrid.Item(1, intRow)
            txtDescrizione.Clear()
            ID = 0

            Nuovo()

        ElseIf Risposta = vbNo Then

        End If

    End Sub

    ''' <summary>
    ''' Deletes by ID alone and has no Catch, so a connection or SQL error reaches the caller.
    ''' </summary>
    Public Sub SQL_Elimina(intID As Integer)

        Dim strSql As String

        Dim connection As SqlClient.SqlConnection
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        Try
            connection.Open()

            strSql = "DELETE FROM TabRifCodici " _
                            & " WHERE ID = @ID"

            Dim command As New SqlClient.SqlCommand(strSql, connection)
            command.Parameters.AddWithValue("@ID", intID)
            Dim result As Object = command.ExecuteNonQuery() 'Cancella il record sul DB
        Finally
            connection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Moving the current cell fires RowEnter, which loads that row into the edit fields and sets
    ''' edit mode.
    ''' </summary>
    Public Sub SpostaUltimoRecord()

        Dim xi As Integer = dgGrid.RowCount - 1 'Ultima Riga
        dgGrid.CurrentCell = dgGrid.Item(1, xi)

    End Sub

    ''' <summary>
    ''' Column 0 is the hidden ID column; its value becomes the selection the caller receives, the
    ''' key for updates and deletes, and the key PopolaTextBox reads.
    ''' </summary>
    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter

        If dgGrid.RowCount = 0 Then Exit Sub
        intElementoSel = dgGrid.Item(0, e.RowIndex).Value
        ID = dgGrid.Item(0, e.RowIndex).Value
        txtID.Text = dgGrid.Item(0, e.RowIndex).Value
        numRiga = New System.Int32
        numRiga = e.RowIndex

        PopolaTextBox()

        btnInsert.Text = "Modifica"
        Registra = False


    End Sub

    ''' <summary>
    ''' The fields are filled from the database by ID, not from the grid cells; when no row matches,
    ''' they keep their previous text, except that ID 0 first clears txtID and txtDescrizione.
    ''' </summary>
    Public Sub PopolaTextBox()

        If ID = 0 Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If

        Dim strSQL As String
        Dim ds As DataSet

        strSQL = "SELECT ID, Codice, Descrizione FROM TabRifCodici WHERE ID ='" & ID & "'"

        ds = cl._DataSet(strSQL, "TabRifCodici")

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

            txtID.Text = ds.Tables(0).Rows(i).Item("ID")
            txtCodice.Text = ds.Tables(0).Rows(i).Item("Codice").ToString
            txtDescrizione.Text = ds.Tables(0).Rows(i).Item("Descrizione").ToString
        Next i

        ds = Nothing

    End Sub

    ''' <summary>
    ''' Resets to insert mode: the Save button reads "Salva", ID is 0 and focus goes to the code
    ''' box.
    ''' </summary>
    Public Sub Nuovo()

        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()
        ID = 0
        txtID.Clear()
        txtCodice.Clear()
        txtDescrizione.Text = Nothing
        txtCodice.Focus()

    End Sub

    Private Sub PulisciCampi()

        txtID.Clear()
        txtCodice.Clear()
        txtDescrizione.Text = Nothing

    End Sub

    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown

        If e.KeyCode = Keys.Delete AndAlso SQL_ConsentiEliminaCentroDiCosto(ID) Then
            EliminaRigaCorrente()
        End If
    End Sub

    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub

    ''' <summary>
    ''' VoceSelezionata must be set before Close, because FormClosing clears intElementoSel when it
    ''' is False. The returned value is the hidden ID in column 0 of the current row.
    ''' </summary>
    Public Sub SelezionaVoce()

        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        End If

        VoceSelezionata = True
        numRiga = dgGrid.CurrentRow.Index
        intElementoSel = dgGrid.Item(0, numRiga).Value
        Close()


    End Sub
    ''' <summary>
    ''' Only TabDocumenti.IDCentroDiCosto is checked. For example, if a document references ID 5,
    ''' the message lists " -Tabella Documenti" and the function returns False, so btnDel_Click does
    ''' not delete.
    ''' </summary>
    Public Function SQL_ConsentiEliminaCentroDiCosto(intID As Integer) As Boolean
        Dim ssTuttoOK As Boolean
        Dim bVerificaEsistIDSuTabella As Boolean
        Dim strDestTab As String
        Dim destEliminazione As String

        'Verifica Esistenza Documenti *******************
        If SQL_verEsistIDInTabella(intID, "TabDocumenti", "IDCentroDiCosto") Then
            strDestTab = "Tabella Documenti"
            destEliminazione = destEliminazione & " -" & strDestTab & vbCrLf
            bVerificaEsistIDSuTabella = False
        Else
            strDestTab = Nothing
            bVerificaEsistIDSuTabella = True
        End If


        If bVerificaEsistIDSuTabella = False Then
            ssTuttoOK = False
        Else
            ssTuttoOK = True
        End If
        If ssTuttoOK = False Then
            MessageBox.Show("Ci sono Documenti associati a tale valore in:" & vbCrLf _
                            & vbCrLf & destEliminazione, " ATTENZIONE Impossibile Eliminare ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            SQL_ConsentiEliminaCentroDiCosto = False
        Else
            SQL_ConsentiEliminaCentroDiCosto = True
        End If


    End Function

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub txtCodice_GotFocus(sender As Object, e As EventArgs) Handles txtCodice.GotFocus
        YellowColor(txtCodice)

    End Sub
    Private Sub txtCodice_LostFocus(sender As Object, e As EventArgs) Handles txtCodice.LostFocus
        WhiteColor(txtCodice)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SelezionaVoce()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    ''' <summary>
    ''' Descrizione is checked before Codice, then the trimmed code is counted across every row of
    ''' TabRifCodici, whatever its Oggetto. In edit mode the current ID is excluded: if only row 7
    ''' has "CC01", editing row 7 counts 0 and continues, but if row 9 also has it the count is 1
    ''' and the save is refused.
    ''' </summary>
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click

        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If

        If Len2(txtCodice.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire il Codice!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCodice.Focus()
            Exit Sub
        End If

        Dim strSQL As String
        If Registra = True Then
            strSQL = " SELECT COUNT(*) FROM TabRifCodici WHERE Codice  = '" & Trim(Apici(txtCodice.Text)) & "'"
        Else
            Dim intTxtID As Integer
            intTxtID = CInt(txtID.Text)
            strSQL = " SELECT COUNT(*) FROM TabRifCodici WHERE Codice  = '" & Trim(Apici(txtCodice.Text)) & "' AND ID <> '" & intTxtID & "'"
        End If

        Dim intEsisteCodice As Integer = cl._sqlScalar_int(strSQL, Nothing)
        If intEsisteCodice > 0 Then
            MessageBox.Show("ATTENZIONE: Codice Esistente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCodice.Focus()
            Exit Sub
        End If
        InserisciModificaRiga()


    End Sub

    ''' <summary>
    ''' The reference check runs before EliminaRigaCorrente asks for confirmation, so a blocked
    ''' delete never shows the Yes/No prompt.
    ''' </summary>
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click

        If SQL_ConsentiEliminaCentroDiCosto(ID) Then

            EliminaRigaCorrente()
        End If

    End Sub

    ''' <summary>
    ''' Closing this way leaves VoceSelezionata False, so FormClosing reports no selection.
    ''' </summary>
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub


#End Region


End Class
