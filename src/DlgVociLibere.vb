Public Class DlgVociLibere
    Dim VoceSelezionata As Boolean '0 = FALSE
    Dim intID As Integer
    Dim Registra As Boolean 'registi nell'update o nell'insert
    Dim CampiOK As Boolean
    Dim InserimentoOK As Boolean

    Dim numRiga As Integer
    Public _TipoVoce As Integer
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close, including Esci and the window's close box. RowEnter writes
    ''' intElementoSel whenever a row becomes current, so unless SelezionaVoce set VoceSelezionata,
    ''' the value is reset to 0 and no leftover browsing id reaches the caller.
    ''' </summary>
    Private Sub DlgVociLibere_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If VoceSelezionata = 0 Then
            intElementoSel = 0
        End If
        txtID.Text = Nothing
    End Sub

    ''' <summary>
    ''' VisTutto binds the grid, and the binding can fire RowEnter, which switches to edit mode.
    ''' Nuovo must run after it so the dialog opens ready to insert with empty fields.
    ''' </summary>
    Private Sub DlgVociLibere_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' visualizza icona sul form

        Me.Icon = IconaProgramma()
        dgGrid.RowTemplate.Height = 22

        VisTutto()
        Registra = True
        Nuovo()
    End Sub

    Sub VisTutto()
        Filtra(Nothing)
    End Sub
    ''' <summary>
    ''' With AutoGenerateColumns off, only the designer columns show: column 0 is the hidden id and
    ''' column 1 is Descrizione. Every CurrentCell assignment below uses column 1 because a hidden
    ''' cell cannot become current.
    ''' </summary>
    Sub Filtra(ByVal strID As String)

        dgGrid.AutoGenerateColumns = False

        ' _TipoVoce is read here on the first load, so it must be set before the form is shown.
        dgGrid.DataSource = SQL_DSTabVociLibere(strID, _TipoVoce)
        dgGrid.DataMember = "TabVociLibere"

    End Sub

  
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            txtDescrizione.Focus()
            Exit Sub
        End If

        InserisciModificaRiga()
    End Sub
    ''' <summary>
    ''' Registra picks the branch. True means insert a new row; False, set by RowEnter, means update
    ''' the row whose id is in intID.
    ''' </summary>
    Sub InserisciModificaRiga()
        Dim riga As Integer
        Dim blnFaseInserimento As Boolean = False

        If dgGrid.RowCount = 0 Then riga = 0 Else riga = dgGrid.CurrentRow.Index

        If Registra = True Then
            Inserisci()
            If Not InserimentoOK Then Exit Sub
            txtDescrizione.Clear()

            txtID.Clear()
            txtDescrizione.Focus()
            ' Moving to the last row fires RowEnter, which turns edit mode back on. Nuovo is
            ' called after it so that the next Salva inserts again instead of updating the row
            ' just added.
            SpostaUltimoRecord()
            Nuovo()
        Else
            'devo modificare il record
            Dim mMsgbox As String

            mMsgbox = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
            Select Case mMsgbox
                Case vbYes
                    Call Modifica()
                Case vbNo
            End Select

        End If
    End Sub
    ''' <summary>
    ''' The database error is shown in a message and not rethrown; the grid is then left as it is.
    ''' After a successful insert the grid is reloaded and the last row selected.
    ''' </summary>
    Sub Inserisci()
        InserimentoOK = False
        Try

            Dim strSQL As String
            Dim ultRiga As Integer

            Dim newDescrizione As String

            newDescrizione = Trim(txtDescrizione.Text)

            'INSERISCI
            strSQL = "INSERT INTO TabVociLibere " _
            & "([Descrizione], [Tipo]) " _
            & "VALUES " _
            & "(@Descrizione, @Tipo) "

            ' Only the trimmed text and the category go in. The id is not supplied here, so it is
            ' left to the database.
            Using sqlConn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                Dim sqlCmd As New SqlClient.SqlCommand(strSQL, sqlConn)

                sqlCmd.Parameters.AddWithValue("@Descrizione", newDescrizione)
                sqlCmd.Parameters.AddWithValue("@Tipo", _TipoVoce)

                Dim insRows As Integer

                Try
                    sqlConn.Open()

                    insRows = sqlCmd.ExecuteNonQuery()
                    InserimentoOK = True
                    Console.WriteLine("RowsAffected: {0}", insRows)
                    sqlConn.Close()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            End Using

            ' A failed insert keeps the grid as it is, so no RowEnter overwrites the typed text.
            If Not InserimentoOK Then Exit Sub
            VisTutto()

            ultRiga = dgGrid.Rows.Count - 1
            ' When the reloaded grid is empty, ultRiga is -1 and this line throws. The outer Catch
            ' turns that into a message box.
            dgGrid.CurrentCell = dgGrid.Item(1, ultRiga)


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Returns without touching the database when the grid is empty or intID is 0, meaning no row
    ''' has been entered since the last Nuovo.
    ''' </summary>
    Sub Modifica()
        Dim strSQL As String
        Dim riga As Integer

        If dgGrid.RowCount = 0 Then Exit Sub
        If intID = 0 Or intID = 0 Then Exit Sub

        Dim newDescrizione As String

        newDescrizione = Trim(txtDescrizione.Text)

        ' Stores the row index before VisTutto rebinds the grid, so the same position can be
        ' selected again afterwards. That in turn fires RowEnter and reloads the text boxes from
        ' the saved record.
        riga = dgGrid.CurrentRow.Index

        strSQL = "UPDATE TabVociLibere SET " _
            & "[Descrizione] = @Descrizione " _
            & " WHERE id = @id"

        Using sqlConn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim sqlCmd As New SqlClient.SqlCommand(strSQL, sqlConn)
            sqlCmd.Parameters.AddWithValue("@Descrizione", newDescrizione)
            sqlCmd.Parameters.AddWithValue("@id", intID)
            Dim RowsAffected As Integer
            Try
                sqlConn.Open()

                RowsAffected = sqlCmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", RowsAffected)
                sqlConn.Close()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End Using

        VisTutto()

        dgGrid.CurrentCell = dgGrid.Item(1, riga)

        txtID.Text = intID

    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        EliminaRigaCorrente()
    End Sub
    ''' <summary>
    ''' Can be reached from the Elimina button or the Delete key on the grid. intID 0 means no row
    ''' has been entered, so nothing is deleted.
    ''' </summary>
    Sub EliminaRigaCorrente()
        If intID = 0 Or intID = 0 Then Exit Sub

        Dim mMsgbox As String
        
        mMsgbox = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)

        Select Case mMsgbox
            Case vbYes
                Dim riga As Integer
                riga = dgGrid.CurrentRow.Index

                Try
                    Elimina(intID)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try


                VisTutto()
                If riga > dgGrid.RowCount - 1 Then riga = dgGrid.RowCount - 1
                If riga >= 0 Then dgGrid.CurrentCell = dgGrid.Item(1, riga)
                txtDescrizione.Clear()

                intID = 0
                Nuovo()

            Case vbNo
                Exit Sub
        End Select

    End Sub
    ''' <summary>
    ''' The parameter hides the intID field, so this deletes exactly the id it is passed. Unlike
    ''' Inserisci and Modifica, it has no Try, so any database error goes back to the caller.
    ''' </summary>
    Sub Elimina(ByVal intID As Integer)
        Dim sConn2 As SqlClient.SqlConnection
        Dim strSQL As String
        sConn2 = New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Try
        sConn2.Open()
        strSQL = "DELETE FROM TabVociLibere " _
            & " WHERE id = @id"
        Dim sComm2 As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, sConn2)
        sComm2.Parameters.AddWithValue("@id", intID)
        sComm2.ExecuteNonQuery()
        Finally
            sConn2.Close()
        End Try
    End Sub

    Sub SpostaUltimoRecord()
        'sposta il curso sull'ultimo record
        Dim nRecord As Integer
        nRecord = dgGrid.RowCount - 1
        If nRecord < 0 Then Exit Sub

        dgGrid.CurrentCell = dgGrid.Item(1, nRecord)

    End Sub

   
   
    ''' <summary>
    ''' Column 0 holds the hidden id. The same value goes to the shared selection, to intID and to
    ''' txtID.
    ''' </summary>
    Private Sub dgGrid_RowEnter(ByVal sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        ' Legge l'id del record selezionato sul Grid 
        If dgGrid.RowCount = 0 Then Exit Sub

        intElementoSel = dgGrid.Item(0, e.RowIndex).Value
        intID = dgGrid.Item(0, e.RowIndex).Value


        txtID.Text = dgGrid.Item(0, e.RowIndex).Value
        numRiga = 0
        numRiga = e.RowIndex

        PopolaTextBox()

        btnInsert.Text = "Modifica"
        Registra = False

    End Sub
    ''' <summary>
    ''' Re-reads the record by id instead of using the grid cell. When several rows come back, the
    ''' loop leaves the last one's values in the boxes. With none, the boxes keep what they had,
    ''' which is only cleared first when intID is 0.
    ''' </summary>
    Sub PopolaTextBox()
        Dim ds As DataSet


        If intID = 0 Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If


        ds = SQL_DSTabVociLibere(intID, _TipoVoce)

        For nRec As Integer = 0 To ds.Tables(0).Rows.Count - 1

            txtID.Text = ds.Tables(0).Rows(nRec).Item("id")
            txtDescrizione.Text = ds.Tables(0).Rows(nRec).Item("Descrizione")

        Next


        ds = Nothing
    End Sub


    ''' <summary>
    ''' Setting intID back to 0 is what makes Modifica and EliminaRigaCorrente do nothing until a
    ''' row is entered again.
    ''' </summary>
    Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()
        intID = 0
        txtID.Clear()
        txtDescrizione.Text = Nothing
        txtDescrizione.Focus()

    End Sub

    Private Sub PulisciCampi()
        txtID.Clear()
        txtDescrizione.Text = Nothing
    End Sub

    Private Sub dgGrid_KeyDown(ByVal sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dgGrid.KeyDown

        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()
        End If

    End Sub

  
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub

   
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SelezionaVoce()
    End Sub
    ''' <summary>
    ''' With an empty grid the dialog stays open and nothing is chosen. Otherwise it copies the
    ''' current row's id and closes, and FormClosing leaves that id in place because VoceSelezionata
    ''' is True.
    ''' </summary>
    Sub SelezionaVoce()
        'Verifica vi siano vociLibere presente, rtorni false e se Escape

        Dim numRecords As Integer


        numRecords = dgGrid.RowCount
        If numRecords = 0 Then
            'NON CI SONO VOCI INSERITE
            VoceSelezionata = False
            Exit Sub

        Else
            VoceSelezionata = True
            numRiga = dgGrid.CurrentRow.Index
            intElementoSel = dgGrid.Item(0, numRiga).Value
            Me.Close()
        End If
    End Sub

End Class
