Imports System.Data.SqlClient

''' <summary>
''' Lets the user maintain the CATEGORIE rows of the current company and pick one of them. The grid
''' is filled through Filtra_CATEGORIE. Entering a row loads its id into intIDCategorie and the text
''' boxes and switches btnInsert to update mode; Nuovo switches back to insert mode, and the
''' Registra flag tells InserisciModificaRiga which SQL statement to run. Every insert, update or
''' delete rebinds the whole grid through VisTutto and then moves the current cell by row index.
''' Choosing a row writes its id to intElementoSel and closes the dialog, while closing any other
''' way sets intElementoSel to 0.
''' </summary>
Public Class DlgCategoriaArticoli
    ''' <summary>
    ''' Set only by SelezionaVoce; tells FormClosing whether intElementoSel holds a real choice or
    ''' must be reset.
    ''' </summary>
    Private VoceSelezionata As Boolean
    ''' <summary>
    ''' Id of the category on the entered grid row; 0, which is also what Nothing gives an Integer,
    ''' means no row, and the update and delete paths then do nothing.
    ''' </summary>
    Private intIDCategorie As Integer

    ''' <summary>
    ''' True means the save button inserts a new row, False means it updates the row in
    ''' intIDCategorie; it is kept in step with the button text Salva or Modifica.
    ''' </summary>
    Private Registra As Boolean
    Private CampiOK As Boolean
    Private numRiga As Integer

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub DlgCategoriaArticoli_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' dgGrid_RowEnter writes intElementoSel on every row the user passes over, so without this
        ' reset a row that was only browsed would be handed back as if chosen.
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        txtID.Text = Nothing
    End Sub

    Private Sub DlgCategoriaArticoli_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        'sistemo le righe
        Me.dgGrid.RowTemplate.Height = 22
        VisTutto()
        'preparo il nuovo ciclo di inserimento
        Registra = True
        ' Rebinding the grid can enter a row, and dgGrid_RowEnter then switches to update mode, so
        ' Nuovo runs after VisTutto to put the dialog back in insert mode with empty fields.
        Nuovo()
    End Sub

    Public Sub VisTutto()
        'passo con un recodset tutti i dati
        Filtra_CATEGORIE(Nothing)
    End Sub

    Public Sub Filtra_CATEGORIE(strID As String)
        dgGrid.AutoGenerateColumns = False
        ' DataMember must name the CATEGORIE table of the returned DataSet; AutoGenerateColumns is
        ' off, so only the designer's IDcategorie and categoria columns appear, bound through
        ' their DataPropertyName.
        dgGrid.DataSource = SQL_DSTabCATEGORIE(strID)
        dgGrid.DataMember = "CATEGORIE"
    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If
        InserisciModificaRiga()
    End Sub

    Public Sub InserisciModificaRiga()
        Dim Msg As String
        Dim indice As Integer
        If dgGrid.RowCount = 0 Then
        Else
            indice = dgGrid.CurrentRow.Index
        End If
        ' Registra chooses the statement: insert, then move to the new last row and return to
        ' insert mode; otherwise update, but only after a Yes/No confirmation.
        If Registra = True Then
            SQL_InserisciInTabCATEGORIE()
            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()
            ' Moving to the last row fires dgGrid_RowEnter, which sets update mode, so Nuovo must
            ' follow to reset Registra and clear the boxes.
            SpostaUltimoRecord()
            Nuovo()
        Else
            Msg = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
            Select Case Msg
                Case vbYes
                    SQL_ModificaInTabCATEGORIE()
                Case vbNo
            End Select
        End If
    End Sub

    Public Sub SQL_InserisciInTabCATEGORIE()
        Dim intRighe As Integer
        Try
            Dim sql As String
            Dim strDescrizione As String

            strDescrizione = Trim(txtDescrizione.Text)

            sql = "INSERT INTO CATEGORIE (" + "[categoria], [IDAzienda]) " +
                    "VALUES (@categoria, @IDAzienda) "

            Using conn As New SqlConnection(DB_connessione.GetConnectionString())
                Dim command As New SqlCommand(sql, conn)

                command.Parameters.AddWithValue("@categoria", strDescrizione)
                command.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)

                Try
                    conn.Open()
                    Dim Resultcount As Integer = command.ExecuteNonQuery
                    Console.WriteLine("RowsAffected: {0}", Resultcount)
                    conn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using

            ' The grid is reloaded even when the insert failed, because the inner Catch only
            ' reports the error.
            VisTutto()
            'sposto il cursore sull'ultima riga   
            intRighe = dgGrid.Rows.Count - 1
            ' Column 1 is used because column 0, IDcategorie, is hidden, and a DataGridView does
            ' not accept a cell in an invisible column as CurrentCell. With 6 rows after the
            ' insert, intRighe is 5; an empty grid gives -1 and ends in the outer Catch.
            dgGrid.CurrentCell = dgGrid.Item(1, intRighe)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub SQL_ModificaInTabCATEGORIE()

        If dgGrid.RowCount = 0 Then Exit Sub
        If intIDCategorie = 0 Or intIDCategorie = Nothing Then Exit Sub

        Dim sql As String
        Dim strDescrizione As String
        Dim intIDDocumento As Integer

        strDescrizione = Trim(txtDescrizione.Text)
        ' This is the grid row index, not a category id; it puts the cursor back on the same
        ' position after the reload, so editing row 2 lands on row 2 again.
        intIDDocumento = dgGrid.CurrentRow.Index

        sql = "UPDATE CATEGORIE SET [categoria] = @categoria ," +
            "[IDAzienda] = @IDAzienda " +
            "WHERE IDcategorie = @IDcategorie"

        Using conn As New SqlConnection(DB_connessione.GetConnectionString())
            Dim command As New SqlCommand(sql, conn)

            command.Parameters.AddWithValue("@categoria", strDescrizione)
            ' IDAzienda is rewritten as well, so an updated category is assigned to the current
            ' company.
            command.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            command.Parameters.AddWithValue("@IDcategorie", intIDCategorie)

            Try
                conn.Open()
                Dim Resultcount As Integer = command.ExecuteNonQuery
                Console.WriteLine("RowsAffected: {0}", Resultcount)
                conn.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using

        VisTutto()
        dgGrid.CurrentCell = dgGrid.Item(1, intIDDocumento)
        txtID.Text = intIDCategorie

    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        'verifico che il record non sia collegato con altre tabelle
        If SQL_ConsentiEliminCategorie(intIDCategorie) = True Then
            ' Deletion goes ahead only when SQL_ConsentiEliminCategorie returns True for the
            ' current id.
            EliminaRigaCorrente()
        End If
    End Sub

    Public Sub EliminaRigaCorrente()
        Dim Msg As String
        Dim indice As Integer

        If intIDCategorie = 0 Or intIDCategorie = Nothing Then Exit Sub

        Msg = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
        Select Case Msg
            Case vbYes
                ' The index is taken before the delete. After the reload, clearing intIDCategorie
                ' and calling Nuovo leaves no stale id for a later update or delete.
                indice = dgGrid.CurrentRow.Index
                SQL_Elimina_InTabCATEGORIE(intIDCategorie)
                VisTutto()
                If indice > dgGrid.RowCount - 1 Then indice = dgGrid.RowCount - 1
                If indice >= 0 Then dgGrid.CurrentCell = dgGrid.Item(1, indice)

                txtDescrizione.Clear()
                intIDCategorie = 0

                Nuovo()
            Case vbNo
        End Select
    End Sub

    Public Sub SQL_Elimina_InTabCATEGORIE(intID As Integer)
        Dim sql As String
        Using conn As New SqlConnection(DB_connessione.GetConnectionString())
            Try
                conn.Open()

                sql = "DELETE FROM CATEGORIE  " +
                    "WHERE IDcategorie = @IDcategorie"

                Dim command As New SqlCommand(sql, conn)
                command.Parameters.AddWithValue("@IDcategorie", intID)
                ' Deletes by IDcategorie alone; IDAzienda is not part of the WHERE clause.
                command.ExecuteNonQuery()
                conn.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using
    End Sub

    Public Sub SpostaUltimoRecord()
        Dim recordcount As Integer
        ' RowCount - 1 is the last row, and column 1 is used because column 0 is hidden.
        recordcount = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid.Item(1, recordcount)

    End Sub

    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If dgGrid.RowCount = 0 Then
            Exit Sub
        End If
        ' Column 0 holds IDcategorie; the same value goes to intElementoSel, intIDCategorie and
        ' the hidden txtID.
        intElementoSel = dgGrid.Item(0, e.RowIndex).Value
        intIDCategorie = dgGrid.Item(0, e.RowIndex).Value
        txtID.Text = dgGrid.Item(0, e.RowIndex).Value
        numRiga = 0
        numRiga = e.RowIndex
        ' PopolaTextBox reads the row again from the database by its id rather than taking the
        ' text from the grid cell.
        PopolaTextBox()

        btnInsert.Text = "Modifica"
        Registra = False
    End Sub

    Public Sub PopolaTextBox()
        If intIDCategorie = 0 Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If
        Dim myDataSet As DataSet
        myDataSet = SQL_DSTabCATEGORIE(intIDCategorie)
        ' The loop leaves the boxes with the last returned row; when no rows come back they keep
        ' their previous text, unless the id was 0 and they were cleared above.
        For i = 0 To myDataSet.Tables(0).Rows.Count - 1
            txtID.Text = myDataSet.Tables(0).Rows(i)("IDcategorie")
            txtDescrizione.Text = myDataSet.Tables(0).Rows(i)("categoria")
        Next
        myDataSet = Nothing
    End Sub

    Public Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()
        ' Nothing sets intIDCategorie to 0, the no-selection value.
        intIDCategorie = Nothing

        txtID.Clear()
        txtDescrizione.Text = Nothing

        txtDescrizione.Focus()
    End Sub

    Private Sub PulisciCampi()
        txtID.Clear()
        txtDescrizione.Text = Nothing
    End Sub

    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
        ' The Delete key in the grid runs the same checked and confirmed deletion as btnDel.
        If e.KeyCode = Keys.Delete Then
            If SQL_ConsentiEliminCategorie(intIDCategorie) = True Then
                EliminaRigaCorrente()
            End If
        End If
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        ' A double-click and the Scegli button both choose the current row.
        SelezionaVoce()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SelezionaVoce()
    End Sub

    Public Sub SelezionaVoce()
        ' With no rows nothing can be chosen, so the dialog stays open.
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        End If
        VoceSelezionata = True

        numRiga = dgGrid.CurrentRow.Index
        ' Hands back the IDcategorie of the current row; because VoceSelezionata is now True,
        ' FormClosing keeps this value instead of resetting it.
        intElementoSel = dgGrid.Item(0, numRiga).Value
        Me.Close()
    End Sub

End Class
