''' <summary>
''' Keeps the TabNoteDocumento list: the grid shows the notes, the multiline box edits the note of
''' the current row, and the Save button either inserts a new note or updates the current one. The
''' Registra flag chooses between those two paths; entering a grid row switches to update mode and
''' Nuovo switches back to insert mode. Every change is written straight to the database, and the
''' grid is then rebuilt from a fresh DataSet through VisTutto. Picking a note by double click or
''' the Scegli button stores its id in intElementoSel and closes the form, while closing any other
''' way resets intElementoSel to 0.
''' </summary>
Public Class DlgNoteDocumenti
    ''' <summary>
    ''' True only after SelezionaVoce has stored a choice, so that FormClosing keeps intElementoSel
    ''' instead of zeroing it.
    ''' </summary>
    Private VoceSelezionata As Boolean
    Private numriga As Integer
    ''' <summary>
    ''' Id of the note loaded in txtDescrizione; 0 means no row is loaded and Save will insert.
    ''' </summary>
    Dim intIDNoteDoc As Integer
    ''' <summary>
    ''' True sends Save down the INSERT path of InserisciModificaRiga, False down the UPDATE path.
    ''' </summary>
    Dim Registra As Boolean
    Private InserimentoRiuscito As Boolean
    Public esito As Boolean

    Private Sub DlgNoteDocumenti_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Example: double clicking the row with id 7 leaves intElementoSel at 7, while Esci or the
        ' window close box sets it to 0.
        If Not VoceSelezionata Then
            intElementoSel = 0
        End If
        txtID.Text = Nothing
    End Sub
    Private Sub DlgNoteDocumenti_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Imposta Icona form
        Me.Icon = IconaProgramma()
        Me.dgGrid.RowTemplate.Height = 22
        ' Binding the grid fires RowEnter for the first row, which loads that note and switches to
        ' update mode, so Registra and Nuovo afterwards put the form back into insert mode with an
        ' empty box.
        VisTutto()
        Registra = True
        Nuovo()
    End Sub
    Public Sub VisTutto()
        Filtra_TabTabNoteDocumento()
    End Sub
    Public Sub Filtra_TabTabNoteDocumento(Optional strID As String = Nothing)
        ' Columns come from the designer and bind through DataPropertyName, so no extra columns
        ' are generated.
        dgGrid.AutoGenerateColumns = False
        ' strID is passed on unchanged; VisTutto leaves it Nothing.
        dgGrid.DataSource = MosSQL_tabelle.DS_TabNoteDocumento(strID)
        dgGrid.DataMember = "TabNoteDocumento"
    End Sub
    Public Sub InserisciModificaRiga()
        Dim i As Integer
        If dgGrid.RowCount = 0 Then i = 0 Else i = dgGrid.CurrentRow.Index
        ' After an insert the last row is made current, which fires RowEnter and loads that row in
        ' update mode, so Nuovo is called afterwards to return to an empty insert form.
        If Registra = True Then
            SQL_InserisciInTabNoteDocumento()
            If Not InserimentoRiuscito Then Exit Sub
            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()
            SpostaUltimoRecord()
            Nuovo()
        Else
            Dim risposta As String
            ' Updates ask for confirmation; inserts do not.
            risposta = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
            Select Case risposta
                Case vbYes
                    SQL_ModificaInTabNoteDocumento()
                    Exit Sub
                Case vbNo
                    Exit Sub
            End Select
        End If
    End Sub

    Public Sub SQL_InserisciInTabNoteDocumento()
        InserimentoRiuscito = False
        Try
            ' Surrounding spaces are trimmed before saving.
            Dim TestoNote As String = Trim(txtDescrizione.Text)

            Dim sqlcmd As String = ("INSERT INTO TabNoteDocumento ([NoteDoc]) VALUES (@NoteDoc) ")

            Using OpenConn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
                Dim sql As New SqlClient.SqlCommand(sqlcmd, OpenConn)
                sql.Parameters.AddWithValue("@NoteDoc", TestoNote)

                ' A database error is shown to the user, and the grid and the typed note are
                ' left as they are.
                Try
                    OpenConn.Open()
                    Dim rowsAffected As Integer = sql.ExecuteNonQuery()
                    InserimentoRiuscito = True
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    OpenConn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try

            End Using
            VisTutto()
            Dim numrec As Integer = dgGrid.Rows.Count - 1
            ' Column 1 is used because column 0 holds the hidden id, and a hidden cell cannot
            ' become the current cell.
            dgGrid.CurrentCell = dgGrid.Item(1, numrec)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Public Sub SQL_ModificaInTabNoteDocumento()

        Dim numrec As Integer
        If dgGrid.RowCount <> 0 Then
            If intIDNoteDoc = 0 Then Exit Sub
            Dim TestoNote As String = Trim(txtDescrizione.Text)
            ' The row index is kept so the same position can be made current again once the grid
            ' is rebuilt.
            numrec = dgGrid.CurrentRow.Index

            Dim sqlcmd As String = ("UPDATE TabNoteDocumento SET [NoteDoc] = @NoteDoc " &
                                " WHERE IDNoteDoc = @IDNoteDoc")
            Using OpenConn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
                Dim sql As New SqlClient.SqlCommand(sqlcmd, OpenConn)
                sql.Parameters.AddWithValue("@NoteDoc", TestoNote)
                sql.Parameters.AddWithValue("@IDNoteDoc", intIDNoteDoc)

                Try
                    OpenConn.Open()
                    Dim rowsAffected As Integer = sql.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    OpenConn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using

            VisTutto()
            dgGrid.CurrentCell = dgGrid.Item(1, numrec)
            txtID.Text = intIDNoteDoc
        End If
    End Sub
    Public Sub EliminaRigaCorrente()
        If intIDNoteDoc = 0 Then Exit Sub

        Dim risposta As String
        risposta = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
        Select Case risposta
            Case vbYes
                Dim numrec As Integer = dgGrid.CurrentRow.Index
                SQL_Elimina_InTabNoteDocumento(intIDNoteDoc)
                ' After reloading, the box, the id and the mode are reset, so the next Save
                ' inserts rather than updating the deleted id.
                VisTutto()
                If numrec > dgGrid.RowCount - 1 Then numrec = dgGrid.RowCount - 1
                If numrec >= 0 Then dgGrid.CurrentCell = dgGrid.Item(1, numrec)
                txtDescrizione.Clear()
                intIDNoteDoc = 0
                Nuovo()
            Case vbNo
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Deletes the note whose IDNoteDoc equals intID; no confirmation is asked here,
    ''' EliminaRigaCorrente does that.
    ''' </summary>
    Public Sub SQL_Elimina_InTabNoteDocumento(ByVal intID As Integer)

        Dim sqlcmd As String
        Using GarsaviaServerConn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
            Try
                GarsaviaServerConn.Open()

                sqlcmd = ("DELETE FROM TabNoteDocumento " &
                               " WHERE IDNoteDoc = @IDNoteDoc")
                Dim sql As New SqlClient.SqlCommand(sqlcmd, GarsaviaServerConn)
                sql.Parameters.AddWithValue("@IDNoteDoc", intID)
                sql.ExecuteNonQuery()
                GarsaviaServerConn.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using
    End Sub
    Public Sub SpostaUltimoRecord()
        ' Making a cell current fires RowEnter, which loads that row into the edit box.
        Dim numrec As Integer = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid.Item(1, numrec)
    End Sub
    ''' <summary>
    ''' Fires whenever a row becomes current, including after each grid reload; it reads the id from
    ''' hidden column 0 into intElementoSel, intIDNoteDoc and txtID, reloads the note text by id and
    ''' switches Save to update mode.
    ''' </summary>
    Private Sub dgGrid_RowEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If dgGrid.RowCount = 0 Then
        Else
            'imposta variabili globali
            intElementoSel = CInt(dgGrid.Item(0, e.RowIndex).Value)
            intIDNoteDoc = CInt(dgGrid.Item(0, e.RowIndex).Value)
            txtID.Text = dgGrid.Item(0, e.RowIndex).Value
            numriga = Nothing : numriga = e.RowIndex

            PopolaTextBox()
            btnInsert.Text = "Modifica"
            Registra = False

        End If
    End Sub
    Public Sub PopolaTextBox()
        If intIDNoteDoc = 0 Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If

        Dim DSCerca As DataSet
        ' The note is read again from the database by id rather than from the grid cell; if
        ' several rows come back, the loop leaves the last row's values in the boxes.
        DSCerca = MosSQL_tabelle.DS_TabNoteDocumento(intIDNoteDoc)

        Dim r As Integer = DSCerca.Tables(0).Rows.Count - 1
        For i As Integer = 0 To r
            txtID.Text = DSCerca.Tables(0).Rows(i).Item("IDNoteDoc")
            txtDescrizione.Text = DSCerca.Tables(0).Rows(i).Item("NoteDoc").ToString
        Next
        DSCerca = Nothing
    End Sub
    ''' <summary>
    ''' Returns the form to insert mode: Save caption, cleared fields and intIDNoteDoc set to 0.
    ''' </summary>
    Public Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()
        intIDNoteDoc = 0
        txtID.Clear()
        txtDescrizione.Text = Nothing
        txtDescrizione.Focus()
    End Sub

    Private Sub PulisciCampi()
        txtID.Clear()
        txtDescrizione.Text = Nothing
    End Sub


    Private Sub dgGrid_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dgGrid.KeyDown
        ' The Delete key in the grid runs the same confirmed delete as the Elimina button.
        If e.KeyCode = Keys.Delete Then         'SE PREMO IL TASTO CANC DELETE
            EliminaRigaCorrente()
        End If
    End Sub
    Private Sub dgGrid_DoubleClick(sender As Object, e As System.EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub
    Public Sub SelezionaVoce()
        ' An empty grid gives nothing to choose, and the form stays open.
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True
            numriga = dgGrid.CurrentRow.Index
            ' The id comes from hidden column 0 of the current row; Close then runs FormClosing
            ' with VoceSelezionata already True.
            intElementoSel = dgGrid.Item(0, numriga).Value
            Me.Close()
        End If
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        ' A description for which Len2 returns zero is refused before any insert or update.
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

    Private Sub btnInserisci_Click(sender As Object, e As EventArgs) Handles btnInserisci.Click
        SelezionaVoce()
    End Sub


    ''' <summary>
    ''' Highlights the edit box through YellowColor while it has focus; WhiteColor runs when focus
    ''' leaves.
    ''' </summary>
    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub
    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

End Class
