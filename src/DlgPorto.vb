Imports System.Data.SqlClient
''' <summary>
''' Reports the choice to the caller through intElementoSel. Entering a grid row writes that row's
''' ID into it, SelezionaVoce writes the chosen row's ID and closes the form, and FormClosing resets
''' it to 0 unless SelezionaVoce ran with rows present.
''' </summary>
Public Class DlgPorto

    ''' <summary>
    ''' Set by SelezionaVoce: True only when the grid had rows. FormClosing reads it to decide
    ''' whether intElementoSel survives the close.
    ''' </summary>
    Private VoceSelezionata As Boolean
    ''' <summary>
    ''' Holds the IDPorto of the row last entered in the grid, and Modifica and EliminaRigaCorrente
    ''' act on it. Assigning Nothing to an Integer stores 0, so Nuovo's reset and the "= 0" guards
    ''' refer to the same state.
    ''' </summary>
    Dim intIDPorto As Integer 'azienda attualmente selezionata x modifica eventuale
    ''' <summary>
    ''' Chooses the path in InserisciModificaRiga. Nuovo sets it to True, and every RowEnter sets it
    ''' to False and relabels btnInsert to match.
    ''' </summary>
    Private Registra As Boolean 'False = Modifica   True = Inserimento
    Dim CampiOK As Boolean
    ''' <summary>
    ''' Index of the row last entered or chosen, kept alongside intIDPorto.
    ''' </summary>
    Dim numRiga As Integer


    ''' <summary>
    ''' RowEnter keeps overwriting intElementoSel while the user browses, so closing with Esci or
    ''' the title bar would otherwise hand back whatever row was last entered.
    ''' </summary>
    Private Sub DlgPorto_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If VoceSelezionata = False Then intElementoSel = 0

        txtID.Text = Nothing

    End Sub

    ''' <summary>
    ''' Order matters here. VisTutto binds the grid, and entering a row through it can put the form
    ''' in edit mode. Nuovo runs afterwards so the dialog opens empty and ready to insert.
    ''' </summary>
    Private Sub DlgPorto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()

        ' This overrides the designer's row height of 18 before the rows are created.
        dgGrid.RowTemplate.Height = 22
        VisTutto()
        Registra = True
        Nuovo()

    End Sub


    Sub VisTutto()
        'vis tutt 
        Filtra(Nothing)

    End Sub

    ''' <summary>
    ''' Column auto-generation is turned off, so the grid only shows the designer columns, matched
    ''' through their DataPropertyName to the IDPorto and Descrizione fields of the TAbePorto table.
    ''' </summary>
    Sub Filtra(strID As String)
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = SQL_DSTAbePorto(strID)
        dgGrid.DataMember = "TAbePorto"
    End Sub

    ''' <summary>
    ''' Dispatches on Registra: True inserts a new row, and False updates intIDPorto after a Yes/No
    ''' confirmation. A No leaves the data untouched.
    ''' </summary>
    Sub InserisciModificaRiga()
        Dim RispostaModifica As String
        Dim numRigaCorrente As Integer

        'rilevo il numero della riga corrente...da qui pos cursore
        If Me.dgGrid.RowCount <> 0 Then
            numRigaCorrente = Me.dgGrid.CurrentRow.Index
        End If

        If Registra = True Then 'inserimento
            Inserisci()
            If CampiOK = False Then Exit Sub
            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()
            ' SpostaUltimoRecord moves the current cell, which raises RowEnter and switches to
            ' edit mode. Nuovo then puts the form back into insert mode with empty fields.
            SpostaUltimoRecord()
            Nuovo()

        Else 'modifica
            RispostaModifica = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)

            If RispostaModifica = vbYes Then
                Modifica()
            ElseIf RispostaModifica = vbNo Then
                Exit Sub
            End If
        End If

    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------------
    'SUB INSERT----------------------------------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------------------------------------------------
    Sub Inserisci()
        Dim strSQLcmd As String
        Dim OldNumRighe As Integer
        Dim sDescrizione As String = ""

        CampiOK = False
        Try
            ' The text is trimmed first, and that trimmed value is what the table receives. The
            ' TextBox already caps input at 30 characters.
            sDescrizione = Trim(txtDescrizione.Text)

            strSQLcmd = "INSERT INTO TAbePorto ([Descrizione]) VALUES (@Descrizione) "

            'apertura connessione al DB---------------------------------
            Using DBMcSql = New SqlConnection(DB_connessione.GetConnectionString)
                Dim SqlCmd As New SqlCommand(strSQLcmd, DBMcSql)

                SqlCmd.Parameters.AddWithValue("@Descrizione", sDescrizione)

                'Esegui connessione
                Try
                    ' A failure while opening or executing is shown in a message box and ends
                    ' the insert with CampiOK False, so the caller keeps the typed text.
                    DBMcSql.Open()

                    Dim rowsAffected As Integer

                    rowsAffected = SqlCmd.ExecuteNonQuery

                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    DBMcSql.Close()
                    CampiOK = True
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            End Using

            VisTutto() 'aggiorno griglia
            ' After the refresh this points at the last grid row, for example index 4 when there
            ' are 5 rows. With an empty grid the index is -1, and the outer Catch shows the
            ' resulting error.
            OldNumRighe = dgGrid.Rows.Count() - 1 'sposto il cursore alla riga precedente num di righe che non si aggiorna  
            ' Column 1 is used because column 0 (IDPorto) is hidden, and a hidden cell cannot
            ' become the current cell.
            dgGrid.CurrentCell = dgGrid.Item(1, OldNumRighe)
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Sub Modifica()
        Dim strSQLcmd As String
        Dim OldNumRighe As Integer
        Dim sDescrizione As String = ""

        If dgGrid.RowCount <> 0 Then
            ' Without an entered row there is no ID to update, so nothing is sent to the database.
            If intIDPorto = 0 Or intIDPorto = Nothing Then Exit Sub
            sDescrizione = Trim(txtDescrizione.Text)
            ' The index is saved before VisTutto rebinds the grid, so the cursor can return to the
            ' same position afterwards.
            OldNumRighe = dgGrid.CurrentRow.Index 'ricavi il numero della riga corrente
            strSQLcmd = "UPDATE TAbePorto SET [Descrizione] = @Descrizione  WHERE IDPorto = @IDPorto"

            'apertura connessione al DB---------------------------------
            Using DBMcSql = New SqlConnection(DB_connessione.GetConnectionString)
                Dim SqlCmd As New SqlCommand(strSQLcmd, DBMcSql)

                SqlCmd.Parameters.AddWithValue("@Descrizione", sDescrizione)
                SqlCmd.Parameters.AddWithValue("@IDPorto", intIDPorto)

                'Esegui connessione
                Try
                    DBMcSql.Open()

                    Dim rowsAffected As Integer

                    rowsAffected = SqlCmd.ExecuteNonQuery

                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    DBMcSql.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using

            VisTutto() 'aggiorno griglia
            dgGrid.CurrentCell = dgGrid.Item(1, OldNumRighe) 'riposiziono il cursore
            txtID.Text = intIDPorto
        End If
    End Sub

    '---------------------------------------------------------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------------------------------------------------------
    Sub EliminaRigaCorrente()
        Dim Risp As String
        Dim OldNumRighe As Integer

        ' No row has been entered since the last Nuovo or delete, so there is nothing to delete.
        If intIDPorto = 0 Or intIDPorto = Nothing Then Exit Sub

        Risp = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
        If Risp = vbYes Then
            OldNumRighe = dgGrid.CurrentRow.Index 'ricavi il numero della riga corrente
            Elimina(intIDPorto)
            VisTutto()
            If OldNumRighe > dgGrid.RowCount - 1 Then OldNumRighe = dgGrid.RowCount - 1
            If OldNumRighe >= 0 Then dgGrid.CurrentCell = dgGrid.Item(1, OldNumRighe)
            txtDescrizione.Clear()
            ' The ID is cleared so that a later Modifica or delete cannot target the removed
            ' record. Nuovo then returns to insert mode.
            intIDPorto = 0
            Nuovo()
        ElseIf Risp = vbNo Then
            Exit Sub
        End If
    End Sub


    '---------------------------------------------------------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------------------------------------------------------

    Sub Elimina(intID As Integer)
        ' This method has no Try, so a connection or SQL error reaches the caller.
        Using connection As New SqlConnection(DB_connessione.GetConnectionString)
            connection.Open()
            Dim strSQLcmd = "DELETE FROM TAbePorto  WHERE IDPorto = @IDPorto"
            Dim cmd As New SqlCommand(strSQLcmd, connection)
            cmd.Parameters.AddWithValue("@IDPorto", intID)

            cmd.ExecuteNonQuery()
            connection.Close()
        End Using

    End Sub

    Sub SpostaUltimoRecord()
        ' This selects the Descrizione cell of the last row, since the hidden ID column cannot
        ' hold the current cell. When RowCount is 0 the index is -1.
        dgGrid.CurrentCell = dgGrid.Item(1, dgGrid.RowCount - 1)
    End Sub


    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If dgGrid.RowCount = 0 Then
            Exit Sub
        End If

        ' Column 0 is the hidden IDPorto column. Its value feeds both the caller's selection and
        ' the record used by Modifica and delete.
        intElementoSel = dgGrid.Item(0, e.RowIndex).Value
        intIDPorto = dgGrid.Item(0, e.RowIndex).Value 'intIDporto = record selezionato da modificare
        txtID.Text = dgGrid.Item(0, e.RowIndex).Value 'intIDporto = record selezionato da modificare
        numRiga = 0
        numRiga = e.RowIndex

        ' This reloads the row from the database by ID rather than reading it from the grid cells.
        PopolaTextBox() 'popolo i textbox
        'SI abilita qui la modifica e disabilita l'inserimento
        btnInsert.Text = "Modifica"
        Registra = False

    End Sub

    '--------------------------------------------------------------------------------------------------
    'rilevo il resto dei dati dal DB x porto i text box---------------------------------
    '--------------------------------------------------------------------------------------------------
    Sub PopolaTextBox()
        ' With ID 0 the boxes are cleared first, and the query below still runs. It overwrites
        ' them only if it returns rows.
        If intIDPorto = 0 Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If

        Dim ds As DataSet = SQL_DSTAbePorto(intIDPorto)
        ' Rows are copied in turn, so if several rows came back the last one would win. For a
        ' single ID, one row is expected.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            txtID.Text = ds.Tables(0).Rows(i)("IDPorto")
            txtDescrizione.Text = ds.Tables(0).Rows(i)("Descrizione")

        Next

        ds = Nothing 'libero memoria

    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------
    'Parte executive - tasti funzione
    '-----------------------------------------------------------------------------------------------------------------------------------------------

    Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()
        intIDPorto = Nothing
        txtID.Clear()
        txtDescrizione.Text = Nothing

        txtDescrizione.Focus()

    End Sub

    Private Sub PulisciCampi()
        txtID.Clear()
        txtDescrizione.Text = Nothing


    End Sub

    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
        'elimina
        If e.KeyCode = Keys.Delete Then
            ' The Delete key uses the same confirmation path as btnDel.
            EliminaRigaCorrente()
            Exit Sub
        End If
    End Sub
    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub
    ''' <summary>
    ''' With an empty grid the form stays open and the flag stays False, so FormClosing will later
    ''' reset intElementoSel. Otherwise the current row's ID is stored and the close keeps it.
    ''' </summary>
    Sub SelezionaVoce()
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True
        End If

        Dim intRiga As Integer = 0
        intRiga = dgGrid.CurrentRow.Index
        numRiga = intRiga  'numero riga corrente
        intElementoSel = dgGrid.Item(0, numRiga).Value
        Me.Close() 'chiusura form
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SelezionaVoce()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        ' This refuses to save a blank description before either the insert or the update path
        ' runs.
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

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        ' The focused description box is highlighted, and LostFocus below restores it.
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged

    End Sub
End Class
