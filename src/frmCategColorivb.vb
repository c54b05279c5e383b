Imports System.Data
Imports System.Text
Imports System.Data.SqlClient

''' <summary>
''' Dialog listing the rows of TabCategoriaColori. A row is passed back to the owning form either by
''' writing into that form's controls or through the shared intElementoSel. New and edit requests go
''' through dlgNewCategColore, which is opened with this form as its Owner.
''' </summary>
Public Class frmCategColorivb

    ''' <summary>
    ''' True only once a row has been confirmed for DlgColori or through SelezionaVoce. FormClosing
    ''' reads it to decide whether intElementoSel keeps its value.
    ''' </summary>
    Private VoceSelezionata As Boolean
    ''' <summary>
    ''' ID of the row most recently entered in the grid, set by RowEnter. Zero means no row, and the
    ''' delete and update routines then do nothing.
    ''' </summary>
    Private intID As Integer
    ''' <summary>
    ''' True after Load and False after any RowEnter. It mirrors the Salva/Modifica wording of
    ''' btnSaveUpdate, but OpenDlgNew_Update receives its mode as an argument instead.
    ''' </summary>
    Private Registra As Boolean

    Private CampiOK As Boolean
    ''' <summary>
    ''' Grid index of the row entered last. OpenDlgNew_Update uses it to read the description when
    ''' editing.
    ''' </summary>
    Private numRiga As Integer


    ' variabile dichiarata Pubblica per poter essere chiamata da altre procedure esterne
    Public _intIDArt As Integer     'IDArticolo del record selezionato

    Private Sub frmCategColorivb_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
        ' Fills the grid before any RowEnter can run, so the first entered row sets intID and
        ' switches btnSaveUpdate to "Modifica".
        Filtra_Categoria(Nothing, "DescrizioneColore")
        Registra = True
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SelectCategoria()
    End Sub

    Private Sub dgGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgGrid.DoubleClick
        SelectCategoria()
    End Sub

    Private Sub SelectCategoria()
        Dim MyIDColore As Integer
        Dim MyDescrColore As String
        Dim IndexRow As Integer

        ' nessuna riga selezionata
        If dgGrid.CurrentRow Is Nothing Then Exit Sub

        IndexRow = dgGrid.CurrentRow.Index

        ' Column names are used rather than indexes because col_ID is hidden at index 0 and
        ' col_CategoriaColore sits at index 1.
        MyIDColore = dgGrid.Item("col_ID", IndexRow).Value
        MyDescrColore = dgGrid.Item("col_CategoriaColore", IndexRow).Value

        ' The owner is recognised by its Name. For dlgNuovoColore the ID and description are
        ' written straight into its controls. VoceSelezionata stays False here, so the closing
        ' handler then sets intElementoSel to 0.
        If Me.Owner.Name = "dlgNuovoColore" Then
            DirectCast(Owner, dlgNuovoColore).txtIDCategColore.Text = MyIDColore
            DirectCast(Owner, dlgNuovoColore).cmbCategoriaColore.Text = MyDescrColore
            Close()
        End If


        ' For DlgColori the choice travels only through intElementoSel. VoceSelezionata is set
        ' first, so FormClosing does not zero it.
        If Me.Owner.Name = "DlgColori" Then
            If dgGrid.RowCount = 0 Then
                Me.VoceSelezionata = False
                Exit Sub
            End If
            Me.VoceSelezionata = True
            IndexRow = dgGrid.CurrentRow.Index
            intElementoSel = MyIDColore
            Close()
        End If

    End Sub
    ' SUB EVENTO Closing del FORM !!!!!
    Private Sub frmCategColorivb_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' RowEnter overwrites intElementoSel on every row change. Without this reset, closing with
        ' Esci would hand back whatever row was last highlighted.
        If Not Me.VoceSelezionata Then
            intElementoSel = 0
        End If
        Me.txtID.Text = Nothing
    End Sub
    ' ***************************************************************
    ' Procedura che Filtra i Dati nella DataGridView
    ' ***************************************************************
    Public Sub Filtra_Categoria(ByVal strCondizWhere As String, ByVal strOrdinaPer As String)
        Dim strWHERE As New StringBuilder
        Dim StrSQL As String
        Dim TabCat As New DataSet

        ' impostazione del filtro in base all'opzione scelta 
        StrSQL = "SELECT * FROM TabCategoriaColori Where ID > 0 " _
            & strWHERE.ToString.Substring(0) _
            & " ORDER BY CategoriaColore"

        ' The query always keeps rows with ID > 0 and sorts them by CategoriaColore. The table
        ' name given here must match the DataMember set below, or the grid binds nothing.
        TabCat = cl._DataSet(StrSQL, "TabCategoriaColori")

        With dgGrid
            ' Turning off auto-generation limits the grid to the designer columns, which bind
            ' through DataPropertyName ID and CategoriaColore.
            .AutoGenerateColumns = False
            .DataSource = TabCat
            .DataMember = "TabCategoriaColori"
        End With

    End Sub

    ' ***************************************************************
    ' Procedura che permette di eliminare dal DB la riga selezionata
    ' ***************************************************************
    Public Sub EliminaRigaCorrente()
        Dim intConta As Integer
        Dim Risp As String
        Dim numRiga As Integer

        ' Declining at 0 covers the state after a delete and the state before any row has been
        ' entered.
        If Me.intID = 0 Or Me.intID = Nothing Then Exit Sub

        ' se la categoria è già associata ad alcuni colori non permetto la cancellazione
        intConta = VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) AS CONTA FROM TabColori WHERE IDCategColore = '" & (Me.intID) _
                                        & "'", Nothing)

        ' Categories still referenced in TabColori cannot be removed. With 3 colours using the
        ' category, the message reports 3 elements and nothing is deleted.
        If intConta > 0 Then
            MessageBox.Show(String.Format("Non è possibile eliminare la categoria selezionate perchè è associata a {0} elementi.", intConta), _
                            "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Risp = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
        If Risp = vbYes Then

            numRiga = dgGrid.CurrentRow.Index
            ' Elimino l'elemento nella tabella TabCategoriaColori
            ' --------------------------------------------------------------------
            VariabiliGlobali.cl._sql_comando("DELETE FROM TabCategoriaColori WHERE ID ='" & (Me.intID) & _
                                             "'", "")

            ' The current cell is set on the old binding before the refresh, using column 1
            ' because column 0 is hidden.
            dgGrid.CurrentCell = dgGrid.Item(1, numRiga)
            Filtra_Categoria(Nothing, Nothing)

            ' Zeroing intID makes the guard at the top reject a repeated Delete until RowEnter
            ' sets it again.
            Me.intID = 0

        ElseIf Risp = vbNo Then
            Exit Sub
        End If

    End Sub

    ' ***************************************************************
    ' Procedura per la Cancellazione record nella tabella TabCategoriaColori
    ' ***************************************************************
    Sub TabCategoriaColori(ByVal intID As Integer)

        Dim StrSQL As String
        Dim conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim cmd As SqlClient.SqlCommand

        ' This routine opens its own connection and removes the row by a parameterised ID,
        ' independently of the grid state.
        Try
            Call conn.Open()

            StrSQL = "DELETE FROM TabCategoriaColori  WHERE ID = @ID"
            cmd = New SqlClient.SqlCommand(StrSQL, conn)
            cmd.Parameters.AddWithValue("@ID", intID)
            cmd.ExecuteNonQuery()
        Finally
            Call conn.Close()
        End Try

    End Sub

    Public Sub SpostaUltimoRecord()
        Dim i As Integer

        ' With 5 rows the index is 4, the last row. At least one row must exist for dgGrid.Item to
        ' find a cell.
        i = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid.Item(1, i)

    End Sub

    ' **************************************************
    ' EVENTO: visualizza l'elemento selezionato nella Text Box ******************
    Private Sub dgGrid_RowEnter(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles dgGrid.RowEnter

        ' inserito per evitare errori nel caricamento del form
        If Me.dgGrid.RowCount = 0 Then Exit Sub

        ' One grid value feeds three places: the shared intElementoSel for the caller, intID for
        ' delete and update, and the hidden txtID.
        intElementoSel = dgGrid.Item("col_ID", e.RowIndex).Value
        Me.intID = dgGrid.Item("col_ID", e.RowIndex).Value
        Me.txtID.Text = intElementoSel

        ' memorizzo il riferimento alla riga della tb (mi serve per le modifiche anche dopo 
        ' che l'autentificazione è scaduto)
        Me.numRiga = Nothing
        Me.numRiga = e.RowIndex
        Call PopolaTextBox()

        ' Entering any row switches the form to edit mode. Only btnNuovo asks for an insert after
        ' that.
        Me.btnSaveUpdate.Text = "Modifica"
        Registra = False

    End Sub

    Public Sub PopolaTextBox()

        ' For an Integer field, Nothing compares equal to 0, so this clears txtID exactly when no
        ' ID is held.
        If Me.intID = Nothing Then
            Me.txtID.Text = Nothing
        End If
    End Sub

    Private Sub PulisciCampi()
        txtID.Clear()
    End Sub

    Private Sub dgGrid_KeyDown(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles dgGrid.KeyDown

        ' CANCELLAZIONE RECORD CON TASTO DELETE
        If e.KeyCode = Keys.Delete Then
            ' The Delete key follows the same guarded path as btnDel, including the TabColori
            ' reference check and the confirmation prompt.
            EliminaRigaCorrente()
        End If

    End Sub

    Public Sub SelezionaVoce()

        If Me.dgGrid.RowCount = 0 Then
            Me.VoceSelezionata = False
            Exit Sub
        End If

        ' The selection is accepted only when the current cell is the visible description column.
        ' The ID is then read from column 0 of that row.
        If Me.dgGrid.CurrentCell.ColumnIndex = 1 Then
            Me.VoceSelezionata = True
            ' memorizzo il riferimento alla riga della tb (mi serve per le modifiche anche dopo 
            ' che l'autentificazione è scaduto)
            Me.numRiga = dgGrid.CurrentRow.Index
            intElementoSel = Me.dgGrid.Item(0, Me.numRiga).Value

            Close()
        End If

    End Sub

    Private Sub btnNuovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuovo.Click
        Call OpenDlgNew_Update(True)
    End Sub

    Private Sub btnSaveUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveUpdate.Click
        ' Editing needs a current row to read the ID and description from, so an empty grid does
        ' nothing.
        If dgGrid.RowCount <> 0 Then
            Call OpenDlgNew_Update(False)
        End If

    End Sub

    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Call EliminaRigaCorrente()
    End Sub

    Private Sub btnEsci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Public Sub OpenDlgNew_Update(ByVal bitRegistra As Boolean)
        Dim frmNew As New dlgNewCategColore
        ' The dialog is given this form as Owner and runs modally, so this method returns only
        ' after it closes.
        frmNew.Owner = Me
        frmNew.Registra = bitRegistra

        If bitRegistra = False Then
            ' In edit mode the dialog is prefilled with intID and the description at numRiga, both
            ' recorded by the latest RowEnter.
            frmNew.txtID.Text = intID
            frmNew.txtDescrizioneCateg.Text = dgGrid.Item("col_CategoriaColore", numRiga).Value
        Else
            frmNew.txtID.Text = Nothing
        End If

        ' richiama form in modalità modale
        frmNew.ShowDialog()

    End Sub

    Public Sub InserisciModificaRiga(ByVal txtDescrizione As String, ByVal Registra As Boolean)
        ' nuovo elemento nella tabella principale
        '-----------------------------------------------------
        Dim numRigaCorrente As Integer
        Dim msgRisp As String
        Dim UltimoID As Integer
        Dim myRig As Integer
        Dim myCol As Integer
        Dim rowM As DataGridViewRow ' Riga 

        ' se ci sono righe
        If dgGrid.RowCount <> 0 Then
            numRigaCorrente = dgGrid.CurrentRow.Index
        End If

        ' Registra chooses between the two paths: True inserts a new row, and False updates the
        ' row identified by intID after a confirmation.
        If Registra Then
            ' Registrazione del valore nella tabella TabCategoriaColori
            Call SQL_InserisciInTabCategoriaColori(txtDescrizione)

            ' riaggiorno il contenuto delle Tabelle
            Call Filtra_Categoria(Nothing, Nothing)
            txtID.Clear()
            ' resituisce l'ID dell'ultima categoria che ho creato appena ora
            UltimoID = SQL_UltimoIDCategoriaColore()
            myRig = 0
            dgGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' myRig counts in step with the For Each loop so the row can be addressed by index.
            ' The cell in the row whose col_ID equals UltimoID gets selected, and FullRowSelect
            ' widens that to the whole row.
            For Each rowM In dgGrid.Rows
                If dgGrid.Rows(myRig).Cells("col_ID").Value = UltimoID Then
                    dgGrid.CurrentCell = dgGrid(dgGrid.Columns("col_CategoriaColore").Index, myRig)
                End If
                myRig += 1
            Next

        Else
            ' *******************
            'modifica del record
            ' *******************
            msgRisp = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
            If msgRisp = vbYes Then

                Call SQL_ModificaInTabCategoriaColori(txtDescrizione)

            ElseIf msgRisp = vbNo Then
                Exit Sub

            End If
        End If

    End Sub

    ' **************************
    Public Sub SQL_InserisciInTabCategoriaColori(ByVal txtDescrizione As String)
        Dim StrSQL As String
        Dim NewDescrz As String

        Try
            ' Leading and trailing spaces are removed before the description is stored.
            NewDescrz = Trim(txtDescrizione)

            StrSQL = "INSERT INTO TabCategoriaColori ([CategoriaColore]) " &
                "VALUES (@CategoriaColore) "

            Using cn As New SqlConnection(DB_connessione.GetConnectionString)
                Dim cmd As SqlCommand = New SqlCommand(StrSQL, cn)
                cmd.Parameters.AddWithValue("@CategoriaColore", NewDescrz)
                ' Open and execute failures are caught here and shown as a message. The outer Try
                ' only sees errors from building the connection or command.
                Try
                    cn.Open()
                    Dim rowCount As Integer = cmd.ExecuteNonQuery() 'returns rows affected.
                    Console.WriteLine("RowsAffected: {0}", rowCount)
                    cn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ' *****************************************************
    ' Funzione di modifica dati nella tabella TabCategoriaColori
    '----------------------------------------------------------
    Public Sub SQL_ModificaInTabCategoriaColori(ByVal txtDescrizione As String)

        Dim StrSQL As String
        Dim NewDescriz As String
        Dim intNumPosix As Integer
        Dim Riga As Integer

        ' se non ci sono righa nella DataGrid
        If dgGrid.RowCount = 0 Then Exit Sub

        ' Without an entered row there is no ID to target, so the update is skipped.
        If Me.intID = 0 Or Me.intID = Nothing Then Exit Sub

        NewDescriz = Trim(txtDescrizione)
        ' The index is captured before the refresh so the position can be restored afterwards.
        ' Restoring is by index, not by ID: with sorting by CategoriaColore, a renamed row may
        ' land elsewhere while index 2 stays selected.
        Riga = dgGrid.CurrentRow.Index

        StrSQL = "UPDATE TabCategoriaColori SET [CategoriaColore] = @CategoriaColore  WHERE ID = @ID"
        Try

            Using cn As New SqlConnection(DB_connessione.GetConnectionString)
                Dim cmd As SqlCommand = New SqlCommand(StrSQL, cn)

                cmd.Parameters.AddWithValue("@CategoriaColore", NewDescriz)
                cmd.Parameters.AddWithValue("@ID", Me.intID)
                Try
                    cn.Open()
                    Dim rowCount As Integer = cmd.ExecuteNonQuery() 'returns rows affected.
                    Console.WriteLine("RowsAffected: {0}", rowCount)
                    cn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' aggiorna il contenuto del DataSet
        Call Filtra_Categoria(Nothing, Nothing)
        ' Posiziona la selezione nello stesso punto
        dgGrid.CurrentCell = dgGrid.Item(1, Riga)
        '
        txtID.Text = Me.intID

    End Sub


    '*****************************************************************
    ' Questa funzione mi restituisce l'ID dell'ultima categoria colore
    ' presente nella tabella TabCategoriaColori.
    '-----------------------------------------------------------------
    Public Function SQL_UltimoIDCategoriaColore() As Integer
        Dim StrSQLId As String
        Dim MyID As Integer
        StrSQLId = "SELECT MAX(ID) AS UltimoID FROM TabCategoriaColori "
        Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Try
                Dim cmd = New SqlClient.SqlCommand(StrSQLId, conn)
                conn.Open()
                ' A table with no rows makes MAX return DBNull, which is checked before any
                ' conversion. On an exception the message goes to the console and the function
                ' returns its default 0.
                If cmd.ExecuteScalar Is DBNull.Value Then
                    SQL_UltimoIDCategoriaColore = 0
                    Exit Function
                End If
                MyID = CInt(cmd.ExecuteScalar)
                SQL_UltimoIDCategoriaColore = MyID
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Handling DataError with an empty body stops the DataGridView from showing its default error
    ''' dialog for binding or formatting errors.
    ''' </summary>
    Private Sub dgGrid_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgGrid.DataError
    End Sub
End Class
