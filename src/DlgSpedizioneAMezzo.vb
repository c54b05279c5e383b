''' <summary>
''' Pick-list editor for the TabeAmezzo table. On load the grid is filled through Filtra and the
''' form is set to insert mode with Nuovo. Entering a row copies its hidden key into intIDAmezzo and
''' intElementoSel, reloads the text boxes and switches Save to update mode (Registra False). Save,
''' delete and the Delete key work on intIDAmezzo and then reload the grid. Choosing a row sets
''' VoceSelezionata before closing, so FormClosing keeps intElementoSel for the calling screen
''' instead of resetting it to 0.
''' </summary>
Public Class DlgSpedizioneAMezzo

    ''' <summary>
    ''' Set to True only by SelezionaVoce, and read by FormClosing to decide whether intElementoSel
    ''' survives the close.
    ''' </summary>
    Private VoceSelezionata As Boolean
    ''' <summary>
    ''' Key of the row last entered in the grid. 0 means no row, and then Modifica and
    ''' EliminaRigaCorrente do nothing. Nuovo and a completed delete set it back to 0.
    ''' </summary>
    Private intIDAmezzo As Integer          ' Chiave primaria del DB
    ''' <summary>
    ''' True makes Save insert a new row; RowEnter sets it False so Save updates the entered row
    ''' instead.
    ''' </summary>
    Private Registra As Boolean             ' Indica se è Inserimento o Modifica
    Private CampiOK As Boolean              ' Check campi ok per inserimento o modifca 
    Private numRiga As Integer              ' Posizione indice ArrayList

    Private Sub DlgSpedizioneAMezzo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing through Esci or the window frame sets intElementoSel back to 0, which overwrites
        ' the key that RowEnter stored, so the caller sees 0 when nothing was chosen.
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        txtID.Text = Nothing
    End Sub

    Private Sub DlgSpedizioneAMezzo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = IconaProgramma()
        dgGrid.RowTemplate.Height = 22
        VisTutto()
        Registra = True
        ' Nuovo runs after the grid is filled, so the dialog opens with empty fields and Save set
        ' to insert.
        Nuovo()

    End Sub

    Public Sub VisTutto()
        Filtra()
    End Sub

    ''' <summary>
    ''' With strID left as Nothing, all rows are loaded. AutoGenerateColumns is False, so only the
    ''' designer columns bind, through their DataPropertyName.
    ''' </summary>
    Public Sub Filtra(Optional strID As String = Nothing)
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = GalsaNor.MosSQL_tabelle.SQL_DSTabAMezzo(strID)
        dgGrid.DataMember = "TabeAmezzo"
    End Sub

    Public Sub InserisciModificaRiga()
        Dim num As Integer

        ' Controllo se sono in fase di inserimento o di modifica
        If dgGrid.RowCount = 0 Then
            num = 0
        Else
            num = dgGrid.CurrentRow.Index
        End If

        ' After an insert, the cursor moves to the last row, and that fires RowEnter, which
        ' switches to update mode; Nuovo then puts the form back into insert mode with empty
        ' fields.
        If Registra = True Then
            Inserisci()

            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()
            SpostaUltimoRecord()
            Nuovo()
        Else
            ' The update runs only after Yes; No leaves both the table and the fields unchanged.
            Dim msgDlg As String = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
            Select Case msgDlg
                Case vbYes
                    Modifica()
                Case vbNo

            End Select

        End If

    End Sub

    Public Sub Inserisci()
        Dim rowCount As Integer

        Try
            Dim Descrizione As String = Trim(txtDescrizione.Text)
            Dim query As String = "INSERT INTO TabeAmezzo ([Descrizione]) VALUES (@Descrizione) "
            Using connection As New SqlClient.SqlConnection(GetConnectionString())
                Dim command As New SqlClient.SqlCommand(query, connection)
                command.Parameters.AddWithValue("@Descrizione", Descrizione)
                Try
                    connection.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    ' A database error is only shown in a message box. The grid is still reloaded
                    ' below.
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    connection.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using

            VisTutto()
            rowCount = dgGrid.Rows.Count - 1
            ' Column 1 is used because column 0 (the key) is hidden. The new row is expected to
            ' appear last: for example, with 5 rows after the insert, the cursor goes to index 4.
            dgGrid.CurrentCell = dgGrid(1, rowCount)


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Public Sub Modifica()
        Dim num As Integer
        Dim rowcount As Integer

        If dgGrid.RowCount = 0 Then
            MessageBox.Show("Tabella vuota!")
        Else
            Dim Descrizione As String = Trim(txtDescrizione.Text)
            ' The row position is taken before the reload so that the same position can be
            ' selected again afterwards.
            num = dgGrid.CurrentRow.Index

            ' An Integer compared with Nothing compares with 0, so both tests check for no entered
            ' row.
            If intIDAmezzo = 0 Or intIDAmezzo = Nothing Then
                ' Se intIDAmezzo è uguale a 0 o NUll, Esce senza fare nulla Then
            Else
                Dim query As String = "UPDATE TabeAmezzo SET [Descrizione] = @Descrizione  WHERE IDAmezzo = @IDAmezzo"
                Using connection As New SqlClient.SqlConnection(GetConnectionString())
                    Dim command As New SqlClient.SqlCommand(query, connection)
                    command.Parameters.AddWithValue("@Descrizione", Descrizione)
                    command.Parameters.AddWithValue("@IDAmezzo", intIDAmezzo)
                    Try
                        connection.Open()
                        Dim rowsAffected As Integer = command.ExecuteNonQuery()
                        Console.WriteLine("RowsAffected: {0}", rowsAffected)
                        connection.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End Using
                VisTutto()
                dgGrid.CurrentCell = dgGrid(1, num)

                txtID.Text = intIDAmezzo
            End If
        End If
    End Sub

    Public Sub EliminaRigaCorrente()
        Dim num As Integer
        Dim msgDlg As String

        If intIDAmezzo = 0 Or intIDAmezzo = Nothing Then
            ' Se intIDAmezzo è uguale a 0 o NUll, Esce senza fare nulla Then
        Else
            msgDlg = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
            Select Case msgDlg
                Case vbYes
                    ' The position is captured before the delete. Afterwards the fields are
                    ' cleared and the key set to 0, so the next Save inserts.
                    num = dgGrid.CurrentRow.Index

                    Try
                        Call Elimina(intIDAmezzo)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        Exit Sub
                    End Try

                    VisTutto()
                    If num > dgGrid.RowCount - 1 Then num = dgGrid.RowCount - 1
                    If num >= 0 Then dgGrid.CurrentCell = dgGrid(1, num)
                    txtDescrizione.Clear()
                    intIDAmezzo = 0
                    Nuovo()

                Case vbNo

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Deletes by key. Unlike Inserisci and Modifica, this method does not catch errors, so an
    ''' exception reaches the code that called it; the connection is closed either way.
    ''' </summary>
    Public Sub Elimina(intID As Integer)
        Dim strSQL As String
        Dim dbCon As SqlClient.SqlConnection
        dbCon = New SqlClient.SqlConnection(GetConnectionString())

        Try
            dbCon.Open()
            strSQL = "DELETE FROM TabeAmezzo  WHERE IDAmezzo = @IDAmezzo"
            Dim dbCom As SqlClient.SqlCommand
            dbCom = New SqlClient.SqlCommand(strSQL, dbCon)
            dbCom.Parameters.AddWithValue("@IDAmezzo", intID)
            dbCom.ExecuteNonQuery()
        Finally
            dbCon.Close()
        End Try
        dbCon = Nothing

    End Sub

    Public Sub SpostaUltimoRecord()
        ' Sposta il puntatore sull'ultimo Record inserito.
        Dim rowcount As Integer
        ' Index of the last grid row, for example 4 when the grid has 5 rows.
        rowcount = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid(1, rowcount)
    End Sub

    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter

        If dgGrid.RowCount = 0 Then
            ' DataGrid vuota! Non faccio nulla.
        Else
            ' Column 0 is the hidden key column. intElementoSel follows every row change, so the
            ' current row is the selection unless FormClosing clears it.
            intElementoSel = dgGrid.Item(0, e.RowIndex).Value
            intIDAmezzo = dgGrid.Item(0, e.RowIndex).Value
            txtID.Text = dgGrid.Item(0, e.RowIndex).Value
            numRiga = 0
            numRiga = e.RowIndex
            PopolaTextBox()
            btnInsert.Text = "Modifica"
            Registra = False
        End If
    End Sub

    Public Sub PopolaTextBox()
        ' Metto i valori sui controlli.
        Dim ds As DataSet

        ' Se intIDAmezzo è uguale a 0 svuoto i campi.
        If intIDAmezzo = 0 Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If
        ' The text boxes are filled from a new query by key rather than from the grid cells. If
        ' more than one row came back, the loop would leave the values of the last one.
        ds = GalsaNor.MosSQL_tabelle.SQL_DSTabAMezzo(intIDAmezzo)

        For i = 0 To ds.Tables(0).Rows.Count - 1
            txtID.Text = ds.Tables(0).Rows(i)("IDAmezzo")
            txtDescrizione.Text = ds.Tables(0).Rows(i)("Descrizione")
        Next
        ds = Nothing

    End Sub

    Public Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()
        intIDAmezzo = 0
        txtID.Clear()
        txtDescrizione.Text = Nothing
        txtDescrizione.Focus()
    End Sub

    Private Sub PulisciCampi()

        txtID.Clear()
        txtDescrizione.Text = Nothing
    End Sub

    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
        ' The Delete key follows the same confirm-and-delete path as the Elimina button.
        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()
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
        End If

        VoceSelezionata = True
        numRiga = dgGrid.CurrentRow.Index
        ' Close raises FormClosing, which keeps this key because VoceSelezionata is already True.
        intElementoSel = dgGrid.Item(0, numRiga).Value
        Me.Close()
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SelezionaVoce()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        ' A blank description is rejected here, before either an insert or an update can run.
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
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
End Class
