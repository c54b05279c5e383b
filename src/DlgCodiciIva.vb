Imports System.Data.SqlClient

''' <summary>
''' Lets the user maintain the VAT code table through a grid bound to a DataSet, plus three edit
''' boxes and buttons, and lets another screen pick a code through the shared intElementoSel value.
''' The Registra flag switches the Save button between insert mode (set by Nuovo) and edit mode (set
''' by clicking a grid row), and intIDCodiceIva follows the selected row so update, delete and
''' selection act on it. Every write goes straight to SQL Server and is followed by VisTutto, which
''' rebinds the grid. Zero-rate codes are stored with Natura "Non Associato", shown as a
''' "Seleziona..." link, and double-clicking that link opens DlgRegimiFiscali to store a nature code
''' on the row.
''' </summary>
Public Class DlgCodiciIva
    ''' <summary>
    ''' True only after SelezionaVoce has picked a row; FormClosing uses it to decide whether
    ''' intElementoSel keeps the picked ID.
    ''' </summary>
    Private VoceSelezionata As Boolean
    ''' <summary>
    ''' ID of the row being edited or deleted; 0 (which is also what Nothing becomes for an Integer)
    ''' means no row is loaded.
    ''' </summary>
    Private intIDCodiceIva As Integer
    Private numriga As Integer
    Private esito As Boolean

    ''' <summary>
    ''' True while Save inserts a new code, False while it updates the clicked row.
    ''' </summary>
    Private Registra As Boolean

    Private Sub DlgCodiciIva_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The dialog always returns OK, so callers tell a real choice from a cancel by
        ' intElementoSel being 0. This also clears any codifica ID left in intElementoSel by the
        ' Natura dialog.
        If VoceSelezionata = False Then intElementoSel = 0
        DialogResult = DialogResult.OK
    End Sub

    Private Sub DlgCodiciIva_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        dgGrid.RowTemplate.Height = 22
        intElementoSel = 0
        ' Binding the grid raises RowEnter, which loads the first row's ID; Nuovo runs afterwards
        ' so the form opens in insert mode with that ID cleared.
        VisTutto()
        Registra = True
        Nuovo()
    End Sub

    Public Sub VisTutto()
        Filtra_TabellaCodiciIva()
    End Sub

    Public Sub Filtra_TabellaCodiciIva(Optional ByVal strID As String = Nothing)
        ' Columns come only from the designer, matched by DataPropertyName, so the DataSet must
        ' carry columns with those names.
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = SQL_DSTabellaCodiciIva(strID)
        dgGrid.DataMember = "TabellaCodiciIva"
    End Sub

    Public Sub InserisciModificaRiga()
        Dim CheckNum As String
        Dim numRiga As Integer
        If dgGrid.RowCount = 0 Then
            numRiga = 0
        Else
            numRiga = dgGrid.CurrentRow.Index()
        End If
        ' When this check returns False nothing is saved and no message is shown.
        If verificaPrivilegi(32, intIDUtenteConnesso) Then
            'REGISTRO NUOVA RIGA
            If Registra = True Then
                ' In insert mode no ID is passed to the duplicate check; in edit mode the current
                ' row's ID is passed.
                If SQL_VerEsistenzaCodiceIva(txtCodice.Text, Nothing) = True Then
                    MessageBox.Show("Codice Iva esistente!", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtCodice.Focus()
                    Exit Sub
                Else
                    SQL_InserisciInTabellaCodiciIva()
                    If esito = False Then Exit Sub
                    VisTutto()
                    txtCodice.Clear()
                    txtAliquota.Clear()
                    txtDescrizione.Clear()
                    txtCodice.Focus()
                    ' Runs after the rebind so the new row, appended at the end, becomes the
                    ' current one.
                    SpostaUltimoRecord()
                    Nuovo()
                End If

            Else
                CheckNum = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
                Select Case CheckNum
                    Case DialogResult.Yes
                        If SQL_VerEsistenzaCodiceIva(txtCodice.Text, intIDCodiceIva) = True Then
                            MessageBox.Show("Codice Iva esistente!", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            txtCodice.Focus()
                            Exit Sub
                        Else
                            SQL_ModificaInTabellaCodiciIva()
                        End If

                    Case DialogResult.No
                End Select
            End If
        End If

    End Sub

    Sub SQL_InserisciInTabellaCodiciIva()
        esito = False
        Try
            Dim Predefinita As Boolean = False
            '*******
            'Setto le variabili
            '*******
            Dim strCodiceIva As String = Trim(txtCodice.Text)
            Dim strAliquotaIva As Decimal = Convert.ToDecimal(txtAliquota.Text)
            Dim strDescrizione As String = Trim(txtDescrizione.Text)
            '*******

            Dim strSQL As String = "INSERT INTO TabellaCodiciIva ([CodiceIva], [AliquotaIva], [Descrizione], [predefinita],[Natura], [AswCodIVA]) VALUES (@CodiceIva, @AliquotaIva, @Descrizione, @predefinita, @Natura, @AswCodIVA) "
            ' An empty box gives Nothing, which for a Decimal is 0, so it is stored as a zero
            ' rate.
            If Len2(txtAliquota.Text) = 0 Then
                strAliquotaIva = Nothing
            Else
                strAliquotaIva = Convert.ToDecimal(txtAliquota.Text)
            End If

            'apro la connessione
            Using con As New SqlConnection(DB_connessione.GetConnectionString())
                Dim comm As New SqlCommand(strSQL, con)
                With comm
                    .Parameters.AddWithValue("@CodiceIva", strCodiceIva)
                    .Parameters.AddWithValue("@AliquotaIva", strAliquotaIva)
                    .Parameters.AddWithValue("@Descrizione", strDescrizione)
                    .Parameters.AddWithValue("@predefinita", Predefinita)
                    .Parameters.AddWithValue("@AswCodIVA", "")
                    ' A zero rate, e.g. "0", stores Natura "Non Associato", which the grid then
                    ' shows as the "Seleziona..." link; any other rate, e.g. "22", stores an empty
                    ' Natura and AswCodIVA.
                    If strAliquotaIva = 0 Then
                        .Parameters.AddWithValue("@Natura", "Non Associato")
                    Else
                        .Parameters.AddWithValue("@Natura", "")
                    End If
                End With

                Try
                    con.Open()
                    Dim rowsAffected As Integer = comm.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    esito = True
                    con.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            End Using

            VisTutto()
            'Evidenzio l'ultima riga
            Dim numriga As Integer = dgGrid.Rows.Count - 1
            ' Column 1 is used because column 0 (the ID) is hidden and cannot become the current
            ' cell.
            dgGrid.CurrentCell = dgGrid.Item(1, numriga)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Sub SQL_ModificaInTabellaCodiciIva()
        If dgGrid.RowCount = 0 Then Exit Sub
        If intIDCodiceIva = 0 Or intIDCodiceIva = Nothing Then Exit Sub

        Dim numriga As Integer
        '*******
        'Setto le variabili
        '*******
        Dim strCodiceIva As String = Trim(txtCodice.Text)
        Dim strAliquotaIva As Decimal = Convert.ToDecimal(txtAliquota.Text)
        Dim strDescrizione As String = Trim(txtDescrizione.Text)
        ' Row index is captured before the rebind and reselected afterwards, which assumes the
        ' reload keeps the same row order.
        numriga = dgGrid.CurrentRow.Index()
        '*******

        Dim strSQL As String = "UPDATE TabellaCodiciIva SET [CodiceIva] = @CodiceIva ,[AliquotaIva] = @AliquotaIva ,[Descrizione] = @Descrizione  WHERE IDCodiceIva = @IDCodiceIva"
        Using con As New SqlConnection(DB_connessione.GetConnectionString())
            Dim comm As New SqlCommand(strSQL, con)
            With comm
                .Parameters.AddWithValue("@CodiceIva", strCodiceIva)
                .Parameters.AddWithValue("@AliquotaIva", strAliquotaIva)
                .Parameters.AddWithValue("@Descrizione", strDescrizione)
                .Parameters.AddWithValue("@IDCodiceIva", intIDCodiceIva)

            End With
            Try
                con.Open()
                comm.ExecuteNonQuery()
                con.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)

            End Try
        End Using

        VisTutto()
        dgGrid.CurrentCell = dgGrid.Item(1, numriga)
        txtID.Text = intIDCodiceIva
    End Sub

    Sub EliminaRigaCorrente()
        'CHIEDO SE VOGLIO ELIMINARE LA RIGA CORRENTE/PRENDO VALORI DELLA RIGA CORRENTE/ELIMINO DA TabellaCodiciIva
        If intIDCodiceIva = 0 Or intIDCodiceIva = Nothing Then Exit Sub
        If verificaPrivilegi(32, intIDUtenteConnesso) Then
            Dim CheckNum As String
            CheckNum = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
            Select Case CheckNum
                Case DialogResult.Yes
                    'ELIMINO LA RIGA CORRENTE
                    Dim numriga As Integer = dgGrid.CurrentRow.Index ' riga selezionata nella griglia
                    ' The confirmed row is deleted by its ID, not by its grid position.
                    SQL_Elimina_InTabellaCodiciIva(intIDCodiceIva)
                    VisTutto()
                    If numriga > dgGrid.RowCount - 1 Then numriga = dgGrid.RowCount - 1
                    If numriga >= 0 Then dgGrid.CurrentCell = dgGrid.Item(1, numriga)
                    txtDescrizione.Clear()
                    ' Clearing the ID and calling Nuovo puts the form back in insert mode, so a
                    ' second press of Delete exits at the ID check.
                    intIDCodiceIva = Nothing
                    Nuovo()
                Case DialogResult.No
                    'non elimino riga corrente
            End Select
        End If
    End Sub

    Private Sub DBGridCodiciIVA_Click(sender As Object, e As EventArgs) Handles dgGrid.Click
        If dgGrid.RowCount = 0 Then Exit Sub
        ' A click switches to edit mode and loads the row into the boxes; the Save button is
        ' relabelled to match.
        Registra = False
        Dim riga As Integer = dgGrid.CurrentRow.Index()
        ' Column 0 is the hidden IDCodiceIva, 1 the code and 3 the description; the rate is read
        ' by column name.
        intIDCodiceIva = Convert.ToInt32(dgGrid.Item(0, riga).Value)

        txtID.Text = Convert.ToInt32(dgGrid.Item(0, riga).Value)
        txtCodice.Text = dgGrid.Item(1, riga).Value
        txtAliquota.Text = Convert.ToString(dgGrid.Item("AliquotaIva", riga).Value)
        txtDescrizione.Text = Convert.ToString(dgGrid.Item(3, riga).Value)
        btnInsert.Text = "Modifica"

    End Sub

    Private Sub DGridCodiciIVA_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        ' Keeps intIDCodiceIva in step with keyboard moves and rebinds, and leaves Registra
        ' unchanged. In edit mode the boxes follow the row too, so Save writes the row's own values.
        intIDCodiceIva = Convert.ToInt32(dgGrid.Item(0, e.RowIndex).Value)
        txtID.Text = Convert.ToInt32(dgGrid.Item(0, e.RowIndex).Value)
        If Registra = False Then
            txtCodice.Text = dgGrid.Item(1, e.RowIndex).Value
            txtAliquota.Text = Convert.ToString(dgGrid.Item("AliquotaIva", e.RowIndex).Value)
            txtDescrizione.Text = Convert.ToString(dgGrid.Item(3, e.RowIndex).Value)
        End If
    End Sub

    Private Sub txtCodice_GotFocus(sender As Object, e As EventArgs) Handles txtCodice.GotFocus
        YellowColor(txtCodice)
    End Sub

    Private Sub txtCodice_LostFocus(sender As Object, e As EventArgs) Handles txtCodice.LostFocus
        WhiteColor(txtCodice)
    End Sub

    Private Sub txtAliquota_GotFocus(sender As Object, e As EventArgs) Handles txtAliquota.GotFocus
        YellowColor(txtAliquota)
    End Sub

    Private Sub txtAliquota_LostFocus(sender As Object, e As EventArgs) Handles txtAliquota.LostFocus
        WhiteColor(txtAliquota)
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Public Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()
        intIDCodiceIva = Nothing
        txtID.Clear()
        txtCodice.Focus()
    End Sub

    Private Sub PulisciCampi()
        txtCodice.Clear()
        txtAliquota.Clear()
        txtDescrizione.Clear()
    End Sub

    Sub SpostaUltimoRecord()
        Dim Ultimoriga As Integer = dgGrid.RowCount - 1 'ultima riga della griglia
        dgGrid.CurrentCell = dgGrid.Item(1, Ultimoriga)
    End Sub

    Sub SelezionaVoce()
        ' With an empty grid nothing is picked and intElementoSel keeps its value.
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True
        End If
        numriga = dgGrid.CurrentRow.Index
        intElementoSel = dgGrid.Item(0, numriga).Value

        ' Opened from one of these three owners the dialog stays open after picking; from any
        ' other owner it closes at once with the picked ID.
        If Owner.Name <> "PannelloPrincipale" And Owner.Name <> "Form_Documenti" And Owner.Name <> "GenFattSelezionate" Then
            Me.Close()
        End If

    End Sub

    Private Sub txtAliquota_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAliquota.KeyPress
        ' Filters keys by ASCII code: digits 48-57 pass, as do backspace (8), comma (44), period
        ' (46) and Ctrl+C, Ctrl+V, Ctrl+X (3, 22, 24); anything else becomes 0 and is dropped.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And Not KeyAscii = 24 And Not KeyAscii = 8 And Not KeyAscii = 44 And Not KeyAscii = 46 And Not KeyAscii = 3 And Not KeyAscii = 22 Then
            KeyAscii = 0

        ElseIf KeyAscii > 57 Then

            KeyAscii = 0
        End If

        ' A period is turned into a comma, so "5" then "." gives "5,"; typing "." again in "5,2"
        ' yields 44 with a comma already present and is dropped, allowing one separator.
        If e.KeyChar = "." Then KeyAscii = 44

        If KeyAscii = 44 And Me.txtAliquota.Text.IndexOf(",") >= 0 Then
            KeyAscii = 0
        End If

        If KeyAscii = 22 Then
            ' A paste is only let through when the clipboard text is numeric.
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                KeyAscii = 0
            End If
        End If
        e.KeyChar = Chr(KeyAscii)

    End Sub

    Private Sub dgGrid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgGrid.CellFormatting
        Try
            Dim rowIndex As Integer = e.RowIndex
            Dim ColIndex As Integer = e.ColumnIndex

            ' Header cells (row index -1) are left alone.
            If rowIndex < 0 Then
                e.FormattingApplied = True
                Exit Sub
            End If

            'imposto il valore della stringa natura
            Dim row As DataGridViewRow
            row = dgGrid.Rows(rowIndex)
            Dim val As Decimal = CDec(dgGrid("AliquotaIva", rowIndex).Value)

            Dim strNatura As String
            If Not IsDBNull(dgGrid("colNatura", rowIndex).Value) Then
                strNatura = dgGrid("colNatura", rowIndex).Value
            Else
                strNatura = ""
            End If

            ' Only zero-rate rows still marked "Non Associato" get the grey "Seleziona..." text;
            ' the cell value itself is replaced, not only its display.
            If val = 0 And strNatura = "Non Associato" Then
                dgGrid.Rows(rowIndex).Cells("colNatura").Style.BackColor = Color.LightGray
                dgGrid("colNatura", rowIndex).Value = "Seleziona..."

            End If

        Catch exc As Exception
        End Try
    End Sub

    Private Sub dgGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.CellDoubleClick

        If dgGrid.Rows.Count = 0 Then Exit Sub

        Dim riga As Integer = dgGrid.CurrentRow.Index
        Dim numColonna As Integer = dgGrid.CurrentCell.ColumnIndex
        Dim idRow As Integer = CInt(dgGrid("IDCodiceIva", riga).Value)

        Dim val As Decimal = CDec(dgGrid("AliquotaIva", riga).Value)

        ' A double-click on the Natura column is handled here and never picks the row; on a
        ' non-zero rate it does nothing.
        If dgGrid.Rows(riga).Cells("colNatura").ColumnIndex = numColonna Then

            If val = 0 Then
                Dim DialogNaturaFattPA = New DlgRegimiFiscali()
                With DialogNaturaFattPA
                    .Owner = Me
                    .Text = "Associa codici Natura - Fatturazione Elettronica"
                    ' The nature dialog is limited to codifiche of type 'N'.
                    .clFatt.DSTabCodificaFattPA("WHERE TipoCodifica = 'N'")

                    DialogNaturaFattPA.ShowDialog()

                    ' After the dialog closes, intElementoSel is read as the chosen IDCodifica; 0
                    ' means nothing was chosen and the row is left as it was.
                    If intElementoSel = 0 Or intElementoSel = Nothing Then Exit Sub

                    'recupero valore ove ho doppio click
                    Dim sql As String = "SELECT Codifica FROM TabCodificaFattPA WHERE IDCodifica='" & intElementoSel & "'"
                    Dim sqlAsw As String = "SELECT AswCodIVA FROM TabCodificaFattPA WHERE IDCodifica='" & intElementoSel & "'"
                    Dim col_natura As String = cl.sqlScalar_str(sql)
                    Dim col_AswCodIVA As String = cl.sqlScalar_str(sqlAsw)

                    'setto record ove ho fatto doppio click
                    cl._sql_comando("UPDATE TabellaCodiciIva SET [Natura] = '" & Replace(col_natura, "'", "''") & "' WHERE IDCodiceIva ='" & idRow & "'", "")
                    cl._sql_comando("UPDATE TabellaCodiciIva SET [AswCodIVA] = '" & Replace(col_AswCodIVA, "'", "''") & "' WHERE IDCodiceIva ='" & idRow & "'", "")

                    ' Both cells are set directly instead of rebinding, so the selection and
                    ' scroll position stay where they were.
                    dgGrid("colNatura", riga).Value = col_natura

                    dgGrid("col_AswCodIVA", riga).Value = col_AswCodIVA


                End With
                Exit Sub
            End If

        Else
            ' A double-click on any other column picks the row, as the Scegli button does.
            SelezionaVoce()
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        VisTutto()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SelezionaVoce()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        ' Description, code and rate must all be non-empty before the save runs, checked in that
        ' order with focus moved to the first empty box.
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If
        If Len2(txtCodice.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire il Codice!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCodice.Focus()
            Exit Sub
        End If
        If Len2(txtAliquota.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire l'Aliquota!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtAliquota.Focus()
            Exit Sub
        End If

        ' A failed duplicate check is shown and nothing is saved.
        Try
            InserisciModificaRiga()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        If dgGrid.RowCount = 0 Then
            Exit Sub
        End If
        Dim idCodice As Integer = intIDCodiceIva
        ' The row is offered for deletion only when SQL_ConsentiEliminCodiciIva returns True for
        ' the current ID.
        If SQL_ConsentiEliminCodiciIva(idCodice) = True Then EliminaRigaCorrente()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Close()
    End Sub

    Private Sub txtCodice_TextChanged(sender As Object, e As EventArgs) Handles txtCodice.TextChanged

    End Sub

End Class
