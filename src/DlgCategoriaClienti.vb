Imports System.Data.SqlClient

''' <summary>
''' Dialog over the TabCategoriaCliente table. The grid, the two text boxes and the Registra flag
''' together decide whether Save inserts a new row or updates the row last entered in the grid. The
''' chosen ID reaches the opener through intElementoSel.
''' </summary>
Public Class DlgCategoriaClienti

    '################## gestione Modifiche al DESIGN

#Region "Variabili"

    ''' <summary>
    ''' Set to True only by SelezionaVoce when the grid has rows. FormClosing uses it to tell a real
    ''' choice from a plain close.
    ''' </summary>
    Private VoceSelezionata As Boolean
    ''' <summary>
    ''' ID of the row last entered in the grid, taken from the hidden column 0. Zero (Nothing for an
    ''' Integer) means no record, and the update and delete paths refuse to run.
    ''' </summary>
    Private intIDCategorie As Integer
    ''' <summary>
    ''' True means Save inserts; False means Save updates after confirmation. RowEnter sets it to
    ''' False and Nuovo sets it to True.
    ''' </summary>
    Private Registra As Boolean
    Private CampiOK As Boolean
    ''' <summary>
    ''' Index of the grid row last entered or chosen.
    ''' </summary>
    Private numRiga As Integer

#End Region

#Region "Dialog"

    Private Sub DlgCategoriaArticoli_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' RowEnter writes intElementoSel every time a row is entered, so without this reset,
        ' merely browsing and then pressing Esci or the close box would hand back an ID.
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        txtID.Text = Nothing

    End Sub

    Private Sub DlgCategoriaArticoli_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = IconaProgramma()

        dgGrid.RowTemplate.Height = 22

        VisTutto()

        Registra = True

        ' Nuovo runs after binding so the dialog opens in insert mode with empty fields, whatever
        ' row entry the binding caused.
        Nuovo()

    End Sub

    Public Sub VisTutto()

        Filtra_CATEGORIE(Nothing)

    End Sub

    ''' <summary>
    ''' Passing Nothing loads every category. AutoGenerateColumns is off, so only the designer
    ''' columns appear, matched to the data through DataPropertyName, and DataMember picks the
    ''' TabCategoriaCliente table from the returned DataSet.
    ''' </summary>
    Public Sub Filtra_CATEGORIE(strID As String)

        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = SQL_DSCategoriaCliente(strID)
        dgGrid.DataMember = "TabCategoriaCliente"

    End Sub

#End Region

#Region "SQL"

    Public Sub InserisciModificaRiga()

        Dim intRiga As Integer

        If dgGrid.RowCount = 0 Then
            intRiga = 0
        Else
            intRiga = dgGrid.CurrentRow.Index
        End If

        If Registra = True Then

            ' Inserting reloads the grid and selects a row, which fires RowEnter and refills the
            ' boxes. The clear, SpostaUltimoRecord and Nuovo that follow return the form to insert
            ' mode.
            SQL_InserisciInTabCategoriaCliente()

            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()

            SpostaUltimoRecord()

            Nuovo()

        Else

            Dim r As String
            ' Only a Yes answer runs the update; No leaves the database and the form as they are.
            r = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)

            Select Case r
                Case vbYes
                    SQL_ModificaInTabCategoriaCliente()
                Case vbNo

            End Select
        End If

    End Sub

    ''' <summary>
    ''' The inner Try catches database errors so that the grid is still reloaded. The outer Try
    ''' catches failures while reloading or moving the current cell.
    ''' </summary>
    Public Sub SQL_InserisciInTabCategoriaCliente()

        Try

            Dim strDescrizione As String

            strDescrizione = Trim(txtDescrizione.Text)

            Dim intRiga As Integer
            Dim rowsAffected As Integer

            Dim strSQLinsert As String = "INSERT INTO TabCategoriaCliente ([CategoriaCliente]) VALUES (@CategoriaCliente) "

            Using conn As New SqlConnection(GetConnectionString())
                Dim sqlCommand As New SqlCommand(strSQLinsert, conn)

                sqlCommand.Parameters.AddWithValue("@CategoriaCliente", strDescrizione)

                Try

                    conn.Open()
                    rowsAffected = sqlCommand.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)

                    conn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using

            VisTutto()

            intRiga = dgGrid.Rows.Count - 1
            ' Column 1 is used because column 0 (the ID) is hidden, and the current cell must be
            ' visible. With 5 rows the last index is 4.
            dgGrid.CurrentCell = dgGrid.Item(1, intRiga)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Public Sub SQL_ModificaInTabCategoriaCliente()

        ' Both guards make the update a no-op when the grid is empty or no row has been entered
        ' since the last Nuovo.
        If dgGrid.RowCount = 0 Then Exit Sub

        If intIDCategorie = Nothing Or intIDCategorie = 0 Then Exit Sub

        Dim strDescrizione As String
        Dim intRiga As Integer

        strDescrizione = Trim(txtDescrizione.Text)

        ' The row index is saved before VisTutto rebinds the grid, which resets the current row,
        ' so that the same position can be reselected afterward.
        intRiga = dgGrid.CurrentRow.Index

        Dim strSQLUpdate As String = "UPDATE TabCategoriaCliente SET [CategoriaCliente] = @CategoriaCliente " & _
                      " WHERE IDcategoriaCliente = @IDcategoriaCliente"

        Using conn As New SqlConnection(GetConnectionString())
            Dim sqlCommand As New SqlCommand(strSQLUpdate, conn)

            sqlCommand.Parameters.AddWithValue("@CategoriaCliente", strDescrizione)
            sqlCommand.Parameters.AddWithValue("@IDcategoriaCliente", intIDCategorie)

            Try
                'Execute the UPDATE command and see how many rows were affected.
                conn.Open()
                Dim rowsAffected As Integer
                rowsAffected = sqlCommand.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)

                conn.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using

        VisTutto()

        dgGrid.CurrentCell = dgGrid.Item(1, intRiga)

        txtID.Text = intIDCategorie

    End Sub


    ''' <summary>
    ''' Both the Delete key and the Elimina button first ask
    ''' SQL_ConsentiEliminCategorieClienti.
    ''' </summary>
    Public Sub EliminaRigaCorrente()

        Dim intRiga As Integer
        Dim risposta As String

        If intIDCategorie = Nothing Or intIDCategorie = 0 Then Exit Sub

        risposta = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)

        Select Case risposta

            Case vbYes

                intRiga = dgGrid.CurrentRow.Index

                SQL_Elimina_InTabCategoriaCliente(intIDCategorie)


                VisTutto()
                If intRiga > dgGrid.RowCount - 1 Then intRiga = dgGrid.RowCount - 1
                If intRiga >= 0 Then dgGrid.CurrentCell = dgGrid.Item(1, intRiga)

                txtDescrizione.Clear()

                ' Clearing the ID and calling Nuovo return the form to insert mode, so a following
                ' Save cannot update the deleted ID.
                intIDCategorie = 0

                Nuovo()

            Case vbNo

        End Select

    End Sub

    ''' <summary>
    ''' Deletes by primary key through a parameter. Exceptions from opening or executing are not
    ''' caught here.
    ''' </summary>
    Public Sub SQL_Elimina_InTabCategoriaCliente(intID As Integer)

        Dim strSQLdelete As String = ""
        Dim sqlConnection1 As SqlConnection

        sqlConnection1 = New SqlConnection(GetConnectionString())
        Try
            sqlConnection1.Open()

            strSQLdelete = "DELETE FROM TabCategoriaCliente " & _
                " WHERE IDcategoriaCliente = @IDcategoriaCliente"

            Dim cmd As SqlCommand = New SqlCommand(strSQLdelete, sqlConnection1)
            cmd.Parameters.AddWithValue("@IDcategoriaCliente", intID)
            cmd.ExecuteNonQuery()

            sqlConnection1.Close()
        Finally
            sqlConnection1.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Setting CurrentCell fires RowEnter, which loads that row into the text boxes and switches
    ''' Save to edit mode.
    ''' </summary>
    Public Sub SpostaUltimoRecord()

        Dim intRiga As Integer

        If dgGrid.RowCount = 0 Then Exit Sub

        intRiga = dgGrid.RowCount - 1

        dgGrid.CurrentCell = dgGrid.Item(1, intRiga)

    End Sub


#End Region

#Region "RecordSet"

    ''' <summary>
    ''' Column 0 is the hidden IDcategoriaCliente column. Its value feeds the selection, the edit
    ''' target and txtID at once.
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
    ''' The text boxes are refilled from the database by ID rather than from the grid cells. If the
    ''' query returns no rows, the boxes keep their earlier values unless the ID was 0. If it
    ''' returns several rows, the last one wins.
    ''' </summary>
    Public Sub PopolaTextBox()

        If intIDCategorie = Nothing Or intIDCategorie = 0 Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If

        Dim DSTab As System.Data.DataSet = SQL_DSCategoriaCliente(intIDCategorie)

        For i As Integer = 0 To DSTab.Tables(0).Rows.Count - 1
            txtID.Text = DSTab.Tables(0).Rows(i).Item("IDcategoriaCliente")
            txtDescrizione.Text = DSTab.Tables(0).Rows(i).Item("CategoriaCliente")
        Next i

        DSTab = Nothing

    End Sub

    ''' <summary>
    ''' Puts the form in insert mode: Save becomes an INSERT, and the ID used by update and delete
    ''' is reset to 0.
    ''' </summary>
    Public Sub Nuovo()

        Registra = True
        btnInsert.Text = "Salva"

        PulisciCampi()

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
        If e.KeyCode = Keys.Delete AndAlso SQL_ConsentiEliminCategorieClienti(intIDCategorie) Then EliminaRigaCorrente()
    End Sub

    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick

        SelezionaVoce()

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        SelezionaVoce()

    End Sub

    ''' <summary>
    ''' With an empty grid the dialog stays open and nothing is returned. Otherwise the current
    ''' row's ID goes to intElementoSel, and VoceSelezionata keeps FormClosing from zeroing it.
    ''' </summary>
    Public Sub SelezionaVoce()

        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True
        End If

        numRiga = dgGrid.CurrentRow.Index

        'Forzo la variabile globale
        intElementoSel = dgGrid.Item(0, numRiga).Value
        Me.Close()

        Exit Sub

    End Sub
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click

        Nuovo()

    End Sub
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click

        ' A description whose Len2 is 0 is rejected before any database call, for both insert and
        ' update.
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If

        InserisciModificaRiga()

    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click

        ' Deletion goes ahead only when SQL_ConsentiEliminCategorieClienti returns True for the
        ' current ID.
        If SQL_ConsentiEliminCategorieClienti(intIDCategorie) = False Then Exit Sub

        EliminaRigaCorrente()

    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click

        Me.Close()

    End Sub

#End Region


End Class
