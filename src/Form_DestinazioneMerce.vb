''' <summary>
''' Keeps the goods delivery addresses of one customer and lets the user return one of them. A
''' caller passes the customer ID to VisualizzaDati, which reloads the type combo, resets the panel
''' and binds the grid. Entering a grid row loads that address into the panel and switches the
''' shared Registra flag from insert mode to edit mode. Salva validates with controllaDati, then
''' InserisciModificaNuovaRiga inserts or, after confirmation, updates the row. Every write or
''' delete ends by calling VisualizzaDati again to rebind. Town, state and type lookups, and the
''' final pick, pass their result through the global intElementoSel, which is reset before each
''' lookup and read afterwards.
''' </summary>
Public Class Form_DestinazioneMerce
    ''' <summary>
    ''' Form state shared by the handlers: intIDDestinazioneMerce is the IDDestinazione of the row
    ''' last entered in the grid (0 when none), Registra is True in insert mode and False in edit
    ''' mode, CampiOK holds the result of the last controllaDati or Inserisci, numRiga the last
    ''' grid row used, and intIDCliente the owner passed to VisualizzaDati.
    ''' </summary>
    Dim intIDDestinazioneMerce As Integer, Registra As Boolean, CampiOK As Boolean, numRiga As Integer, intIDCliente As Integer
   
    ''' <summary>
    ''' Runs on every load: when verificaEsistColonnaInDB returns 0 for CodNominativo, the column is
    ''' added as nvarchar(50) and every existing row gets an empty code, so the INSERT and UPDATE
    ''' below, which both name that column, can run against an older table.
    ''' </summary>
    Private Sub Form_DestinazioneMerce_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        If verificaEsistColonnaInDB("DestinazioneMerce", "CodNominativo") = 0 Then
            CreaColonnaInDB("DestinazioneMerce", "CodNominativo", "nvarchar (50)")
            cl._sql_comando("UPDATE DestinazioneMerce SET [CodNominativo] = ''", "")
        End If
    End Sub

    ''' <summary>
    ''' Entry point for the caller and the refresh step after every insert, update and delete. The
    ''' order matters: the combo is reloaded and Nuovo puts the form in insert mode before the grid
    ''' is bound, so a RowEnter raised by the binding can still switch it to edit mode; the owner's
    ''' name is written last only in insert mode, so an entered row keeps its own name.
    ''' </summary>
    Public Sub VisualizzaDati(ByVal intiDCl As Integer)
        intIDCliente = intiDCl
        lblIDCliente.Text = intIDCliente

        'popoliamo cmb
        PopolacmbTipoDestinazione()

        Registra = True
        Nuovo()
        'popoliamo la griglia
        Dim ds As DataSet = SQL_DSDestinazioneMerce("WHERE IDAnagrafica = '" & intIDCliente & "'", "Order by SocietàCL2")

        ' Columns come only from the designer, whose DataPropertyName values must match the
        ' columns returned by SQL_DSDestinazioneMerce; columns 0 and 1 (IDDestinazione,
        ' IDAnagrafica) are hidden, which is why the code reads the ID from column 0 and selects
        ' cells in column 2.
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = ds
        dgGrid.DataMember = "DestinazioneMerce"

        'popoliamo il nominativo in cima
        Dim strNome As String = SQL_RicavaNominativoXID(intIDCliente)
        If Registra Then txtDenominazione.Text = strNome

    End Sub


    ''' <summary>
    ''' Called by Salva after controllaDati has passed. Registra picks the path: insert mode saves a
    ''' new row, clears the panel, moves to the last grid row and returns to insert mode; edit mode
    ''' asks for confirmation before updating.
    ''' </summary>
    Public Sub InserisciModificaNuovaRiga()
       
        Dim risposta As String

        If Registra = True Then
            'NUOVO RECORD
            Inserisci()
            If CampiOK = False Then Exit Sub
            txtIndirizzo.Text = vbNullString
            txtCittà.Text = vbNullString
            txtProvincia.Text = vbNullString
            txtCap.Text = vbNullString
            txtNazione.Text = vbNullString
            cmbTipoDestinazione.Text = vbNullString
            txtTelefono1.Text = vbNullString
            txtTelefono2.Text = vbNullString
            txtFax.Text = vbNullString
            txtCodNominativo.Text = vbNullString

            ' SpostaUltimoRecord changes the current row, which raises RowEnter and switches to
            ' edit mode; the following Nuovo puts the form back into insert mode with an empty
            ' panel.
            SpostaUltimoRecord()
            Nuovo()
        Else
            'MODIFICA
            risposta = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
            ' MessageBox.Show returns a DialogResult; DialogResult.Yes and vbYes both have the
            ' value 6, which this comparison relies on. A No answer leaves everything unchanged.
            If risposta = vbYes Then
                Modifica()
            ElseIf risposta = vbNo Then

            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds a new address for intIDCliente from the panel fields, each trimmed and passed as a
    ''' parameter. TipoDestinazione stores the combo's visible text, not its IDTipoDestinazione
    ''' value. A database error is shown in a message box; the grid is then not refreshed and
    ''' CampiOK is False, so the caller keeps the typed fields.
    ''' </summary>
    Public Sub Inserisci()
        CampiOK = False
        Try
            Dim strSQL As String
            strSQL = "INSERT INTO DestinazioneMerce ([IDAnagrafica],[SocietàCL2],[Indirizzo2],[Città2],[Provincia2],[CAP2],[Nazione2],[TipoDestinazione],[Telefono],[Telefono2],[Fax], [CodNominativo]) VALUES (@IDAnagrafica,@SocietàCL2,@Indirizzo2,@Città2,@Provincia2,@CAP2,@Nazione2,@TipoDestinazione,@Telefono,@Telefono2,@Fax, @CodNominativo) "
            ' Using disposes the connection even when Open or the command throws.
            Using connection As New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
                Dim command As New SqlClient.SqlCommand(strSQL, connection)
                command.Parameters.AddWithValue("@IDAnagrafica", CInt(intIDCliente))
                command.Parameters.AddWithValue("@SocietàCL2", Trim(txtDenominazione.Text))
                command.Parameters.AddWithValue("@Indirizzo2", Trim(txtIndirizzo.Text))
                command.Parameters.AddWithValue("@Città2", Trim(txtCittà.Text))
                command.Parameters.AddWithValue("@Provincia2", Trim(txtProvincia.Text))
                command.Parameters.AddWithValue("@CAP2", Trim(txtCap.Text))
                command.Parameters.AddWithValue("@Nazione2", Trim(txtNazione.Text))
                command.Parameters.AddWithValue("@TipoDestinazione", Trim(cmbTipoDestinazione.Text))
                command.Parameters.AddWithValue("@Telefono", Trim(txtTelefono1.Text))
                command.Parameters.AddWithValue("@Telefono2", Trim(txtTelefono2.Text))
                command.Parameters.AddWithValue("@Fax", Trim(txtFax.Text))
                command.Parameters.AddWithValue("@CodNominativo", Trim(txtCodNominativo.Text))
                Try
                    connection.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    CampiOK = True
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    connection.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            End Using
            ' Rebinding reloads the grid so the new row appears; it also calls Nuovo, so the panel
            ' is already reset at this point.
            VisualizzaDati(intIDCliente)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Updates the row whose ID was taken from the grid in RowEnter. Nothing for an Integer is 0,
    ''' so the guard is a single test: with no row entered, the method does nothing.
    ''' </summary>
    Public Sub Modifica()
        Try

            If intIDDestinazioneMerce = 0 Or intIDDestinazioneMerce = Nothing Then
                Exit Sub
            End If

            ' The row index is saved before VisualizzaDati rebinds the grid, so the same position
            ' can be selected again afterwards.
            Dim intRiga As Integer = dgGrid.CurrentRow.Index
            Dim strSQL As String
            ' The owner ID comes from lblIDCliente, which PopolaTextBox fills from the selected
            ' row, not from intIDCliente; the row to change is chosen by the ID concatenated into
            ' the WHERE clause.
            strSQL = "UPDATE DestinazioneMerce SET [IDAnagrafica] = @IDAnagrafica ,[SocietàCL2] = @SocietàCL2 ,[Indirizzo2] = @Indirizzo2 ,[Città2] = @Città2 ,[Provincia2] = @Provincia2 ,[Nazione2] = @Nazione2 ,[CAP2] = @CAP2 ,[TipoDestinazione] = @TipoDestinazione ,[Telefono] = @Telefono ,[Telefono2] = @Telefono2 ,[Fax] = @Fax ,[CodNominativo] = @CodNominativo  WHERE IDDestinazione = '" & intIDDestinazioneMerce & "'"
            Using connection As New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
                Dim command As New SqlClient.SqlCommand(strSQL, connection)
                command.Parameters.AddWithValue("@IDAnagrafica", Trim(lblIDCliente.Text))
                command.Parameters.AddWithValue("@SocietàCL2", Trim(txtDenominazione.Text))
                command.Parameters.AddWithValue("@Indirizzo2", Trim(txtIndirizzo.Text))
                command.Parameters.AddWithValue("@Città2", Trim(txtCittà.Text))
                command.Parameters.AddWithValue("@Provincia2", Trim(txtProvincia.Text))
                command.Parameters.AddWithValue("@CAP2", Trim(txtCap.Text))
                command.Parameters.AddWithValue("@Nazione2", Trim(txtNazione.Text))
                command.Parameters.AddWithValue("@TipoDestinazione", Trim(cmbTipoDestinazione.Text))
                command.Parameters.AddWithValue("@Telefono", Trim(txtTelefono1.Text))
                command.Parameters.AddWithValue("@Telefono2", Trim(txtTelefono2.Text))
                command.Parameters.AddWithValue("@Fax", Trim(txtFax.Text))
                command.Parameters.AddWithValue("@CodNominativo", Trim(txtCodNominativo.Text))
                Try
                    connection.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    connection.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
            VisualizzaDati(intIDCliente)
            ' Selecting column 2, the first visible one, at the saved index raises RowEnter, which
            ' reloads the panel and keeps edit mode. The index is a position, not an ID, so after
            ' the re-sort by SocietàCL2 it selects whichever row now sits there.
            dgGrid.CurrentCell = dgGrid(2, intRiga)
            txtID.Text = intIDDestinazioneMerce
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
   
    ''' <summary>
    ''' Deletes the address entered in the grid after a Yes/No confirmation, then rebinds and leaves
    ''' the panel empty in insert mode. With no selected row (ID 0) it returns silently.
    ''' </summary>
    Public Sub EliminaRigaCorrente()

        Dim risposta As String

        If intIDDestinazioneMerce = 0 Or intIDDestinazioneMerce = Nothing Then
            Exit Sub
        End If

        risposta = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
        If risposta = vbYes Then
            Dim intRiga As Integer
            intRiga = dgGrid.CurrentRow.Index
            Elimina(intIDDestinazioneMerce)
            ' The current cell is set on the grid while it is still bound to the old data, before
            ' VisualizzaDati rebinds it.
            dgGrid.CurrentCell = dgGrid(2, intRiga)
            VisualizzaDati(intIDCliente)

            ' Clearing intIDDestinazioneMerce makes a following Delete or Modifica do nothing
            ' until another row is entered. lblIDCliente stays empty until RowEnter refills it,
            ' and Modifica reads the owner ID from it.
            lblIDCliente.Text = vbNullString
            intIDDestinazioneMerce = Nothing
            txtDenominazione.Clear()
            txtIndirizzo.Clear()
            txtCittà.Text = vbNullString
            txtProvincia.Clear()
            txtCap.Clear()
            txtNazione.Text = vbNullString
            cmbTipoDestinazione.Text = vbNullString
            txtTelefono1.Text = vbNullString
            txtTelefono2.Text = vbNullString
            txtFax.Text = vbNullString

            Nuovo()

        ElseIf risposta = vbNo Then

        End If

        
    End Sub
    ''' <summary>
    ''' Deletes one row by IDDestinazione on its own connection. A failure is shown in a message box,
    ''' and the connection is closed in every case.
    ''' </summary>
    Public Sub Elimina(ByVal intID As Integer)
        Dim conn As SqlClient.SqlConnection
        Dim comm As SqlClient.SqlCommand
        Dim strSQL As String

        conn = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        Try
            conn.Open()

            strSQL = "DELETE FROM DestinazioneMerce  WHERE IDDestinazione = '" & intID & "'"

            comm = New SqlClient.SqlCommand(strSQL, conn)
            comm.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Checks the three fields marked with * on the form, in order: Denominazione, Indirizzo, Tipo
    ''' Destinazione. It stops at the first empty one with a message and puts the focus there. The
    ''' outcome is reported only through CampiOK, which btnInsert_Click reads right after the call.
    ''' </summary>
    Public Sub controllaDati()
      
        If Len2(txtDenominazione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Campo obbligatorio.")
            txtDenominazione.Focus()
            CampiOK = False
            Exit Sub
        End If
        If Len2(txtIndirizzo.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Campo obbligatorio.")
            txtIndirizzo.Focus()
            CampiOK = False
            Exit Sub
        End If
        If Len2(cmbTipoDestinazione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Campo obbligatorio.")
            cmbTipoDestinazione.Focus()
            CampiOK = False
            Exit Sub
        End If
    
        CampiOK = True

    End Sub

    ''' <summary>
    ''' Column 2 is used because columns 0 and 1 are hidden, and a hidden cell cannot become the
    ''' current cell. With an empty grid the index is -1, the assignment throws and the exception is
    ''' ignored, leaving the selection as it was.
    ''' </summary>
    Public Sub SpostaUltimoRecord()
        Try
            Dim intNumRiga As Integer
            intNumRiga = dgGrid.RowCount - 1
            dgGrid.CurrentCell = dgGrid(2, intNumRiga)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills the panel from the database rather than from the grid cells, so fields the grid does
    ''' not show (phones, fax) are loaded too. With ID 0 it clears the panel instead.
    ''' </summary>
    Public Sub PopolaTextBox()

        If intIDDestinazioneMerce = 0 Or intIDDestinazioneMerce = Nothing Then
            lblIDCliente.Text = vbNullString
            intIDDestinazioneMerce = Nothing
            txtDenominazione.Clear()
            txtIndirizzo.Clear()
            txtCittà.Text = vbNullString
            txtProvincia.Clear()
            txtCap.Clear()
            txtNazione.Text = vbNullString
            cmbTipoDestinazione.Text = vbNullString
            txtTelefono1.Text = vbNullString
            txtTelefono2.Text = vbNullString
            txtFax.Text = vbNullString

            Exit Sub
        End If

        ' Queries by the single ID; if several rows came back, the loop would leave the values of
        ' the last one.
        Dim ds As DataSet = SQL_DSDestinazioneMerce("WHERE IDDestinazione = '" & intIDDestinazioneMerce & "'", "Order by SocietàCL2")
        Dim a As Integer

        For a = 0 To ds.Tables(0).Rows.Count - 1
            txtID.Text = ds.Tables(0).Rows(a).Item("IDDestinazione")
            lblIDCliente.Text = ds.Tables(0).Rows(a).Item("IDAnagrafica")
            txtDenominazione.Text = ds.Tables(0).Rows(a).Item("SocietàCL2").ToString()
            txtIndirizzo.Text = ds.Tables(0).Rows(a).Item("Indirizzo2").ToString()
            txtCittà.Text = ds.Tables(0).Rows(a).Item("Città2").ToString()
            txtProvincia.Text = ds.Tables(0).Rows(a).Item("Provincia2").ToString()
            txtCap.Text = ds.Tables(0).Rows(a).Item("CAP2").ToString()
            txtNazione.Text = ds.Tables(0).Rows(a).Item("Nazione2").ToString()
            ' The type is restored by its text, matching how Inserisci and Modifica store it.
            cmbTipoDestinazione.Text = ds.Tables(0).Rows(a).Item("TipoDestinazione").ToString()
            txtTelefono1.Text = ds.Tables(0).Rows(a).Item("Telefono").ToString()
            txtTelefono2.Text = ds.Tables(0).Rows(a).Item("Telefono2").ToString()
            txtFax.Text = ds.Tables(0).Rows(a).Item("Fax").ToString()
            txtCodNominativo.Text = ds.Tables(0).Rows(a).Item("CodNominativo").ToString()
        Next

    End Sub

    ''' <summary>
    ''' Insert mode: Registra True, button caption Salva, empty fields with the owner's name
    ''' prefilled from the database, focus on the address. RowEnter is what leaves this mode.
    ''' </summary>
    Public Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()

        'popoliamo il nominativo in cima
        Dim strNome As String = SQL_RicavaNominativoXID(intIDCliente)
        txtDenominazione.Text = strNome

        txtIndirizzo.Focus()
    End Sub

    ''' <summary>
    ''' txtDenominazione is not touched because Nuovo refills it with the owner's name; the nation
    ''' defaults to ITALIA for a new address.
    ''' </summary>
    Private Sub PulisciCampi()
        txtID.Text = vbNullString
        txtIndirizzo.Text = vbNullString
        txtCittà.Text = vbNullString
        txtProvincia.Text = vbNullString
        txtCap.Text = vbNullString
        txtNazione.Text = "ITALIA"
        cmbTipoDestinazione.Text = vbNullString
        txtTelefono1.Text = vbNullString
        txtTelefono2.Text = vbNullString
        txtFax.Text = vbNullString
        txtCodNominativo.Text = vbNullString
    End Sub

    ''' <summary>
    ''' Picks the clicked address: its IDDestinazione from hidden column 0 goes into the global
    ''' intElementoSel, where the calling screen can read it after the form closes. No DialogResult
    ''' is set here, and Esci returns OK with 0, so the ID value is the only sign of a pick.
    ''' </summary>
    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        If dgGrid.RowCount = 0 Then Exit Sub
        Dim cell As DataGridViewCell = dgGrid.CurrentCell
        numRiga = cell.RowIndex

        intElementoSel = dgGrid.Item(0, numRiga).Value
        Me.Close()
    End Sub

    ''' <summary>
    ''' Delete on the grid runs the same confirmed deletion as the Elimina button.
    ''' </summary>
    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()
        End If
    End Sub

    ''' <summary>
    ''' Every input gets the same pair of handlers, YellowColor on focus and WhiteColor on leave, so
    ''' the active field is highlighted.
    ''' </summary>
    Private Sub txtDenominazione_GotFocus(sender As Object, e As EventArgs) Handles txtDenominazione.GotFocus
        YellowColor(txtDenominazione)
    End Sub

    Private Sub txtDenominazione_LostFocus(sender As Object, e As EventArgs) Handles txtDenominazione.LostFocus
        WhiteColor(txtDenominazione)
    End Sub

    Private Sub cmbTipoDestinazione_GotFocus(sender As Object, e As EventArgs) Handles cmbTipoDestinazione.GotFocus
        YellowColor(cmbTipoDestinazione)
    End Sub

    Private Sub cmbTipoDestinazione_LostFocus(sender As Object, e As EventArgs) Handles cmbTipoDestinazione.LostFocus
        WhiteColor(cmbTipoDestinazione)
    End Sub

    Private Sub txtIndirizzo_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzo.GotFocus
        YellowColor(txtIndirizzo)
    End Sub

    Private Sub txtIndirizzo_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzo.LostFocus
        WhiteColor(txtIndirizzo)
    End Sub

    Private Sub cmbCitta_GotFocus(sender As Object, e As EventArgs)
        YellowColor(txtCittà)
    End Sub

    Private Sub cmbCitta_LostFocus(sender As Object, e As EventArgs)
        WhiteColor(txtCittà)
    End Sub

    Private Sub txtProvincia_GotFocus(sender As Object, e As EventArgs) Handles txtProvincia.GotFocus
        YellowColor(txtProvincia)
    End Sub

    Private Sub txtProvincia_LostFocus(sender As Object, e As EventArgs) Handles txtProvincia.LostFocus
        WhiteColor(txtProvincia)
    End Sub

    Private Sub txtCap_GotFocus(sender As Object, e As EventArgs) Handles txtCap.GotFocus
        YellowColor(txtCap)
    End Sub

    Private Sub txtCap_LostFocus(sender As Object, e As EventArgs) Handles txtCap.LostFocus
        WhiteColor(txtCap)
    End Sub

    Private Sub txtTelefono1_GotFocus(sender As Object, e As EventArgs) Handles txtTelefono1.GotFocus
        YellowColor(txtTelefono1)
    End Sub

    Private Sub txtTelefono1_LostFocus(sender As Object, e As EventArgs) Handles txtTelefono1.LostFocus
        WhiteColor(txtTelefono1)
    End Sub

    Private Sub txtTelefono2_GotFocus(sender As Object, e As EventArgs) Handles txtTelefono2.GotFocus
        YellowColor(txtTelefono2)
    End Sub

    Private Sub txtTelefono2_LostFocus(sender As Object, e As EventArgs) Handles txtTelefono2.LostFocus
        WhiteColor(txtTelefono2)
    End Sub

    Private Sub txtFax_GotFocus(sender As Object, e As EventArgs) Handles txtFax.GotFocus
        YellowColor(txtFax)
    End Sub

    Private Sub txtFax_LostFocus(sender As Object, e As EventArgs) Handles txtFax.LostFocus
        WhiteColor(txtFax)
    End Sub

    ''' <summary>
    ''' Rebinds the type combo to every row of DestinazioneTipo, showing TipoDestinazione and
    ''' keeping IDTipoDestinazione as the value; the adapter opens and closes the connection itself.
    ''' Rebinding changes the combo's selection and text, so callers that must keep the current text
    ''' save it first, as btnTipoDest_Click does.
    ''' </summary>
    Public Sub PopolacmbTipoDestinazione()
        Dim connString As String
        Dim selectQuery As String
        Dim conn As SqlClient.SqlConnection
        Dim sqlDA As SqlClient.SqlDataAdapter
        Dim sqlCmd As SqlClient.SqlCommand
        Dim dsTuttiTipiDestinazione As DataSet

        connString = DB_connessione.GetConnectionString()
        selectQuery = "SELECT * FROM DestinazioneTipo"

        conn = New SqlClient.SqlConnection(connString)
        sqlCmd = New SqlClient.SqlCommand(selectQuery, conn)
        sqlDA = New SqlClient.SqlDataAdapter(sqlCmd)
        dsTuttiTipiDestinazione = New DataSet()
        sqlDA.Fill(dsTuttiTipiDestinazione, "DestinazioneTipo")

        cmbTipoDestinazione.DataSource = dsTuttiTipiDestinazione.Tables("DestinazioneTipo")
        cmbTipoDestinazione.DisplayMember = "TipoDestinazione"
        cmbTipoDestinazione.ValueMember = "IDTipoDestinazione"

    End Sub

    ''' <summary>
    ''' Fires whenever the current row changes, including changes made by code (SpostaUltimoRecord,
    ''' Modifica, EliminaRigaCorrente), and is the only place that switches to edit mode. The ID is
    ''' read from hidden column 0 before the RowCount check, then PopolaTextBox loads the full
    ''' record.
    ''' </summary>
    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        'carichiamo la variabile
        intIDDestinazioneMerce = dgGrid(0, e.RowIndex).Value
        txtID.Text = dgGrid(0, e.RowIndex).Value

        'popoliamo il numero riga, che servira' in caso di modifica della riga
        numRiga = Nothing
        numRiga = e.RowIndex

        If dgGrid.RowCount = 0 Then Exit Sub

        Registra = False
        btnInsert.Text = "Modifica"
        PopolaTextBox()
    End Sub

    ''' <summary>
    ''' Replaces each typed character with code 0, so typing does not edit the box; the type is
    ''' chosen from the drop-down list or through the lookup button.
    ''' </summary>
    Private Sub cmbTipoDestinazione_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbTipoDestinazione.KeyPress
        Dim ret As Short = Asc(e.KeyChar)

        ret = 0

        e.KeyChar = Chr(ret)
    End Sub

    Private Sub txtCittà_GotFocus(sender As Object, e As EventArgs) Handles txtCittà.GotFocus
        YellowColor(txtCittà)
    End Sub

    Private Sub txtCittà_LostFocus(sender As Object, e As EventArgs) Handles txtCittà.LostFocus
        WhiteColor(txtCittà)
    End Sub

    ''' <summary>
    ''' Town lookup on Enter; other keys, and any key on an empty box, do nothing. Any error in the
    ''' lookup is ignored.
    ''' </summary>
    Private Sub txtCittà_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCittà.KeyDown
        If Len2(txtCittà.Text) = 0 Then Exit Sub
        Dim cittaN As String
        cittaN = Trim(txtCittà.Text)

        Try
            If e.KeyCode = Keys.Enter Then
                'dobbiamo contare se il comune digitato è presente 1 sola volta nella tabella Comuni3
                Dim intNumComuni As Integer = ContaNumRecord_Comuni(cittaN)
                If intNumComuni = 1 Then
                    'vol dire che ce n'è solo uno e si fa in automatico
                    'dobbiamo filtrare
                    Dim ds As DataSet = DSFiltraDatiComune(cittaN, 0)
                    For a = 0 To ds.Tables(0).Rows.Count - 1
                        txtProvincia.Text = ds.Tables(0).Rows(a).Item("Sigla")
                        txtCittà.Text = ds.Tables(0).Rows(a).Item("Comune")
                        txtCap.Text = ds.Tables(0).Rows(a).Item("CAP")
                    Next
                Else
                    'lanciamo la form con la lista dei comuni che soddisfano la chiave di ricerca
                    intElementoSel = Nothing 'variabile globale

                    ' With no match or several matches, the town list opens filtered by the typed
                    ' text. The chosen town's ID is then read from intElementoSel, which was reset
                    ' above, so picking nothing reads as 0.
                    FiltraElencoComuni(Me, cittaN)

                    If intElementoSel = 0 Or intElementoSel = Nothing Then Exit Sub

                    'dobbiamo filtrare
                    Dim ds As DataSet = DSFiltraDatiComune("", intElementoSel)
                    For a = 0 To ds.Tables(0).Rows.Count - 1
                        txtCittà.Text = ds.Tables(0).Rows(a).Item("Comune")
                        txtCap.Text = ds.Tables(0).Rows(a).Item("CAP")
                        txtProvincia.Text = ds.Tables(0).Rows(a).Item("Sigla")
                    Next

                    'popoliamo la nazione
                    Dim strNazione As String = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE CodISO = 'IT'"))
                    txtNazione.Text = strNazione
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtNazione_GotFocus(sender As Object, e As EventArgs) Handles txtNazione.GotFocus
        YellowColor(txtNazione)
    End Sub


    Private Sub txtNazione_LostFocus(sender As Object, e As EventArgs) Handles txtNazione.LostFocus
        WhiteColor(txtNazione)
    End Sub

    ''' <summary>
    ''' Same pick as a double-click on the grid.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If dgGrid.RowCount = 0 Then Exit Sub
        Dim cell As DataGridViewCell = dgGrid.CurrentCell
        numRiga = cell.RowIndex

        intElementoSel = dgGrid.Item(0, numRiga).Value
        Me.Close()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    ''' <summary>
    ''' controllaDati must run first, because it reports only through CampiOK.
    ''' </summary>
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        controllaDati()
        If CampiOK = True Then
            CampiOK = True
            InserisciModificaNuovaRiga()
        End If
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        EliminaRigaCorrente()
    End Sub

    ''' <summary>
    ''' Leaves without a choice: 0 is the same no-pick value the lookups here use, and setting
    ''' DialogResult OK closes a modal form.
    ''' </summary>
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        intElementoSel = 0
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the town list with the current text as the search key. When nothing is picked, the
    ''' text typed before opening is put back. Otherwise town, CAP and province come from the chosen
    ''' ID, and the nation is set to the IT description, as in the Enter path of txtCittà_KeyDown.
    ''' </summary>
    Private Sub btnElencoComuni_Click(sender As Object, e As EventArgs) Handles btnElencoComuni.Click
        Try
            'se apro questo elenco, vuol dire che sto cercando un comune non conosciuto a memoria
            intElementoSel = Nothing 'variabile globale

            Dim strCercaComune As String
            strCercaComune = Trim(txtCittà.Text)
            FiltraElencoComuni(Me, strCercaComune)

            If intElementoSel = Nothing Or intElementoSel = 0 Then
                txtCittà.Text = strCercaComune
                Exit Sub
            End If

            'dobbiamo filtrare
            Dim ds As DataSet = DSFiltraDatiComune("", intElementoSel)
            For a = 0 To ds.Tables(0).Rows.Count - 1
                txtCittà.Text = ds.Tables(0).Rows(a).Item("Comune")
                txtCap.Text = ds.Tables(0).Rows(a).Item("CAP")
                txtProvincia.Text = ds.Tables(0).Rows(a).Item("Sigla")
            Next

            'popoliamo la nazione
            Dim strNazione As String = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE CodISO = 'IT'"))
            txtNazione.Text = strNazione
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the type dialog modally, then reloads the combo so its list matches DestinazioneTipo
    ''' as it is after the dialog closes. The current text is saved before the reload and restored
    ''' when nothing was picked; a picked ID is selected through the combo's IDTipoDestinazione
    ''' value.
    ''' </summary>
    Private Sub btnTipoDest_Click(sender As Object, e As EventArgs) Handles btnTipoDest.Click
        Try
            'visualizzo popup con lista e indice
            intElementoSel = Nothing 'variabile globale
            Form_TipoDestinazione.ShowDialog()
            'popolo il campo con l'indice e il testo visibile
            Dim strAppoggio As String = cmbTipoDestinazione.Text
            PopolacmbTipoDestinazione()
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                If Len2(strAppoggio) = 0 Then
                    cmbTipoDestinazione.Text = vbNullString
                Else
                    cmbTipoDestinazione.Text = strAppoggio
                End If
            Else
                cmbTipoDestinazione.SelectedValue = intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the state list. With no pick the typed nation text is restored; otherwise it is
    ''' replaced by the description stored for the chosen IDStato. Errors are ignored.
    ''' </summary>
    Private Sub btnStato_Click(sender As Object, e As EventArgs) Handles btnStato.Click
        Try
            'visualizzo popup con lista e indice
            intElementoSel = Nothing 'variabile globale

            Dim strCercaStato As String
            Dim strdescrStato As String

            strCercaStato = Trim(txtNazione.Text)
            visStati() 'mostra la form codicisostati2.vb
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                txtNazione.Text = strCercaStato
                Exit Sub
            End If
            strdescrStato = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE IDStato = '" & intElementoSel & "'"))
            txtNazione.Text = strdescrStato
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodNominativo_GotFocus(sender As Object, e As EventArgs) Handles txtCodNominativo.GotFocus
        YellowColor(txtCodNominativo)
    End Sub

    Private Sub txtCodNominativo_LostFocus(sender As Object, e As EventArgs) Handles txtCodNominativo.LostFocus
        WhiteColor(txtCodNominativo)
    End Sub
End Class
