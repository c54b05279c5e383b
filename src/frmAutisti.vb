Imports System.Text

Public Class frmAutisti
    ''' <summary>
    ''' Holds the ID of the record currently shown in the fields. It is set on every RowEnter and
    ''' reset to 0 by Nuovo and after a delete, and Modifica and EliminaRigaCorrente test it for 0
    ''' to mean "no record". In VB, assigning Nothing to an Integer stores 0.
    ''' </summary>
    Dim intIDAutista As Integer '*** variabile che registra l'ID del record corrente
    ''' <summary>
    ''' Set to True only by SelezionaVoce when the form was not opened from frmNuovaSpedizione.
    ''' FormClosing reads it to decide whether intElementoSel keeps the chosen ID or drops back to
    ''' 0.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    ''' <summary>
    ''' Decides what the Salva button does: True means InserisciModificaRiga inserts a new driver,
    ''' False means it updates the current one. Nuovo and Load set it to True, and FiltraRecord
    ''' does so when the grid has no current row; RowEnter sets it to False.
    ''' </summary>
    Dim Registra As Boolean
    Dim CampiOK As Boolean
    ''' <summary>
    ''' Set by RowEnter to the index of the last row entered. SelezionaVoce uses it to pick the ID
    ''' it hands to frmNuovaSpedizione.
    ''' </summary>
    Dim numRiga As Integer '*** numero di riga del motorista nella griglia

    Private Sub frmAutisti_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Unless a driver was explicitly chosen, the shared selection is cleared, so closing with
        ' Esci or the window box yields 0 rather than whatever row was last entered.
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        '***annullo l'ID solo allo scopo di informare
        '***il pannello principale su quale scheda spedizione rendere attiva la form
        txtID.Text = Nothing
    End Sub

    Private Sub frmAutisti_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Load already calls Nuovo, but the call there runs before the form is visible, so the
        ' txtCognome.Focus inside it has no effect. This second call also clears any row data the
        ' grid put into the fields while binding.
        Nuovo()
    End Sub

    Private Sub frmAutisti_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '*** Imposta l'icona per la finestra
        Me.Icon = IconaProgramma()
        ' Overrides the 18 pixel row height set in the designer. It must run before FiltraRecord
        ' binds the data so the new rows use it.
        dgGrid.RowTemplate.Height = 22

        '*** Esegui la prima query che popola il DataGrid
        FiltraRecord()
        ' Starts in insert mode, so the first Salva adds a record instead of updating the first
        ' grid row.
        Registra = True

        '*** Prepara la form per l'inserimento di una nuova riga, svuotando
        '*** i campi
        Nuovo()

    End Sub

    Private Sub txtFIltraCognome_TextChanged(sender As Object, e As EventArgs) Handles txtFIltraCognome.TextChanged
        ' The filter is re-run on every keystroke, so the grid narrows as the user types.
        FiltraRecord()
    End Sub

    Private Sub txtFIltraNome_TextChanged(sender As Object, e As EventArgs) Handles txtFIltraNome.TextChanged
        FiltraRecord()
    End Sub

    Public Sub FiltraRecord()

        '*** Funzione che popola la griglia dgGrid in base ai filtri impostati
        Dim sqlQuery As String  '*** stringa della query
        ' Each active filter adds a clause beginning with AND. This works because the base WHERE
        ' clause always has a first condition to attach to.
        Dim strFiltro As StringBuilder = New StringBuilder() '*** stringa del filtro della query
        Dim dt As DataTable '*** reupero il datatable con i dati
        Dim strCognome As String '*** valore filtro cognome
        Dim strNome As String '*** valore filtro nome

        '--- IMPOSTAZIONE DEI FILTRI ---
        strCognome = Trim(txtFIltraCognome.Text)
        ' Trimming means a filter made only of spaces counts as empty and adds no clause.
        strNome = Trim(txtFIltraNome.Text)

        If Len2(strCognome) Then
            '*** Filtro per cognome
            strFiltro.Append(" AND Cognome " & "LIKE @Cognome")
        End If

        ' Both filters are combined with AND. For example, surname "Ros" and name "Ma" keep only
        ' drivers whose surname starts with Ros and whose name starts with Ma.
        If Len2(strNome) Then
            '*** Filtro per nome
            strFiltro.Append(" AND NOme " & "LIKE @Nome")
        End If
        '--- FINE IMPOSTAZIONE FILTRI ---

        '*** Crea la stringa della query con i filtri impostati dall'utente
        sqlQuery = "SELECT * FROM TabAutisti WHERE IDAutista > 0 " & strFiltro.ToString().Substring(0)

        '*** Crea un nuovo database temporaneo in memoria
        dt = New DataTable()

        '*** Esegue la query e popola dgGrid
        Using conn As New SqlClient.SqlConnection(GetConnectionString)
            Dim comm As New SqlClient.SqlCommand(sqlQuery, conn)
            comm.Parameters.AddWithValue("@Cognome", strCognome & "%")
            ' Both parameters are added every time, whether or not their clause was appended. The
            ' trailing % makes each one a prefix match: typing "Bia" becomes LIKE 'Bia%', which
            ' matches Bianchi but not Albiani.
            comm.Parameters.AddWithValue("@Nome", strNome & "%")
            Dim da As New SqlClient.SqlDataAdapter(comm)
            ' Fill opens and closes the connection itself, so no explicit Open is needed here.
            da.Fill(dt)
        End Using
        ' Turned off so the grid shows only the six designer columns. Each one is matched to a
        ' result column through its DataPropertyName.
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = dt

        ' After rebinding, the form goes back to insert mode only when no row is current.
        If dgGrid.CurrentRow Is Nothing Then Registra = True

    End Sub

    Public Sub InserisciModificaRiga()

        ' True means the fields hold a new record, so it is inserted. False means a grid row was
        ' entered, so the user is asked to confirm before updating it.
        If Registra = True Then
            '*** Apre la maschera per l'inserimento
            '*** e cambia il colore della barra del titolo

            Inserisci()
            If CampiOK = False Then Exit Sub
            txtCognome.Clear()
            txtID.Clear()
            txtCognome.Focus()
            ' Moving to the last row fires RowEnter, which refills the fields from that row. Nuovo
            ' then clears them again, so the form ends ready for the next new driver.
            SpostaUltimoRecord()

            '*** Imposta le condizioni in canNuovo
            Nuovo()

        Else
            '*** Modifica record

            Dim rs As String
            ' Choosing No leaves both the database and the fields unchanged.
            rs = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)

            Select Case rs

                Case vbYes
                    Modifica()

                Case vbNo

            End Select

        End If

    End Sub

    Public Sub Inserisci()

        '*** Dichiara e alloca le variabili
        Dim UltimoID As Int32 = 0
        Dim cnt As Integer
        Dim strCognome As String
        Dim strNome As String
        Dim strTelefono As String
        Dim strNote As String
        Dim strNPatente As String

        CampiOK = False
        strCognome = Trim(txtCognome.Text)
        strNome = Trim(txtNome.Text)
        strTelefono = Trim(txtTelefono.Text)
        strNote = Trim(txtNote.Text)
        strNPatente = Trim(txtNPatente.Text)

        ' Surname is the only required field. Name, licence, phone and notes may be saved as empty
        ' strings.
        If Len2(strCognome) = 0 Then
            MessageBox.Show("Campo cognome obbligatorio!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtCognome.Focus()
            Exit Sub
        End If

        Dim query As String

        ' IDAutista is not in the column list, so the database supplies it. It is read back
        ' afterwards with MAX.
        query = "INSERT INTO TabAutisti (Cognome, Nome, NPatente, Telefono, Note)  VALUES (@Cognome, @Nome, @NPatente, @Telefono, @Note) "

        '*** Crea una connessione SQL
        Using conn As New SqlClient.SqlConnection(GetConnectionString)

            '*** Crea un comando SQL in cui inserisce tutti gli elementi
            Dim comm As New SqlClient.SqlCommand(query, conn)

            '*** Aggiunge i valori dei campi al comando
            comm.Parameters.AddWithValue("@Cognome", strCognome)
            comm.Parameters.AddWithValue("@Nome", strNome)
            comm.Parameters.AddWithValue("@NPatente", strNPatente)
            comm.Parameters.AddWithValue("@Telefono", strTelefono)
            comm.Parameters.AddWithValue("@Note", strNote)

            '*** Apre la connessione SQL ed esegue il comando
            conn.Open()
            Dim rowsAffected = comm.ExecuteNonQuery()
            CampiOK = True
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            conn.Close()

        End Using


        '*** Recupera l'ultimo ID che è stato 
        '*** inserito nella tabella
        UltimoID = cl._sqlScalar_int("SELECT MAX(IDAutista) AS UltimoID FROM TabAutisti", Nothing)

        '*** Mostra l'ID appena inserito
        txtID.Text = Convert.ToString(UltimoID)

        ' The grid is re-queried so the new row appears, using the filters currently typed.
        FiltraRecord()

        '*** Dà il focus all'ultima riga inserita
        cnt = dgGrid.Rows.Count
        ' Column 1 is used instead of column 0 because colIDAutista is hidden, and a hidden cell
        ' cannot become the current cell.
        For i As Integer = 0 To cnt - 1
            If Convert.ToString(dgGrid.Item("colIDAutista", i).Value) = Convert.ToString(UltimoID) Then
                dgGrid.CurrentCell = dgGrid.Item(1, i)
                Exit For
            End If
        Next

    End Sub

    Public Sub Modifica()
        Dim dg As Integer
        Dim strCognome As String
        Dim strNome As String
        Dim strTelefono As String
        Dim strNote As String
        Dim strNPatente As String

        '*** Prende l'ID del record corrente
        dg = dgGrid.CurrentRow.Index
        ' The ID is read again from the hidden column of the current row rather than trusting
        ' intIDAutista, so the update targets the row the grid is on.
        intIDAutista = dgGrid.Item("colIDAutista", dg).Value

        ' An ID of 0 means no saved record is selected, so nothing is updated and no message is
        ' shown.
        If intIDAutista = 0 Or intIDAutista = Nothing Then
            Exit Sub
        End If

        strCognome = Trim(txtCognome.Text)
        strNome = Trim(txtNome.Text)
        strTelefono = Trim(txtTelefono.Text)
        strNote = Trim(txtNote.Text)
        strNPatente = Trim(txtNPatente.Text)

        If Len2(strCognome) = 0 Then
            MessageBox.Show("Campo cognome obbligatorio!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtCognome.Focus()
            Exit Sub
        End If

        Dim query As String
        ' Column order in the SET list does not need to match the order the parameters are added
        ' below, because SqlClient binds them by name.
        query = "UPDATE TabAutisti SET " &
                "[Cognome] = @Cognome " &
                ",[Nome] = @Nome " &
                ",[Telefono] = @Telefono " &
                ",[NPatente] = @NPatente " &
                ",[Note] = @Note " &
                "WHERE IDAutista = '" & intIDAutista & "'"

        '*** Crea una connessione SQL
        Using conn As New SqlClient.SqlConnection(GetConnectionString)

            Dim comm As New SqlClient.SqlCommand(query, conn)

            comm.Parameters.AddWithValue("@Cognome", strCognome)
            comm.Parameters.AddWithValue("@Nome", strNome)
            comm.Parameters.AddWithValue("@Telefono", strTelefono)
            comm.Parameters.AddWithValue("@Note", strNote)
            comm.Parameters.AddWithValue("@NPatente", strNPatente)
            conn.Open()
            Dim rowsAffected = comm.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            conn.Close()

            ' On success the saved values are written straight into the bound row. The grid then
            ' shows them without a new query, and the current row and the filters stay as they
            ' were.
            If rowsAffected > 0 Then

                txtID.Text = intIDAutista
                dgGrid.Item("colCognome", dg).Value = strCognome
                dgGrid.Item("colNome", dg).Value = strNome
                dgGrid.Item("colPatente", dg).Value = strNPatente
                dgGrid.Item("colTelefono", dg).Value = strTelefono
                dgGrid.Item("colNote", dg).Value = strNote

            End If
        End Using
    End Sub

    Public Sub EliminaRigaCorrente()

        '*** Funzione di eliminazione del record corrente

        If intIDAutista = 0 Or intIDAutista = Nothing Then
            Exit Sub
        End If

        Dim rs As String
        Dim currentrw As Integer '*** variabile per salvare che riga cancellare
        rs = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)

        Select Case rs

            Case vbYes
                '*** Salva la riga attuale in una variabile, così quando cancelliamo il record
                '*** possiamo rimetterci lo stesso numero
                currentrw = dgGrid.CurrentRow.Index

                '*** Cancella il record con l'ID corrente
                cl._sql_comando("DELETE FROM TabAutisti WHERE IDAutista = '" & intIDAutista & "'", "")

                ' The grid still holds the deleted row at this point. Re-selecting the same index
                ' fires RowEnter again, and the lines below then clear the ID and the fields.
                ' btnDel_Click re-queries the grid afterwards.
                dgGrid.CurrentCell = dgGrid.Item(1, currentrw)

                '*** Cancella anche la variabile
                intIDAutista = Nothing

                '*** Imposta le condizioni
                Nuovo()

            Case vbNo

        End Select


    End Sub

    Public Sub SpostaUltimoRecord()

        '*** Sposta il focus all'ultima riga nel database
        Dim ultimo As Integer

        ' Without this guard, an empty grid would give index -1 and the cell lookup would fail.
        If dgGrid.RowCount = 0 Then Exit Sub

        ultimo = dgGrid.RowCount - 1
        ' Setting CurrentCell fires RowEnter, which loads that row into the fields.
        dgGrid.CurrentCell = dgGrid.Item(1, ultimo)

    End Sub

    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter

        '*** Quando l'utente clicca su una riga della griglia
        If dgGrid.RowCount = 0 Then Exit Sub

        ' Column 0 is the hidden colIDAutista. The same ID goes to the shared selection, to the
        ' current-record field and to the ID box.
        intElementoSel = dgGrid.Item(0, e.RowIndex).Value
        intIDAutista = dgGrid.Item(0, e.RowIndex).Value

        txtID.Text = dgGrid.Item(0, e.RowIndex).Value
        numRiga = 0
        ' The index is remembered for SelezionaVoce, which uses it when returning a driver to
        ' frmNuovaSpedizione.
        numRiga = e.RowIndex
        PopolaTextBox(numRiga)

        btnInsert.Text = "Modifica"
        ' Entering any row switches the form to edit mode and renames the Salva button, so the
        ' next click updates this driver instead of inserting one.
        Registra = False

    End Sub

    Public Sub PopolaTextBox(ByVal numriga As Integer)

        '--- Quando l'utente clicca su una riga della griglia imposta le condizioni ---

        '*** Protezione da intIDAutista = 0: se è 0 non c'è un record
        '*** selezionato e quindi sul form è attivo il pulsante Nuovo
        If intIDAutista = Nothing Then
            '*** Nessun record nella griglia, imposta le condizioni su Nuovo
            PulisciCampi()
            Exit Sub
        End If

        txtID.Text = Convert.ToString(intIDAutista)
        ' A NULL database value comes back as DBNull, and its ToString gives an empty string, so
        ' empty columns simply blank the box.
        txtCognome.Text = dgGrid.Item("colCognome", numriga).Value.ToString
        txtNome.Text = dgGrid.Item("colNome", numriga).Value.ToString
        txtTelefono.Text = dgGrid.Item("colTelefono", numriga).Value.ToString
        txtNote.Text = dgGrid.Item("colNote", numriga).Value.ToString
        txtNPatente.Text = dgGrid.Item("colPatente", numriga).Value.ToString

    End Sub
    
    Public Sub Nuovo()
        '*** Se premo il pulsante nuovo devo inizializzare tutto (svuotare i campi extra)
        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()
        ' Clearing the ID makes Modifica and EliminaRigaCorrente do nothing until a row is entered
        ' again.
        intIDAutista = Nothing
        txtID.Clear()
        txtCognome.Text = Nothing
        txtCognome.Focus()
    End Sub

    Private Sub PulisciCampi()
        '*** Svuoto i campi extra

        txtID.Clear()
        ' Assigning Nothing to a TextBox's Text leaves it empty.
        txtCognome.Text = Nothing
        txtNome.Text = Nothing
        txtTelefono.Text = Nothing
        txtNote.Text = Nothing
        txtNPatente.Text = Nothing

    End Sub

    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
        ' The Delete key goes through the same confirmation and ID check as the Elimina button,
        ' but it does not re-query the grid afterwards.
        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()
        End If
    End Sub

    Private Sub dgGrid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles dgGrid.DoubleClick
        ' When the owner is the main panel the grid is used only for editing, so double-clicking a
        ' row does not pick a driver or close the form.
        If Me.Owner.Name = "PannelloPrincipale" Then
            Exit Sub
        End If
        SelezionaVoce()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs)
        SelezionaVoce()
    End Sub

    Public Sub SelezionaVoce()
        ' With no rows there is nothing to pick. The selection flag stays False, so FormClosing
        ' will reset intElementoSel to 0.
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        End If
        If Me.Owner.Name = "frmNuovaSpedizione" Then
            '*** Vuol dire che sono entrato nella maschera dalla funzione di ricerca Autisti in frmNuovaSpedizione
            Dim intIDAutista As Integer
            ' This local variable hides the field of the same name. The ID comes from the last row
            ' entered, not necessarily from CurrentRow.
            intIDAutista = dgGrid.Item("colIDAutista", numRiga).Value
            ' The ID is handed back directly to the calling shipment form. Because VoceSelezionata
            ' stays False, closing then resets intElementoSel to 0.
            DirectCast(Me.Owner, frmNuovaSpedizione)._AutistaSelezionato(intIDAutista)
            Me.Close()
            Exit Sub
        End If
        VoceSelezionata = True
        numRiga = dgGrid.CurrentRow.Index
        ' For any other owner the result is given only through intElementoSel. FormClosing keeps
        ' it because VoceSelezionata is now True.
        intElementoSel = dgGrid.Item(0, numRiga).Value
        Me.Close()
    End Sub

    Private Sub txtCognome_GotFocus(sender As Object, e As EventArgs) Handles txtCognome.GotFocus
        ' Each input box highlights while it has focus and returns to white when it loses it. The
        ' handlers below repeat this for every field and filter box.
        YellowColor(txtCognome)
    End Sub

    Private Sub txtCognome_LostFocus(sender As Object, e As EventArgs) Handles txtCognome.LostFocus
        WhiteColor(txtCognome)
    End Sub

    Private Sub txtNome_GotFocus(sender As Object, e As EventArgs) Handles txtNome.GotFocus
        YellowColor(txtNome)
    End Sub

    Private Sub txtNome_LostFocus(sender As Object, e As EventArgs) Handles txtNome.LostFocus
        WhiteColor(txtNome)
    End Sub

    Private Sub txtTelefono_GotFocus(sender As Object, e As EventArgs) Handles txtTelefono.GotFocus
        YellowColor(txtTelefono)
    End Sub

    Private Sub txtTelefonoF_LostFocus(sender As Object, e As EventArgs) Handles txtTelefono.LostFocus
        WhiteColor(txtTelefono)
    End Sub

    Private Sub txtNote_GotFocus(sender As Object, e As EventArgs) Handles txtNote.GotFocus
        YellowColor(txtNote)
    End Sub

    Private Sub txtNote_LostFocus(sender As Object, e As EventArgs) Handles txtNote.LostFocus
        WhiteColor(txtNote)
    End Sub

    Private Sub txtNPatente_GotFocus(sender As Object, e As EventArgs) Handles txtNPatente.GotFocus
        YellowColor(txtNPatente)
    End Sub

    Private Sub txtNPatente_LostFocus(sender As Object, e As EventArgs) Handles txtNPatente.LostFocus
        WhiteColor(txtNPatente)
    End Sub

    Private Sub btnInserisci_Click(sender As Object, e As EventArgs) Handles btnInserisci.Click
        '*** Se la funzione viene chiamata dalla maschera frmNuovaSpedizione
        '*** seleziona l'autista e ritorna i dati
        SelezionaVoce()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        '*** Pulsante Nuovo
        Nuovo()
    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        '*** Pulsante Inserisci
        InserisciModificaRiga()
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        '*** Pulsante Cancella
        EliminaRigaCorrente()
        ' Re-queries after the delete so the removed driver disappears from the grid. This happens
        ' even if the user answered No.
        FiltraRecord()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        '*** Pulsante Esci
        Me.Close()
    End Sub

    Private Sub txtFIltraCognome_GotFocus(sender As Object, e As EventArgs) Handles txtFIltraCognome.GotFocus
        YellowColor(txtFIltraCognome)
    End Sub

    Private Sub txtFIltraCognome_LostFocus(sender As Object, e As EventArgs) Handles txtFIltraCognome.LostFocus
        WhiteColor(txtFIltraCognome)
    End Sub

    Private Sub txtFIltraNome_GotFocus(sender As Object, e As EventArgs) Handles txtFIltraNome.GotFocus
        YellowColor(txtFIltraNome)
    End Sub

    Private Sub txtFIltraNome_LostFocus(sender As Object, e As EventArgs) Handles txtFIltraNome.LostFocus
        WhiteColor(txtFIltraNome)
    End Sub

End Class
