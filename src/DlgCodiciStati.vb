Imports System.Data.SqlClient
Imports System.Text

Public Class DlgCodiciStati
    Dim VoceSelezionata As Boolean
    Dim intIDStato As Integer
    Dim Registra As Boolean
    Dim CampiOK As Boolean
    Dim numRiga As Integer

    Private Sub DlgCodiciStati_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtRicerca.Focus()
    End Sub

    ''' <summary>
    ''' Nuovo runs after Filtra so the dialog opens in insert mode with empty fields, whatever row
    ''' the grid selected while the data was bound.
    ''' </summary>
    Private Sub DlgCodiciStati_Load(sender As Object, e As EventArgs) Handles Me.Load
        Icon = VariabiliGlobali.IconaProgramma
        dgGrid.RowTemplate.Height = 22

        Filtra(Nothing, "Descrizione")

        Registra = True
        Nuovo()
    End Sub

    ''' <summary>
    ''' Any close that did not go through SelezionaVoce, such as Esci or the window's close box,
    ''' reports 0 to the caller. RowEnter also writes intElementoSel, so without this reset the last
    ''' row browsed would be handed back.
    ''' </summary>
    Private Sub DlgCodiciStati_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If VoceSelezionata = False Then
            VariabiliGlobali.intElementoSel = 0
        End If

        txtID.Text = Nothing

    End Sub
    ''' <summary>
    ''' Registra chooses the branch: True inserts a new entry, False updates the entry whose id is
    ''' in intIDStato, after a Yes/No confirmation.
    ''' </summary>
    Public Sub InserisciModificaRiga()

        If dgGrid.RowCount = 0 Then
        Else
            Dim I As Integer = dgGrid.CurrentRow.Index
        End If

        If Registra = True Then
            Inserisci()
            If CampiOK = False Then Exit Sub
            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()
            ' Moving the current cell raises RowEnter, which switches to edit mode. Nuovo must
            ' come after it to put the form back into insert mode with empty fields.
            SpostaUltimoRecord()
            Nuovo()
        Else

            Dim sRisp As String
            sRisp = MessageBox.Show("Vuoi Modificare la riga corrente?",
                                    "conferma Modifica", MessageBoxButtons.YesNo)
            If sRisp = vbYes Then
                Modifica()
            ElseIf sRisp = vbNo Then
            End If
        End If
    End Sub
    ''' <summary>
    ''' Errors from opening the connection or executing the command are shown by the inner Catch,
    ''' which leaves before the reload so the typed fields are kept.
    ''' </summary>
    Sub Inserisci()
        CampiOK = False
        Try
            Dim strDescrizione As String = Trim(txtDescrizione.Text)

            Dim updateQuery As String = "INSERT INTO Tab_CodiciISOStati ([Descrizione],[CodISO]) " &
                "VALUES (@Descrizione, @CodISO) "

            Using c As New SqlConnection(DB_connessione.GetConnectionString)
                Dim command As New SqlCommand(updateQuery, c)

                command.Parameters.AddWithValue("@Descrizione", strDescrizione)
                command.Parameters.AddWithValue("@CodISO", Trim(txtCodISO.Text))

                Try
                    c.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    CampiOK = True
                    c.Close()
                Catch ex2 As Exception

                    MessageBox.Show(ex2.Message)
                    Exit Sub
                End Try

            End Using
            ' The reload orders by Descrizione from the query itself. The last row is therefore
            ' the alphabetically last entry. With an empty grid the index is -1 and the outer
            ' Catch shows the error.
            Filtra(Nothing, Nothing)
            Dim I As Integer
            I = dgGrid.Rows.Count - 1
            dgGrid.CurrentCell = dgGrid(1, I)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Keeps the row index before the reload so the same grid position is selected again. Because
    ''' rows are sorted by Descrizione, a renamed entry can move, and that position may then hold a
    ''' different entry.
    ''' </summary>
    Sub Modifica()
        Try
            If dgGrid.RowCount = 0 Then Exit Sub

            ' intIDStato is 0 whenever no existing row is being edited, because Nuovo and deletion
            ' reset it.
            If (intIDStato = 0 Or intIDStato = 0) Then
                Exit Sub
            End If

            Dim strDescrizione As String = Trim(txtDescrizione.Text)

            Dim I As Integer
            I = dgGrid.CurrentRow.Index

            Dim updateQuery As String = "UPDATE Tab_CodiciISOStati SET [Descrizione] = @Descrizione ," &
                        "[CodISO] = @CodISO  " &
                        "WHERE IDStato = '" & intIDStato & "'"

            Using c As New SqlConnection(DB_connessione.GetConnectionString)
                Dim command As New SqlCommand(updateQuery, c)

                command.Parameters.AddWithValue("@Descrizione", strDescrizione)
                command.Parameters.AddWithValue("@CodISO", Trim(txtCodISO.Text))

                Try
                    c.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    c.Close()
                Catch ex2 As Exception

                    MessageBox.Show(ex2.Message)
                End Try

            End Using

            Filtra(Nothing, Nothing)
            dgGrid.CurrentCell = dgGrid(1, I)
            txtID.Text = intIDStato

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Acts on the entry last entered in the grid, through intIDStato. The Delete key and the
    ''' Elimina button both come here.
    ''' </summary>
    Public Sub EliminaRigaCorrente()

        If (intIDStato = 0 Or intIDStato = 0) Then Exit Sub

        Dim I As Integer
        Dim sRisp As String
        sRisp = MessageBox.Show("Vuoi eliminare il record corrente?",
                                "Conferma eliminazione", MessageBoxButtons.YesNo)

        If sRisp = vbYes Then
            I = dgGrid.CurrentRow.Index
            ' The row index is read before the reload so the selection can be restored near the
            ' removed row.
            cl._sql_comando("DELETE FROM Tab_CodiciISOStati  WHERE IDStato= '" & intIDStato & "'", "")

            Filtra(Nothing, Nothing)
            If I >= dgGrid.RowCount Then I = dgGrid.RowCount - 1
            If I >= 0 Then dgGrid.CurrentCell = dgGrid(1, I)

            txtDescrizione.Clear()

            ' Clearing the id and calling Nuovo leaves the form in insert mode, so a later Salva
            ' cannot update the deleted id.
            intIDStato = 0

            Nuovo()
        ElseIf sRisp = vbNo Then
        End If

    End Sub
    ''' <summary>
    ''' Column 1 (Descrizione) is used because column 0 (IDStato) is hidden, and a hidden cell
    ''' cannot become the current cell.
    ''' </summary>
    Sub SpostaUltimoRecord()
        Dim I As Integer
        I = dgGrid.RowCount - 1

        dgGrid.CurrentCell = dgGrid(1, I)
    End Sub
    ''' <summary>
    ''' Fires whenever the current row changes, including during data binding. It sets both the
    ''' value returned to the caller and the id being edited, and switches the form to edit mode.
    ''' </summary>
    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) _
        Handles dgGrid.RowEnter

        If dgGrid.RowCount = 0 Then Exit Sub

        ' Column 0 is the hidden IDStato column bound by DataPropertyName.
        intElementoSel = dgGrid.Item(0, e.RowIndex).Value
        intIDStato = dgGrid.Item(0, e.RowIndex).Value

        txtID.Text = dgGrid.Item(0, e.RowIndex).Value

        numRiga = Nothing
        numRiga = e.RowIndex
        PopolaTextBox()

        btnInsert.Text = "Modifica"
        Registra = False
    End Sub
    ''' <summary>
    ''' Reloads the entry from the table by id instead of reading the grid cells. If no row matches,
    ''' the text boxes keep whatever they held before.
    ''' </summary>
    Sub PopolaTextBox()
        ' In a single-line If, both colon-separated statements run only when the condition is
        ' true.
        If intIDStato = 0 Then txtID.Text = Nothing : txtDescrizione.Text = Nothing
        Dim ds As New DataSet
        ds = cl._DataSet("SELECT * FROM Tab_CodiciISOStati WHERE IDStato = '" & intIDStato & "'", "Tab_CodiciISOStati")
        For i = 0 To ds.Tables(0).Rows.Count - 1
            txtID.Text = ds.Tables(0).Rows(i).Item("IDStato")
            txtDescrizione.Text = ds.Tables(0).Rows(i).Item("Descrizione")

            txtCodISO.Text = ds.Tables(0).Rows(i).Item("CodISO")

        Next
    End Sub
    ''' <summary>
    ''' Returns the form to insert mode. The next Salva inserts a new entry instead of updating the
    ''' one last selected.
    ''' </summary>
    Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"

        PulisciCampi()
        intIDStato = 0
        txtID.Clear()
        txtDescrizione.Text = Nothing
        txtDescrizione.Focus()
    End Sub
    Private Sub PulisciCampi()
        txtID.Clear()
        txtDescrizione.Text = Nothing
        txtCodISO.Text = Nothing
    End Sub
    Private Sub dgGrid_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dgGrid.KeyDown
        If (e.KeyCode = Keys.Delete) Then
            EliminaRigaCorrente()
        End If
    End Sub

    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub
    ''' <summary>
    ''' Setting VoceSelezionata before Close stops FormClosing from resetting intElementoSel, so the
    ''' caller receives the id of the current row.
    ''' </summary>
    Sub SelezionaVoce()
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True
            numRiga = dgGrid.CurrentRow.Index
            intElementoSel = dgGrid.Item(0, numRiga).Value
            Me.Close()
        End If
    End Sub
    Private Sub txtDescrizione_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub
    Private Sub txtDescrizione_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub txtCodISO_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtCodISO.GotFocus
        YellowColor(txtCodISO)
    End Sub
    Private Sub txtCodISO_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtCodISO.LostFocus
        WhiteColor(txtCodISO)
    End Sub
    Private Sub txtRicerca_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtRicerca.GotFocus
        YellowColor(txtRicerca)
    End Sub
    Private Sub txtRicerca_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtRicerca.LostFocus
        WhiteColor(txtRicerca)
    End Sub
    ''' <summary>
    ''' For example, typing "It" adds " AND Descrizione LIKE 'It%'", which lists descriptions
    ''' starting with "It". When Len2 gives an empty result, no condition is added and every row is
    ''' listed.
    ''' </summary>
    Private Sub txtRicerca_TextChanged(ByVal sender As System.Object, e As System.EventArgs) Handles txtRicerca.TextChanged
        Dim strCondizione As New StringBuilder
        Dim strCondizSpeciale As String

        If Len2(txtRicerca.Text) = Nothing Then
            strCondizSpeciale = Nothing
        Else
            strCondizSpeciale = " AND Descrizione LIKE '" & Trim(Apici(txtRicerca.Text)) & "%'"
        End If

        Filtra(strCondizSpeciale, "Descrizione")

    End Sub
    ''' <summary>
    ''' strCondizAnd is appended right after "IDStato &gt; '0'", so it must begin with " AND".
    ''' Nothing concatenates as an empty string. The order is always Descrizione, set in the query.
    ''' </summary>
    Sub Filtra(ByVal strCondizAnd As String, ByVal strOrdinaPer As String)

        ' Only the three designer columns are shown, bound to the query's fields through their
        ' DataPropertyName.
        dgGrid.AutoGenerateColumns = False

        Dim strSQL As String
        strSQL = "SELECT IDStato, CodISO, Descrizione FROM Tab_CodiciISOStati WHERE IDStato > '0'" &
        strCondizAnd &
        " ORDER BY Descrizione"

        dgGrid.DataSource = cl._DataSet(strSQL, "Tab_CodiciISOStati")
        ' DataMember must match the table name passed with the query.
        dgGrid.DataMember = "Tab_CodiciISOStati"

    End Sub

    Private Sub txtRicerca_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRicerca.KeyDown
        ' Key code 40 is the Down arrow. It moves focus from the search box to the next control in
        ' tab order.
        If e.KeyCode = 40 Then
            Me.SelectNextControl(sender, True, True, True, True)
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SelezionaVoce()
    End Sub
    Private Sub btnNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click

        ' A description is required before either inserting or updating. The ISO code may be left
        ' empty.
        If VerificaLunghezzaNulla.Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If

        InserisciModificaRiga()

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        EliminaRigaCorrente()
    End Sub

    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub
End Class
