Imports System.Data.SqlClient
Public Class Form_TipoDestinazione
    ''' <summary>
    ''' ID of the row the grid cursor is on. RowEnter sets it, and Nuovo and a delete reset it to
    ''' zero; Modifica and EliminaRigaCorrente do nothing while it is zero.
    ''' </summary>
    Private intIDTipoDest As Integer
    ''' <summary>
    ''' Becomes True only in SelezionaVoce. Both closing paths check it to decide whether to zero
    ''' VariabiliGlobali.intElementoSel.
    ''' </summary>
    Private VoceSelezionata As Boolean
    ''' <summary>
    ''' True means Save inserts a new row; False means it updates the row identified by
    ''' intIDTipoDest. RowEnter sets it False, and Load and Nuovo set it True.
    ''' </summary>
    Private Registra As Boolean
    Private CampiOK As Boolean
    Private numRiga As Integer

    ''' <summary>
    ''' Runs on every way of closing, including the window's close box. RowEnter writes each entered
    ''' row's ID into intElementoSel, so without this reset the caller would receive the last
    ''' highlighted ID even when the user never chose one.
    ''' </summary>
    Private Sub Form_TipoDestinazione_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If VoceSelezionata = False Then
            VariabiliGlobali.intElementoSel = 0
        End If
        txtID.Text = Nothing
    End Sub

    Private Sub Form_TipoDestinazione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = VariabiliGlobali.IconaProgramma()
        dgGrid.RowTemplate.Height = 22
        ' Nuovo runs after binding so the form opens in insert mode, with the button label and the
        ' text box to match, whatever RowEnter did while the grid was filled.
        VisTutto()
        Nuovo()
    End Sub

    Public Sub VisTutto()
        Filtra(Nothing)
    End Sub
    ''' <summary>
    ''' Rebinding replaces the grid contents and moves the current row, which raises RowEnter again.
    ''' With AutoGenerateColumns off, only the two designer columns show, matched by
    ''' DataPropertyName to the DestinazioneTipo table of the returned DataSet.
    ''' </summary>
    Public Sub Filtra(ByVal strID As String)
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = MosSQL_tabelle.SQL_DSDestinazioneTipo(strID)
        dgGrid.DataMember = "DestinazioneTipo"
    End Sub

    ''' <summary>
    ''' Save dispatches on Registra. After an insert, SpostaUltimoRecord jumps to the new last row,
    ''' which raises RowEnter and flips to update mode. Nuovo then restores insert mode with empty
    ''' boxes, so the user can type the next entry straight away.
    ''' </summary>
    Public Sub InserisciModificaRiga()
        Dim num As Integer
        If dgGrid.RowCount Then num = dgGrid.CurrentRow.Index

        If Registra = True Then
            Inserisci()
            If CampiOK = False Then Exit Sub
            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()
            SpostaUltimoRecord()
            Nuovo()
            Exit Sub

        Else
            Dim strScelta As String
            strScelta = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
            Select Case strScelta
                Case vbYes
                    Modifica()
                    Nuovo()
                    Exit Sub

                Case vbNo
                    Exit Sub
            End Select
        End If
    End Sub
    ''' <summary>
    ''' The trimmed description is inserted. If opening or executing fails, the message is shown,
    ''' the grid is not reloaded and CampiOK stays False, so the caller keeps the typed text.
    ''' </summary>
    Public Sub Inserisci()
        CampiOK = False
        Try
            Dim strDescrizione As String = Trim(txtDescrizione.Text)
            Dim strSQL As String = "INSERT INTO DestinazioneTipo ([TipoDestinazione]) VALUES (@TipoDestinazione) "
            Using sqlConn As New SqlConnection(DB_connessione.GetConnectionString())
                Dim sqlCmd As New SqlCommand(strSQL, sqlConn)
                sqlCmd.Parameters.AddWithValue("@TipoDestinazione", strDescrizione)
                Try
                    sqlConn.Open() : Dim rowsAffected As Integer = sqlCmd.ExecuteNonQuery()
                    CampiOK = True
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    sqlConn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            End Using
            VisTutto()
            ' The new row is assumed to be last. With 5 rows after reload, num is 4 and cell (1,4)
            ' becomes current. Column 1 is used because hidden column 0 cannot be the current
            ' cell. On an empty grid num is -1, and the outer Catch shows the error.
            Dim num As Integer = dgGrid.Rows.Count - 1
            dgGrid.CurrentCell = dgGrid(1, num)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The update targets intIDTipoDest, not whichever row the grid shows. The row index is saved
    ''' before the reload so the cursor returns to the same position.
    ''' </summary>
    Public Sub Modifica()
        If dgGrid.RowCount = 0 Then Exit Sub
        If intIDTipoDest = Nothing Or intIDTipoDest = Nothing Then Exit Sub
        Try
            Dim strDescrizione As String = Trim(txtDescrizione.Text)
            Dim num As Integer = dgGrid.CurrentRow.Index
            Dim sqlSelect As String = "UPDATE DestinazioneTipo SET [TipoDestinazione] = @TipoDestinazione  WHERE IDTipoDestinazione = @IDTipoDestinazione"
            Using sqlConn As New SqlConnection(DB_connessione.GetConnectionString())
                Dim sqlCmd As New SqlCommand(sqlSelect, sqlConn)
                sqlCmd.Parameters.AddWithValue("@TipoDestinazione", strDescrizione)
                sqlCmd.Parameters.AddWithValue("@IDTipoDestinazione", intIDTipoDest)
                Try
                    sqlConn.Open() : Dim rowsAffected As Integer = sqlCmd.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    sqlConn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
            VisTutto()
            dgGrid.CurrentCell = dgGrid(1, num)
            txtID.Text = intIDTipoDest
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' After a confirmed delete, the grid is reloaded and the form returns to insert mode with no
    ''' current ID.
    ''' </summary>
    Public Sub EliminaRigaCorrente()
        If intIDTipoDest = Nothing Or intIDTipoDest = Nothing Then Exit Sub
        Dim strScelta As String
        strScelta = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)

        Select Case strScelta
            Case vbYes
                Dim num As Integer = dgGrid.CurrentRow.Index
                Elimina(intIDTipoDest)
                VisTutto()
                If num > dgGrid.RowCount - 1 Then num = dgGrid.RowCount - 1
                If num >= 0 Then dgGrid.CurrentCell = dgGrid(1, num)
                txtDescrizione.Clear()
                intIDTipoDest = Nothing
                Nuovo()

            Case vbNo
                Exit Sub
        End Select
    End Sub
    Public Sub Elimina(intID As Integer)
        Using mySqlConnection As New SqlConnection(DB_connessione.GetConnectionString())
            Try
                mySqlConnection.Open() : Dim StrSQL As String = "DELETE FROM DestinazioneTipo  WHERE IDTipoDestinazione = @IDTipoDestinazione"
                Dim cmdSQL As New SqlCommand(StrSQL, mySqlConnection) : cmdSQL.Parameters.AddWithValue("@IDTipoDestinazione", intID) : cmdSQL.ExecuteNonQuery() : mySqlConnection.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Needs at least one row; on an empty grid the index is -1.
    ''' </summary>
    Public Sub SpostaUltimoRecord()
        Dim num As Integer = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid(1, num)
    End Sub
    ''' <summary>
    ''' Fires on every row change, including those caused by reloads. It copies the hidden column-0
    ''' ID into the shared intElementoSel, intIDTipoDest and txtID. It then reloads the description
    ''' and relabels Save as "Modifica". Moving to a row cancels any earlier choice, so
    ''' VoceSelezionata is cleared.
    ''' </summary>
    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If dgGrid.RowCount = 0 Then Exit Sub
        VariabiliGlobali.intElementoSel = dgGrid.Rows(e.RowIndex).Cells(0).Value
        intIDTipoDest = dgGrid.Rows(e.RowIndex).Cells(0).Value
        txtID.Text = dgGrid.Rows(e.RowIndex).Cells(0).Value
        numRiga = Nothing
        numRiga = e.RowIndex
        PopolaTextBox()
        btnInsert.Text = "Modifica"
        VoceSelezionata = False
        Registra = False
    End Sub

    ''' <summary>
    ''' Reads the row again from the database by ID, and the loop leaves the boxes showing the last
    ''' row returned. If nothing comes back, the boxes keep their previous text unless the ID was
    ''' zero and they were cleared first.
    ''' </summary>
    Public Sub PopolaTextBox()
        If intIDTipoDest = Nothing Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If

        Dim dtsSQL As DataSet
        dtsSQL = MosSQL_tabelle.SQL_DSDestinazioneTipo(intIDTipoDest)
        For n As Integer = 0 To (dtsSQL.Tables.Item(0).Rows.Count - 1)
            txtID.Text = dtsSQL.Tables.Item(0).Rows(n).Item("IDTipoDestinazione")
            txtDescrizione.Text = dtsSQL.Tables.Item(0).Rows(n).Item("TipoDestinazione")
        Next
        dtsSQL = Nothing
    End Sub

    Public Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()
        intIDTipoDest = Nothing
        txtID.Clear()
        txtDescrizione.Text = Nothing
        txtDescrizione.Focus()
    End Sub
    Private Sub PulisciCampi()
        txtID.Clear()
        txtDescrizione.Text = Nothing
    End Sub
    ''' <summary>
    ''' The Delete key acts like the Elimina button.
    ''' </summary>
    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
        If e.KeyCode = Keys.Delete Then EliminaRigaCorrente()
    End Sub
    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub
    ''' <summary>
    ''' VoceSelezionata is set before Close, so FormClosed keeps the chosen ID in intElementoSel for
    ''' the caller.
    ''' </summary>
    Public Sub SelezionaVoce()
        If dgGrid.RowCount = 0 Then VoceSelezionata = False : Exit Sub
        VoceSelezionata = True
        numRiga = dgGrid.CurrentRow.Index
        VariabiliGlobali.intElementoSel = dgGrid.Item(0, numRiga).Value
        Close()
    End Sub
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SelezionaVoce()
    End Sub
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        ' A zero result from VerificaLunghezzaNulla.Len2 blocks the save and returns focus to the
        ' description.
        Dim num As Long = VerificaLunghezzaNulla.Len2(txtDescrizione.Text)
        If num = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If
        InserisciModificaRiga()
    End Sub
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        EliminaRigaCorrente()
    End Sub
    ''' <summary>
    ''' Returns DialogResult.OK even when nothing was chosen; the caller then finds 0 in
    ''' intElementoSel.
    ''' </summary>
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        txtID.Text = Nothing
        If VoceSelezionata = False Then
            VariabiliGlobali.intElementoSel = 0
        End If
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

End Class
