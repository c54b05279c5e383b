Imports System.Data.SqlClient
Partial Public Class Form_Agenti
    Inherits System.Windows.Forms.Form
#Region "Metodi x datagrid Articoli"
    ''' <summary>
    ''' Runs after the user leaves any cell of the article-commission grid and saves that row's
    ''' percentage at once. It reads the row holding the current cell: column 0 is the
    ''' ARTICOLI_AGENTE row ID and column 5 is the percentage. Any read or conversion error is shown
    ''' in a message box.
    ''' </summary>
    Private Sub dgProvvSuArticoli_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles dgProvvSuArticoli.CellValidated
        Try
            Dim intIDArt As Integer
            Dim SngPercProvv As Single
            Dim intCurrRow As Integer = dgProvvSuArticoli.CurrentRow.Index
            intIDArt = Convert.ToInt32(dgProvvSuArticoli.Item(0, intCurrRow).Value)
            SngPercProvv = Convert.ToSingle(dgProvvSuArticoli.Item(5, intCurrRow).Value)

            ' An ID of 0 means the row has no saved record yet, such as the blank new row, so
            ' there is nothing to update.
            If intIDArt = 0 Then Exit Sub

            ModificaRigaCorrente(intIDArt, SngPercProvv)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the percentage of one ARTICOLI_AGENTE record by its ID. The parameters keep the
    ''' values out of the SQL text.
    ''' </summary>
    Public Sub ModificaRigaCorrente(ByVal intID As Integer, ByVal percProvv As Single)
        Try
            Dim strSql As String = "UPDATE ARTICOLI_AGENTE SET [percProvv] = @percProvv " &
                             " WHERE ID = @ID"

            Using connection As New SqlConnection(DB_connessione.GetConnectionString())
                Dim command As New SqlCommand(strSql, connection)
                command.Parameters.AddWithValue("@percProvv", percProvv)
                command.Parameters.AddWithValue("@ID", intID)

                ' Errors while opening the connection or running the update are caught here and
                ' shown in a message box. Failures while building the connection or command reach
                ' the outer message box.
                Try
                    connection.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    ' The affected-row count goes to the console only. An ID that matches nothing
                    ' gives 0 and no message.
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message + " errore!!!!")
        End Try
    End Sub


#End Region
#Region "Sottrutine properties Articoli"

    ''' <summary>
    ''' Opens the article list, reloads the article combo, and then either restores what the user
    ''' had typed or selects the chosen article.
    ''' </summary>
    Private Sub btnSelArticoli_Click(sender As Object, e As EventArgs) Handles btnSelArticoli.Click

        ' The selection and the collection are reset before the list call, so values read
        ' afterwards can only come from this selection.
        intElementoSel = 0
        CollectionArtInDoc.Clear()
        visElencoArticoli(Me)
        PopolaArticoliAssoc()

        Dim strText As String = Trim(cmbDescrArticolo.Text)

        If intElementoSel = 0 Or intElementoSel = 0 Then
            ' Nothing was chosen, so the trimmed typed text is put back, or the combo is emptied
            ' if it was blank.
            If Len2(strText) = 0 Then
                cmbDescrArticolo.Text = vbNullString
            Else
                cmbDescrArticolo.Text = strText

            End If
        Else
            ' The combo's SelectedValue holds the article ID, so assigning the chosen ID selects
            ' the matching article.
            txtIDArticolo.Text = intElementoSel
            cmbDescrArticolo.SelectedValue = intElementoSel
        End If

    End Sub

    ''' <summary>
    ''' Adds the selected article or articles to the agent's commission grid. It needs a saved agent
    ''' first, because rows are stored against txtIDAgente.
    ''' </summary>
    Private Sub btnAggiungiAlDoc_Click(sender As Object, e As EventArgs) Handles btnAggiungiAlDoc.Click
        Dim RagSociale As String = ""
        If Len2(txtIDAgente.Text) = 0 Or txtIDAgente.Text = "0" Then
            MessageBox.Show("Nessun Agente selezionato", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' VERIFICA SE ESISTONO DATI
        Dim intLen = CInt(txtIDAgente.Text)
        ' Builds the business name from the subject type. For a sole trader the company name is
        ' used if filled; otherwise it uses surname plus first name.
        Select Case Trim(cmbTipologiaSoggetto.Text)
            Case "Società"
                RagSociale = Trim(txtRagSocialeF.Text)
            Case "Ditta Individuale"
                If Len2(txtRagSocialeF.Text) = 0 Then
                    RagSociale = Trim(txtCognome.Text) & " " & Trim(txtNome.Text)
                Else
                    RagSociale = Trim(txtRagSocialeF.Text)
                End If
            Case "Persona Fisica"
                RagSociale = Trim(txtCognome.Text) & " " & Trim(txtNome.Text)
        End Select

        'Verifica se sono stati apportati modifiche e stampa Msg x Salvare
        Call VerificaInserimento()

        ' With no article ID there is nothing to add. The save check above has already run.
        If Len2(txtIDArticolo.Text) = 0 Or txtIDArticolo.Text = "0" Then Exit Sub

        Dim intIDArt As Integer = Convert.ToInt32(txtIDArticolo.Text)
        AggiornaDataGrid(intIDArt)

    End Sub

    ''' <summary>
    ''' Chooses between one article and a multi-selection. When CollectionArtInDoc is empty, only
    ''' intIDArt is added. Otherwise every ID in the collection is processed.
    ''' </summary>
    Public Sub AggiornaDataGrid(ByVal intIDArt As Integer)
        If intIDArt = 0 Or intIDArt = 0 Then Exit Sub

        'verifica che sia stato selezionato + di un articolo
        If CollectionArtInDoc.Count = 0 Then 'se non è stato selezionato + di un articolo
            If dgProvvSuArticoli.RowCount = 0 Then
                AggiungiRiga(intIDArt)
            Else
                'Verifica se l'articolo è già stato inserito altrimenti lo aggiunge
                VerificaArticoloInDatagrid(intIDArt)
            End If
        Else
            ' The loop reuses intIDArt as its variable, so in this branch only the collected IDs
            ' are processed. RowCount is checked on each pass because every AggiungiRiga refills
            ' the grid from the database.
            For Each intIDArt In CollectionArtInDoc

                If dgProvvSuArticoli.RowCount = 0 Then
                    AggiungiRiga(intIDArt)
                Else
                    'Verifica se l'articolo è già stato inserito altrimenti lo aggiunge
                    VerificaArticoloInDatagrid(intIDArt)
                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' Inserts one ARTICOLI_AGENTE row for the current agent, using the percentage typed in
    ''' txtPercProvvSuArt. It then reloads the grid from the database rather than adding the row
    ''' locally.
    ''' </summary>
    Public Sub AggiungiRiga(ByVal intIDArt As Integer)

        ' Both checks are needed. An empty ID would fail CDbl, and an ID of 0 means the agent is
        ' not saved yet.
        If Len2(txtIDAgente.Text) = 0 Then Exit Sub
        If CDbl(txtIDAgente.Text) = 0 Then Exit Sub

        Dim sngPerc As Single

        ' An empty percentage box is stored as 0.
        If Len2(txtPercProvvSuArt.Text) = 0 Then
            sngPerc = 0
        Else
            If Not IsNumeric(txtPercProvvSuArt.Text) Then
                MessageBox.Show("Percentuale non valida", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            sngPerc = CSng(txtPercProvvSuArt.Text)
        End If

        Dim strSql As String = "INSERT INTO ARTICOLI_AGENTE ([IDAgente], [IDArticolo], [percProvv]) " &
                               "VALUES (@IDAgente, @IDArticolo, @percProvv)"
        Using connection As New SqlConnection(DB_connessione.GetConnectionString())
            Dim command As New SqlCommand(strSql, connection)
            ' Add the parameters for the InsertCommand.
            command.Parameters.AddWithValue("@IDAgente", Convert.ToInt32(txtIDAgente.Text))
            command.Parameters.AddWithValue("@IDArticolo", intIDArt)
            command.Parameters.AddWithValue("@percProvv", sngPerc)

            Try
                connection.Open()
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
            Catch ex As Exception
                ' Insert errors are shown, but the grid is still reloaded afterwards.
                MessageBox.Show(ex.Message)
            End Try
        End Using

        FiltraElencoProvvSuArticoli(CInt(txtIDAgente.Text))
    End Sub

    ''' <summary>
    ''' Adds the article only when it is not already in the grid. It finds the article's row and
    ''' compares the article ID in column 1 of that row.
    ''' </summary>
    Public Sub VerificaArticoloInDatagrid(ByVal intIDArt As Integer)

        'Ricava il num della riga in cui è già stato inserito l'articolo
        Dim intNumRiga As Integer = 0
        Dim intArtInserito As Integer = 0

        ' RilevaNumRigaArtIns returns 0 both for "found in row 0" and for "not found". Row 0's
        ' article decides the outcome. With rows for articles 5 and 8, looking up 8 gives row 1,
        ' finds 8 and exits; looking up 3 gives row 0, finds 5 and adds 3.
        intNumRiga = RilevaNumRigaArtIns(intIDArt)

        'Verifica se l'articolo è già stato inserito
        intArtInserito = CInt(dgProvvSuArticoli(1, intNumRiga).Value)

        If intIDArt = intArtInserito Then Exit Sub

        AggiungiRiga(intIDArt)


    End Sub

    ''' <summary>
    ''' Scans every grid row, comparing column 1 (article ID) with intArt, and returns the index of
    ''' the last match, or 0 when none matches. The grid must have at least one row for the caller
    ''' to read row 0.
    ''' </summary>
    Public Function RilevaNumRigaArtIns(ByVal intArt As Integer)

        Dim i As Integer = 0
        Dim intRowNum As Integer = 0
        Dim intArtInserito As Integer = 0

        Do Until i = dgProvvSuArticoli.RowCount
            intArtInserito = Convert.ToInt32(dgProvvSuArticoli(1, i).Value)
            If intArt = intArtInserito Then
                intRowNum = i
            End If
            i += 1
        Loop

        Return intRowNum
    End Function

    ''' <summary>
    ''' Mirrors the combo's SelectedValue into txtIDArticolo. Empty text clears both. Any conversion
    ''' error is ignored, which leaves txtIDArticolo as it was.
    ''' </summary>
    Private Sub cmbDescrArticolo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDescrArticolo.SelectedIndexChanged
        Try
            Dim intIDArt As Integer
            If Len2(cmbDescrArticolo.Text) = 0 Then
                intIDArt = 0
                cmbDescrArticolo.Text = vbNullString
                txtIDArticolo.Text = vbNullString
                Exit Sub
            Else
                intIDArt = Convert.ToInt32(cmbDescrArticolo.SelectedValue)
                txtIDArticolo.Text = intIDArt
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same mirroring as the SelectedIndexChanged handler, so typing into the combo also keeps
    ''' txtIDArticolo in step with the bound value.
    ''' </summary>
    Private Sub cmbDescrArticolo_TextChanged(sender As Object, e As EventArgs) Handles cmbDescrArticolo.TextChanged
        Try
            Dim intIDArt As Integer
            If Len2(cmbDescrArticolo.Text) = 0 Then
                intIDArt = 0
                cmbDescrArticolo.Text = vbNullString
                txtIDArticolo.Text = vbNullString
                Exit Sub
            Else
                intIDArt = Convert.ToInt32(cmbDescrArticolo.SelectedValue)
                txtIDArticolo.Text = intIDArt
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Input fields on this form turn yellow while focused and go back to white on leaving.
    ''' </summary>
    Private Sub cmbDescrArticolo_GotFocus(sender As Object, e As EventArgs) Handles cmbDescrArticolo.GotFocus
        Call YellowColor(cmbDescrArticolo)
    End Sub

    Private Sub cmbDescrArticolo_LostFocus(sender As Object, e As EventArgs) Handles cmbDescrArticolo.LostFocus
        Call WhiteColor(cmbDescrArticolo)

    End Sub

    Private Sub txtPercProvvSuArt_GotFocus(sender As Object, e As EventArgs) Handles txtPercProvvSuArt.GotFocus
        Call YellowColor(txtPercProvvSuArt)
    End Sub

    Private Sub txtPercProvvSuArt_LostFocus(sender As Object, e As EventArgs) Handles txtPercProvvSuArt.LostFocus
        Call WhiteColor(txtPercProvvSuArt)
        ' An empty percentage is filled with 0 formatted with two decimals, so the field never
        ' leaves blank.
        If Len2(txtPercProvvSuArt.Text) = 0 Then
            txtPercProvvSuArt.Text = FormatNumber(0, 2)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Filters typing in the commission box to digits, comma, minus, backspace and code 24. Any
    ''' other key is turned into character 0 before it reaches the box.
    ''' </summary>
    Private Sub txtProvviggione_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtProvviggione.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' Codes 48 to 57 are the digits 0 to 9. Anything below 48 that is not one of the listed
        ' exceptions, and anything above 57, is blocked.
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," And e.KeyChar <> "-" Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        ' A dot is turned into a comma (44), so either key enters the decimal comma. For example,
        ' "12" followed by "." becomes "12,".
        If e.KeyChar = "." Then
            KeyAscii = 44
        End If
        ' A comma is refused as the first character. A second comma is refused once one already
        ' sits after position 0.
        If txtProvviggione.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0
        If KeyAscii = 44 And txtProvviggione.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)

    End Sub

    Private Sub btnLiquida_Click(sender As Object, e As EventArgs) Handles btnLiquida.Click
        LiquidaProvv()
    End Sub

    ''' <summary>
    ''' Settles the commissions selected in dgElencoProvv. Column 0 of each selected row is
    ''' collected, then frmLiquida opens in single or multiple mode, and the agent's list is
    ''' reloaded afterwards.
    ''' </summary>
    Public Sub LiquidaProvv()
        Dim IntElenco As Integer
        Dim i As Integer
        If dgElencoProvv.RowCount = 0 Then Exit Sub
        'Ripulisce la collection
        CollectionDocSelect.Clear()

        With dgElencoProvv.CurrentCell
            IntElenco = .RowIndex
            i = .ColumnIndex
        End With

        ' intElencoProvv ends up holding the ID of the last row enumerated. The single-settlement
        ' branch relies on this, since then it is the only selected row.
        For Each row As DataGridViewRow In dgElencoProvv.SelectedRows
            intElencoProvv = row.Cells(0).Value
            CollectionDocSelect.Add(intElencoProvv)
        Next

        Dim intIDDoc As Integer = dgElencoProvv.Item("IDDoc", IntElenco).Value

        ' Exactly one selected row uses the single-record entry point. Any other count, including
        ' zero, passes the whole collection to LiquidaProvvMUltipla.
        If CollectionDocSelect.Count = 1 Then
            Dim newFrm As New frmLiquida
            newFrm.LiquidaProvv(intElencoProvv)
            newFrm.ShowDialog()
        Else
            Dim newFrm As New frmLiquida
            newFrm.LiquidaProvvMUltipla(CollectionDocSelect)
            newFrm.ShowDialog()
        End If

        ' The list is reloaded after the modal dialog closes, so settled commissions show their
        ' new state.
        FiltraElencoProvvXIDAgente(CInt(txtIDAgente.Text))
        CollectionDocSelect.Clear()
    End Sub

    ''' <summary>
    ''' Double-clicking settles the row last entered, whose ID is tracked by RowEnter. A value of 0
    ''' means no row has been entered yet.
    ''' </summary>
    Private Sub dgElencoProvv_DoubleClick(sender As Object, e As EventArgs) Handles dgElencoProvv.DoubleClick
        If intElencoProvv = 0 Then Exit Sub
        Dim newFrm As New frmLiquida
        newFrm.LiquidaProvv(intElencoProvv)
        newFrm.ShowDialog()
        FiltraElencoProvvXIDAgente(CInt(txtIDAgente.Text))
    End Sub

    ''' <summary>
    ''' Keeps intElencoProvv pointing at the commission ID in column 0 of the row just entered.
    ''' </summary>
    Private Sub dgElencoProvv_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgElencoProvv.RowEnter
        intElencoProvv = CInt(dgElencoProvv.Item(0, e.RowIndex).Value)
    End Sub

    Private Sub txtLuogoDiNascita_GotFocus(sender As Object, e As EventArgs) Handles txtLuogoDiNascita.GotFocus
        Call YellowColor(txtLuogoDiNascita)
    End Sub

    Private Sub txtLuogoDiNascita_LostFocus(sender As Object, e As EventArgs) Handles txtLuogoDiNascita.LostFocus
        Call WhiteColor(txtLuogoDiNascita)
    End Sub

    ''' <summary>
    ''' Looks up the birthplace town from a list. If nothing is chosen, the trimmed typed text is
    ''' put back. Otherwise the town name is read by its ID.
    ''' </summary>
    Private Sub btnLuogoDiNascita_Click(sender As Object, e As EventArgs) Handles btnLuogoDiNascita.Click
        Try
            Dim strText As String
            intElementoSel = 0
            strText = Trim(txtLuogoDiNascita.Text)
            FiltraElencoComuni(Me, strText)
            If intElementoSel = 0 Or intElementoSel = 0 Then
                txtLuogoDiNascita.Text = strText
                Exit Sub
            Else
                Dim ds As DataSet = DSFiltraDatiComune("", intElementoSel)
                ' If several rows come back, the last row's "Comune" is the one left in the box.
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    txtLuogoDiNascita.Text = ds.Tables(0).Rows(i)("Comune")
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' On Enter, fills the town name directly when the typed text matches records. When it matches
    ''' none, it opens the town list filtered by that text. Other keys and an empty box do nothing.
    ''' </summary>
    Private Sub txtLuogoDiNascita_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLuogoDiNascita.KeyDown
        If Len2(txtLuogoDiNascita.Text) = 0 Then Exit Sub
        Dim strText As String = Trim(txtLuogoDiNascita.Text)
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If ContaNumRecord_Comuni(strText) <> 0 Then

                        Dim ds As DataSet = DSFiltraDatiComune(strText, 0)

                        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                            txtLuogoDiNascita.Text = ds.Tables(0).Rows(i)("Comune")
                        Next
                    Else
                        intElementoSel = 0
                        FiltraElencoComuni(Me, strText)
                        If intElementoSel = 0 Or intElementoSel = 0 Then Exit Sub

                        Dim ds As DataSet = DSFiltraDatiComune("", intElementoSel)

                        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                            txtLuogoDiNascita.Text = ds.Tables(0).Rows(i)("Comune")
                        Next
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the customer search dialog from the search box and passes the first character typed.
    ''' Backspace does nothing.
    ''' </summary>
    Private Sub txtRicerca_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRicerca.KeyDown
        Select Case e.KeyCode
            Case Keys.Down
                ' Down opens the dialog empty when txtRicerca is empty. Otherwise it opens
                ' with the current search text.
                If Len2(txtRicerca.Text) = 0 Then
                    ApriDLgRicerca(Nothing)
                    Exit Sub
                Else
                    ApriDLgRicerca(txtRicerca.Text)
                    Exit Sub
                End If
            Case Keys.Back
            Case Keys.Enter
                ApriDLgRicerca(Nothing)
            Case Keys.NumPad0 To Keys.NumPad9
                ' Numeric keypad key codes start at 96, so subtracting 48 gives the digit's
                ' character code. NumPad7 is 103, which becomes 55, the character "7".
                ApriDLgRicerca(Convert.ToChar(e.KeyCode - 48))
            Case Keys.A To Keys.Z, Keys.D0 To Keys.D9
                ' For letter and digit-row keys the key code equals the uppercase character code,
                ' so Keys.A (65) becomes "A".
                ApriDLgRicerca(Convert.ToChar(e.KeyCode))
        End Select

    End Sub

    Private Sub txtRicerca_MouseClick(sender As Object, e As MouseEventArgs) Handles txtRicerca.MouseClick
        ApriDLgRicerca(Nothing)
    End Sub

    Private Sub txtRicerca_GotFocus(sender As Object, e As EventArgs) Handles txtRicerca.GotFocus


        Call YellowColor(txtRicerca)
    End Sub

    Private Sub txtRicerca_LostFocus(sender As Object, e As EventArgs) Handles txtRicerca.LostFocus
        Call WhiteColor(txtRicerca)

    End Sub
    ''' <summary>
    ''' Opens the search dialog only if one is not already open, so repeated keystrokes don't stack
    ''' dialogs.
    ''' </summary>
    Public Sub ApriDLgRicerca(ByVal strCarattere As String)
        If VerificaFormAperto("dlgAnagrafica") = True Then Exit Sub
        intElementoSel = 0
        VisualizzaFormDlg(strCarattere)
    End Sub

    ''' <summary>
    ''' Opens the search dialog without checking whether one is already open.
    ''' </summary>
    Public Sub ricerca(ByVal strCarattere As String)
        Dim strRicercaPer As String = lblRicerca.Text
        intElementoSel = 0
        VisualizzaFormDlg(strCarattere)
    End Sub

    ''' <summary>
    ''' Shows dlgAnagrafica modelessly, owned by this form, at txtRicerca's coordinates with the
    ''' same width and a height of 300. The dialog is prefilled with the given text.
    ''' </summary>
    Public Sub VisualizzaFormDlg(ByVal strCarattere As String)

        Dim newfrmdlg As New dlgAnagrafica
        newfrmdlg.txtCercaXRagSociale.Text = strCarattere & ""

        ' Sposta il cursore subito dopo l'ultimo carattere
        newfrmdlg.txtCercaXRagSociale.SelectionStart = newfrmdlg.txtCercaXRagSociale.Text.Length

        Dim Xlbl As String = Recuperacoordinate_Oggetto(txtRicerca, "X")
        Dim Ylbl As String = Recuperacoordinate_Oggetto(txtRicerca, "Y")
        Dim Wlbl As Integer = txtRicerca.Width
        newfrmdlg.ClientSize = New Size(Wlbl, 300)
        newfrmdlg.Owner = Me
        newfrmdlg.Location = New Point(Xlbl, Ylbl)

        ' The arguments 0, 3 and "Rag Sociale" are passed through as they stand to the dialog's
        ' own setup.
        newfrmdlg.Visualizza(Me, 0, 3, "Rag Sociale")
        newfrmdlg.Show()
    End Sub

    ''' <summary>
    ''' The search dialog is placed from this form's coordinates, so moving the form closes it
    ''' instead of leaving it at its old position.
    ''' </summary>
    Private Sub Form_Agenti_Move(sender As Object, e As EventArgs) Handles Me.Move
        ChiusuraForm_PerNome("dlgAnagrafica")
    End Sub

    Public Sub FiltraMerceVendutaXAgente(ByVal intID_Agente As Integer)

    End Sub

    ''' <summary>
    ''' The VAT combo and its description button can be used only while the option is checked.
    ''' </summary>
    Private Sub opzSelezionaIVA_CheckedChanged(sender As Object, e As EventArgs) Handles opzSelezionaIVA.CheckedChanged
        If CBool(opzSelezionaIVA.Checked) = True Then
            CmbSelezionaIva.Enabled = True
            btnDescIVA.Enabled = True
        Else
            CmbSelezionaIva.Enabled = False
            btnDescIVA.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the VAT code list, reloads the combo and selects the chosen code. If nothing is
    ''' chosen, it restores the previous text. Any error is ignored.
    ''' </summary>
    Private Sub btnDescIVA_Click(sender As Object, e As EventArgs) Handles btnDescIVA.Click
        Try
            intElementoSel = 0
            Dim strText As String = CmbSelezionaIva.Text
            visCodiciIva(Me)
            PopolaCmbIva_SkAnagrafica()

            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strText) = 0 Then
                    CmbSelezionaIva.Text = vbNullString
                Else
                    CmbSelezionaIva.Text = strText
                End If
            Else
                CmbSelezionaIva.SelectedValue = intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Binds the combo to the VAT table. ValueMember IDCodiceIva lets SelectedValue be set from an
    ''' ID, as btnDescIVA_Click does.
    ''' </summary>
    Public Sub PopolaCmbIva_SkAnagrafica()
        Dim ds As DataSet = SQL_DSTabellaCodiciIva(Nothing)
        CmbSelezionaIva.DataSource = ds.Tables("TabellaCodiciIva")
        CmbSelezionaIva.DisplayMember = "Descrizione"
        CmbSelezionaIva.ValueMember = "IDCodiceIva"
    End Sub

    Private Sub cbdisabilita_CheckedChanged(sender As Object, e As EventArgs) Handles cbdisabilita.CheckedChanged
        If cbdisabilita.Checked = True Then
            cbdisabilita.ForeColor = Color.Salmon
        Else
            cbdisabilita.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Lets the user choose a commission category in a modal dialog, then loads its code and
    ''' description into the two text boxes.
    ''' </summary>
    Private Sub btnCategProvv_Click(sender As Object, e As EventArgs) Handles btnCategProvv.Click
        Dim newFrm As New DlgCategProvvigioni
        newFrm.Owner = Me
        newFrm.ShowDialog()
        ' A value of 0 after the dialog means no category was chosen.
        If intElementoSel = 0 Or intElementoSel = 0 Then Exit Sub
        Dim ds As New DataSet
        ds = cl._DataSet("SELECT * FROM TabCategoriaProvvigione WHERE IDCategProvv = '" & intElementoSel & "'", "TabCategoriaProvvigione")

        ' Null fields become empty text. If several rows match, the last one is shown.
        For n As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(n).Item("CodCategProvv") Is DBNull.Value Then
                txtCodCategProvv.Text = vbNullString
            Else
                txtCodCategProvv.Text = Trim(ds.Tables(0).Rows(n).Item("CodCategProvv"))
            End If
            If ds.Tables(0).Rows(n).Item("DescrizioneCategProvv") Is DBNull.Value Then
                txtDescrCategProvv.Text = vbNullString
            Else
                txtDescrCategProvv.Text = Trim(ds.Tables(0).Rows(n).Item("DescrizioneCategProvv"))
            End If
        Next
    End Sub


    ''' <summary>
    ''' Opens the category's condition details. A category code must be present; otherwise a warning
    ''' is shown.
    ''' </summary>
    Private Sub btnApriDettCondizioni_Click(sender As Object, e As EventArgs) Handles btnApriDettCondizioni.Click
        If Len2(txtCodCategProvv.Text) <> 0 Then
            Dim strCategProvv As String = Trim(txtCodCategProvv.Text)
            Dim nfrmCateg As New FrmDettCondizioni
            nfrmCateg.Owner = Me
            nfrmCateg.formChiamante = Me.Name
            nfrmCateg.strCategProvv = strCategProvv
            nfrmCateg.strDescrizioneCateg = Trim(txtDescrCategProvv.Text)
            nfrmCateg.ShowDialog()

        Else
            MessageBox.Show("Nessuna Categoria Associata" & vbCrLf & "Selezionare e associare prima una categoria all'agente", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub


    ''' <summary>
    ''' Clearing both boxes removes the category link from the form.
    ''' </summary>
    Private Sub lnkEliminaCatProvv_Click(sender As Object, e As EventArgs) Handles lnkEliminaCatProvv.Click
        txtCodCategProvv.Clear()
        txtDescrCategProvv.Clear()
    End Sub

    ''' <summary>
    ''' The three calculation-mode buttons act as one group. The chosen button shows img_select1,
    ''' the others img_SelectFalse, and txtTipoCalcoloProvv holds the mode key: "CategorieProvv",
    ''' "ProvvFissaAgente" or "ProvvPerArticolo".
    ''' </summary>
    Private Sub btnSelProvvPerCateg_Click(sender As Object, e As EventArgs) Handles btnSelProvvPerCateg.Click
        btnSelProvvPerCateg.BackgroundImage = My.Resources.img_select1
        btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
        btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse

        txtTipoCalcoloProvv.Text = "CategorieProvv"

    End Sub

    Private Sub btnSelCalcProvvFissa_Click(sender As Object, e As EventArgs) Handles btnSelCalcProvvFissa.Click
        btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
        btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_select1
        btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse

        txtTipoCalcoloProvv.Text = "ProvvFissaAgente"
    End Sub

    Private Sub btnSelCalcProvvSuArt_Click(sender As Object, e As EventArgs) Handles btnSelCalcProvvSuArt.Click
        btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
        btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
        btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_select1

        txtTipoCalcoloProvv.Text = "ProvvPerArticolo"
    End Sub

    ''' <summary>
    ''' Clicking the col_Elimina cell asks for confirmation, then deletes that ARTICOLI_AGENTE
    ''' record by its ID.
    ''' </summary>
    Private Sub dgProvvSuArticoli_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgProvvSuArticoli.CellClick

        If dgProvvSuArticoli.Rows.Count = 0 Then Exit Sub
        Dim intRiga As Integer = dgProvvSuArticoli.CurrentRow.Index
        Dim intCol As Integer = dgProvvSuArticoli.CurrentCell.ColumnIndex

        If dgProvvSuArticoli.Rows(intRiga).Cells("col_Elimina").ColumnIndex = intCol Then


            Try

                Dim resp As String = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
                Dim intIDRigaProvv As Integer = dgProvvSuArticoli.Item("ID", intRiga).Value
                Select Case resp

                    Case vbYes
                        Try
                            Dim cn As SqlConnection
                            Dim cmd As SqlCommand
                            Dim StrSQL As String
                            cn = New SqlConnection(DB_connessione.GetConnectionString())
                            Using cn
                                cn.Open()
                                StrSQL = ("DELETE FROM ARTICOLI_AGENTE  WHERE ID = @ID")
                                cmd = New SqlCommand(StrSQL, cn)
                                cmd.Parameters.AddWithValue("@ID", intIDRigaProvv)
                                ' Database errors during the delete are ignored. The grid row is still
                                ' removed and the grid reloaded, so the reload shows whether the
                                ' record really went.
                                cmd.ExecuteNonQuery()
                                cn.Close()
                            End Using
                        Catch ex As Exception

                        End Try
                        dgProvvSuArticoli.Rows.RemoveAt(intRiga)
                        FiltraElencoProvvSuArticoli(CInt(txtIDAgente.Text))

                    Case vbNo
                End Select

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If


    End Sub

    Private Sub txtPIVAF_MouseCaptureChanged(sender As Object, e As EventArgs) Handles txtPIVAF.MouseCaptureChanged

    End Sub

    Private Sub txtPIVAF_MouseWheel(sender As Object, e As MouseEventArgs) Handles txtPIVAF.MouseWheel

    End Sub

    Private Sub txtPIVAF_TextChanged(sender As Object, e As EventArgs) Handles txtPIVAF.TextChanged


    End Sub
End Class
