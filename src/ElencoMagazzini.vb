Imports System.Data.SqlClient
Imports System.Text

Public Class ElencoMagazzini
    ''' <summary>
    ''' Keeps the current selection, the save mode and the edited warehouse ID between grid events
    ''' and button handlers; the chosen ID is handed back to the caller through the shared
    ''' intElementoSel.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    ''' <summary>
    ''' ID of the row being edited; 0 in new-record mode, which makes the update, delete and
    ''' duplicate checks treat the form as having no current record.
    ''' </summary>
    Dim intIDMagazzino As Integer
    ''' <summary>
    ''' True makes Save insert a new warehouse, False makes it update the current one; entering a
    ''' grid row sets it False and Nuovo sets it back to True.
    ''' </summary>
    Dim Registra As Boolean
    Dim CampiOK As Boolean
    Dim numRiga As Integer

    ''' <summary>
    ''' RowEnter writes intElementoSel every time a row is entered, so closing without a choice
    ''' would otherwise hand the caller the last row visited; resetting it to 0 means "nothing
    ''' chosen".
    ''' </summary>
    Private Sub ElencoMagazzini_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
    End Sub

    ''' <summary>
    ''' The grid is loaded first and Nuovo runs last, so the form opens in insert mode with an empty
    ''' description whatever row-entry events the binding raised.
    ''' </summary>
    Private Sub ElencoMagazzini_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        dgGrid.RowTemplate.Height = 22
        intElementoSel = 0

        Filtra_ElencoMagazzini(Nothing)
        Registra = True
        Nuovo()
    End Sub
    Sub VisTutto()
        Filtra_ElencoMagazzini(Nothing)
    End Sub

    ''' <summary>
    ''' Passing Nothing lists every warehouse (Load and VisTutto do this); PopolaTextBox passes one
    ''' ID. Automatic column generation is off, so only the designer columns bound by
    ''' DataPropertyName appear, and DataMember must match the table name in the returned DataSet.
    ''' </summary>
    Public Sub Filtra_ElencoMagazzini(ByVal strID As String)
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = SQL_DSTabMagazzini(strID)
        dgGrid.DataMember = "TabMagazzini"
    End Sub

    ''' <summary>
    ''' Privilege 36 is checked before anything is written. Insert runs at once, while update needs
    ''' a Yes on the confirmation; No leaves the record untouched.
    ''' </summary>
    Public Sub InserisciModificaRiga()

        If verificaPrivilegi(36, intIDUtenteConnesso) = False Then Exit Sub

        Dim riga As Integer
        If dgGrid.RowCount <> 0 Then : riga = dgGrid.CurrentRow.Index : End If
        Dim strDesc As String
        Dim strDecl As String

        If Registra = True Then
            SQL_InserisciInTabMagazzino()
            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()
            ' Selecting the last row fires RowEnter, which switches to update mode, so Nuovo has
            ' to follow to get back to insert mode for the next entry.
            SpostaUltimoRecord()
            Nuovo()
        Else
            strDesc = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
            Select Case strDesc
                Case DialogResult.Yes
                    SQL_ModificaInTabMagazzino()
                Case DialogResult.No
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The name and the current company ID are sent as parameters. A database error is shown by the
    ''' inner handler, and the grid is still reloaded afterwards.
    ''' </summary>
    Sub SQL_InserisciInTabMagazzino()
        Try
            Dim strDesc As String = Trim(txtDescrizione.Text)
            Dim strDecl As String

            Using sqlConnection1 As New SqlConnection(GetConnectionString())

                strDecl = "INSERT INTO TabMagazzini " & "([Magazzino], [IDAzienda]) " &
                 "VALUES (@Magazzino, @IDAzienda) "
                Dim cmd As New SqlCommand(strDecl, sqlConnection1)
                cmd.Parameters.AddWithValue("@Magazzino", strDesc)
                cmd.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)

                Try
                    sqlConnection1.Open()
                    Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    sqlConnection1.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using

            'SPOSTA IL FOCUS SULL'ULTIMO RECORD
            VisTutto()
            ' With 5 rows this selects index 4; column 1 is used because column 0, the ID, is
            ' hidden, and the current cell has to be a visible one.
            Dim intNumVoci As Integer = dgGrid.Rows.Count - 1
            dgGrid.CurrentCell = dgGrid(1, intNumVoci)
            ' -------------------------------------
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when the grid is empty or no row is being edited. Comparing an Integer with
    ''' Nothing is the same as comparing it with 0.
    ''' </summary>
    Sub SQL_ModificaInTabMagazzino()

        If dgGrid.RowCount = 0 Then : GoTo uscita : End If
        If intIDMagazzino = Nothing Or intIDMagazzino = 0 Then : GoTo uscita : End If
        Dim strDesc As String = Trim(txtDescrizione.Text)
        Dim strDecl As String
        ' The row index is saved before VisTutto rebinds the grid, so the edited row can be
        ' selected again at the same position.
        Dim intRiga As Integer = dgGrid.CurrentRow.Index
        strDecl = "UPDATE TabMagazzini SET [Magazzino] = @Magazzino " &
         " WHERE IDMagazzino = '" & intIDMagazzino & "'"


        Using sqlConnection1 As New SqlConnection(GetConnectionString())
            Dim cmd As New SqlCommand(strDecl, sqlConnection1)
            cmd.Parameters.AddWithValue("@Magazzino", strDesc)

            Try
                sqlConnection1.Open()
                Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)

                sqlConnection1.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using
        VisTutto()

        dgGrid.CurrentCell = dgGrid(1, intRiga)
        txtID.Text = intIDMagazzino
uscita:
    End Sub

    ''' <summary>
    ''' The guards run in order: a row must be loaded, the user needs privilege 36, the row must not
    ''' be the company's main warehouse, and no user may be assigned to it. Each guard that fails
    ''' ends the delete.
    ''' </summary>
    Sub EliminaRigaCorrente()
        If intIDMagazzino = Nothing Or intIDMagazzino = 0 Then : GoTo uscita : End If
        If verificaPrivilegi(36, intIDUtenteConnesso) = False Then : GoTo uscita : End If
        If ConsentiEliminazione() = False Then : GoTo uscita : End If
        If VerificaMagazzinoAssociatoAUtente() = True Then : GoTo uscita : End If

        Dim var As String = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
        Select Case var
            Case DialogResult.Yes
                Dim intRiga As Integer = dgGrid.CurrentRow.Index
                SQL_Elimina_InTabMagazzino(intIDMagazzino)

                VisTutto()
                If intRiga > dgGrid.RowCount - 1 Then intRiga = dgGrid.RowCount - 1
                If intRiga >= 0 Then dgGrid.CurrentCell = dgGrid(1, intRiga)

                txtDescrizione.Clear()
                ' After the delete the form is left in insert mode with an empty description, so
                ' no deleted ID stays loaded.
                intIDMagazzino = Nothing

                Nuovo()

            Case DialogResult.No
        End Select
uscita:
    End Sub

    ''' <summary>
    ''' Returns True, meaning the delete is blocked, when at least one row in UTENTI points to this
    ''' warehouse ID; the message is shown here, not by the caller.
    ''' </summary>
    Public Function VerificaMagazzinoAssociatoAUtente() As Boolean
        Dim query As String = "SELECT COUNT(*) FROM UTENTI WHERE IDMagazzino ='" & intIDMagazzino & "'"
        Dim ris As Boolean
        Dim intElem As Integer
        intElem = cl._sqlScalar_int(query, Nothing)
        If intElem > 0 Then
            MessageBox.Show("Attenzione: Il magazzino selezionato e associato a un Utente." & vbCrLf &
                            "Impossibile eliminare", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ris = True

        Else
            ris = False
        End If
        Return ris
    End Function

    ''' <summary>
    ''' The ID is read from hidden column 0 of the current grid row. The main warehouse is the
    ''' company's lowest ID: with IDs 3, 7 and 9, deleting 3 is refused and deleting 7 goes ahead.
    ''' </summary>
    Public Function ConsentiEliminazione() As Boolean
        Dim voce As Integer = dgGrid.CurrentRow.Index
        Dim idMag As Integer = dgGrid(0, voce).Value
        Dim primoIDMagazzino As Integer
        Dim result As Boolean

        primoIDMagazzino = SQL_PrimoIDMagazzinoPerIDAzienda()

        If idMag = primoIDMagazzino Then
            MessageBox.Show("Impossibile eliminare il magazzino Principale!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            result = False
        Else
            result = True

        End If
        Return result
    End Function


    ''' <summary>
    ''' If the query fails, for example when MIN returns NULL because the company has no warehouses
    ''' and Convert.ToInt32 throws on DBNull, the error only goes to the console and 0 is returned.
    ''' </summary>
    Public Function SQL_PrimoIDMagazzinoPerIDAzienda() As Integer
        Dim sql As New StringBuilder
        Dim query As String
        Dim primoID As Integer

        query = "SELECT MIN(IDMagazzino) AS PrimoID FROM TabMagazzini WHERE IDAzienda = '" & (intIDAziendaCorrente) & "'"

        Using sqlConnection1 As New SqlConnection(GetConnectionString())

            Dim cmd As New SqlCommand(query, sqlConnection1)

            Try
                sqlConnection1.Open()

                primoID = Convert.ToInt32(cmd.ExecuteScalar())
            Catch ex As Exception
                Console.WriteLine(ex.Message)

            End Try

        End Using
        Return primoID

    End Function

    ''' <summary>
    ''' A failed delete is shown in a message box and the connection is always released.
    ''' </summary>
    Sub SQL_Elimina_InTabMagazzino(ByVal intID As Integer)
        Using sqlConnection1 As SqlConnection = New SqlConnection(GetConnectionString)
            Dim cmd As SqlCommand
            Try
                sqlConnection1.Open()

                Dim strDecl As String
                strDecl = "DELETE FROM TabMagazzini  WHERE IDMagazzino = '" & intID & "'"
                cmd = New SqlCommand(strDecl, sqlConnection1)
                cmd.ExecuteNonQuery()
                sqlConnection1.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using
    End Sub

    Sub SpostaUltimoRecord()
        'SPOSTA IL FOCUS SULL'ULTIMO RECORD 
        Dim intNumVoci As Integer = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid(1, intNumVoci)
        ' -------------------------------------
    End Sub

    ''' <summary>
    ''' Each row entry reloads that warehouse into the edit fields and switches the Save button to
    ''' Modifica (update mode). It also publishes the ID right away, which is why the form resets it
    ''' on close when nothing was chosen.
    ''' </summary>
    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If dgGrid.RowCount = 0 Then
        Else
            intElementoSel = dgGrid(0, e.RowIndex).Value 'ELEMENTO MAGAZZINO SELEZIONATO
            intIDMagazzino = dgGrid(0, e.RowIndex).Value
            txtID.Text = dgGrid(0, e.RowIndex).Value
            numRiga = 0
            numRiga = e.RowIndex
            PopolaTextBox()
            btnInsert.Text = "Modifica"
            Registra = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the record from the database by ID instead of from the grid cells. An ID of 0 clears
    ''' both fields; if several rows came back, the last one would win.
    ''' </summary>
    Sub PopolaTextBox()
        Dim ds As DataSet
        ds = SQL_DSTabMagazzini(intIDMagazzino)
        If intIDMagazzino = 0 Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If
        For i = 0 To ds.Tables(0).Rows.Count - 1
            txtID.Text = ds.Tables(0).Rows(i)("IDMagazzino")
            txtDescrizione.Text = ds.Tables(0).Rows(i)("Magazzino")
        Next
    End Sub

    ''' <summary>
    ''' Sets the ID to 0 so that the duplicate check compares the name against every row and the
    ''' update and delete guards skip.
    ''' </summary>
    Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()
        intIDMagazzino = 0
        txtID.Clear()
        txtDescrizione.Focus()
    End Sub

    Private Sub PulisciCampi()
        txtDescrizione.Text = Nothing
    End Sub

    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()
        End If
    End Sub

    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub
    ''' <summary>
    ''' On an empty grid nothing happens and the form stays open. Otherwise the ID is published and
    ''' VoceSelezionata is set before Close, so the FormClosed handler keeps the choice.
    ''' </summary>
    Sub SelezionaVoce()

        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            GoTo Errore
        Else

            VoceSelezionata = True
            numRiga = dgGrid.CurrentRow.Index
            intElementoSel = dgGrid(0, numRiga).Value 'ELEMENTO MAGAZZINO SELEZIONATO
        End If

        Me.Close()
Errore:
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SelezionaVoce()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    ''' <summary>
    ''' Checks run from cheapest to costliest: an empty description per Len2, then a duplicate name,
    ''' then the privilege check inside InserisciModificaRiga.
    ''' </summary>
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click

        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()

            Exit Sub
        End If
        If VerificaEsistenza(intIDMagazzino) = True Then
            Exit Sub
        End If


        InserisciModificaRiga()
    End Sub

    ''' <summary>
    ''' Counts TabMagazzini rows with the same trimmed name, with no filter on company. When
    ''' editing, the row's own ID is excluded, so saving ID 7 under its current name finds no match.
    ''' Quotes are doubled so that the name fits inside the SQL string literal.
    ''' </summary>
    Private Function VerificaEsistenza(idMag As Integer) As Boolean
        Try
            Dim Desc As String = Trim(txtDescrizione.Text)

            Dim Where As String

            If idMag <> Nothing Then
                Where = "AND IDMagazzino <> '" & idMag & "'"
            End If
            If cl._sqlScalar_int("SELECT COUNT(*) FROM TabMagazzini WHERE Magazzino = '" & Desc.Replace("'", "''") & "' " & Where, Nothing) > 0 Then

                MessageBox.Show("Nome magazzino già esistente!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        EliminaRigaCorrente()
    End Sub

    ''' <summary>
    ''' Cancel ends the dialog, clearing the shared selection unless a row was chosen earlier.
    ''' </summary>
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        If VoceSelezionata = False Then
            intElementoSel = Nothing
        End If

        DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub


End Class
