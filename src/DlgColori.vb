Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' Shows the colour catalogue in a grid, filtered by description text, by the category chosen in
''' the combo and, when chkAssociati is ticked, by colours associated with the article in _intIDArt.
''' Users add, edit and delete colours, and tick which colours belong to that article and the size
''' in _intIDTaglia. Load fills the category combo, preselects the article's stored category and
''' runs Filtra_Colori, which binds the grid to a fresh DataSet and then calls UpdateDgrid to set
''' each row's unbound check from TabColoriAbilitatiXTaglie. RowEnter keeps intIDColore and numRiga
''' on the current colour; delete, edit and the association clicks all rely on them.
''' </summary>
Public Class DlgColori

    ''' <summary>
    ''' When 1, Load relabels btnOK as "Aggiungi" with the add icon; any other value leaves the
    ''' button as the designer built it.
    ''' </summary>
    Public InsVarianteColInDg As Integer
    ''' <summary>
    ''' Size whose associations are shown and edited; 0 hides the check column at load, and the
    ''' association queries then match IDTaglia '0'.
    ''' </summary>
    Public _intIDTaglia As Integer
    ''' <summary>
    ''' Article used in every association query, and whose ARTICOLI.IDCategoriaColore is read at
    ''' load and written when a colour is associated.
    ''' </summary>
    Public _intIDArt As Integer
    ''' <summary>
    ''' Set to True only by SelezionaVoce; while it stays False, FormClosing clears intElementoSel.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    ''' <summary>
    ''' IDColore of the row last entered; delete, edit and the new/edit dialog use it, and it is
    ''' reset to 0 after a delete.
    ''' </summary>
    Dim intIDColore As Integer
    ''' <summary>
    ''' True right after load (insert mode) and False once any row is entered; InserisciModificaRiga
    ''' takes its own parameter of the same name, which hides this field inside that method.
    ''' </summary>
    Dim Registra As Boolean
    Dim CampiOK As Boolean
    ''' <summary>
    ''' Index of the row last entered; OpenDlgNew_Update reads it and falls back to the current row
    ''' when it is out of range.
    ''' </summary>
    Dim numRiga As Integer
    ''' <summary>
    ''' True only while PopolaSceltaCategColori rebinds the combo, so SelectedIndexChanged does not
    ''' react to the intermediate selections that rebinding produces.
    ''' </summary>
    Private _caricamentoCategorieColori As Boolean = False

    Private Sub DlgColori_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus goes to the filter box once the form is visible, so typing starts filtering at
        ' once.
        txtFiltroColore.Focus()
    End Sub

    Private Sub DlgCategoriaArticoli_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' RowEnter writes every entered colour into intElementoSel, so unless SelezionaVoce
        ' confirmed a choice the value is cleared to 0 on close.
        If Not VoceSelezionata Then
            intElementoSel = 0
        End If

        txtID.Text = Nothing
    End Sub

    ''' <summary>
    ''' The order matters: categories must be bound before SelectedValue can be set, and
    ''' Filtra_Colori must run after the category is chosen so the grid is filtered by it.
    ''' </summary>
    Private Sub DlgCategoriaArticoli_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.Icon = VariabiliGlobali.IconaProgramma
        dgGrid.RowTemplate.Height = 22

        Dim intIDCategColore As Integer

        ' With no size there is nothing to associate, so the check column is hidden.
        If _intIDTaglia = 0 Then
            HideColumn_colSeleziona()
        End If

        Call PopolaSceltaCategColori()

        ' Preselect the article's current color category in the picker.
        intIDCategColore = VariabiliGlobali.cl._sqlScalar_int(String.Format("SELECT IDCategoriaColore FROM ARTICOLI WHERE IDArticolo = {0}", _intIDArt), Nothing)
        ' A value of 0 leaves the combo on whatever item binding selected, and the grid is
        ' filtered by that category.
        If intIDCategColore <> 0 Then
            cmbCategoriaColori.SelectedValue = intIDCategColore
        End If
        ' The ID box is refreshed explicitly after the programmatic selection, because
        ' SelectionChangeCommitted only fires for user choices.
        AggiornaTxtIDCategColoreDaCombo()

        Call Filtra_Colori()

        ' Insert mode until a row is entered; RowEnter switches it to False.
        Registra = True

        ' Only the button's image, size and text change here; its visibility stays as the designer
        ' set it.
        If InsVarianteColInDg = 1 Then
            Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(DlgColori))
            btnOK.Image = My.Resources.w10_add_25px
            btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            btnOK.Cursor = System.Windows.Forms.Cursors.Hand
            btnOK.Name = "btnOK"
            btnOK.Size = New System.Drawing.Size(88, 30)
            btnOK.Text = "Aggiungi"
        End If

        Call UpdateDgrid()

    End Sub


    ''' <summary>
    ''' Hides the check column by name, so the column's position in the grid does not matter.
    ''' </summary>
    Sub HideColumn_colSeleziona()
        dgGrid.Columns.Item("colAssocia").Visible = False
    End Sub

    ''' <summary>
    ''' Fires only when the user commits a choice, so code that sets SelectedValue itself must call
    ''' Filtra_Colori on its own, as Load and btnCategColori_Click do.
    ''' </summary>
    Private Sub cmbCategoriaColori_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbCategoriaColori.SelectionChangeCommitted
        AggiornaTxtIDCategColoreDaCombo()
        Filtra_Colori()
    End Sub


    Private Sub txtFiltroColore_TextChanged(sender As Object, e As EventArgs) Handles txtFiltroColore.TextChanged
        ' Every keystroke queries the database again and rebinds the grid.
        Filtra_Colori()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the colour from TabColori and all of its rows in
    ''' TabColoriAbilitatiXTaglie, for every article and size, and refilters.
    ''' </summary>
    Sub EliminaRigaCorrente()

        Try
            ' For an Integer, comparing with Nothing is the same as comparing with 0, so both
            ' tests only skip when no colour is current.
            If intIDColore = Nothing Or intIDColore = 0 Then Exit Sub

            Dim MessaggioConfDel As String = 0
            ' DialogResult.Yes and vbYes both have the value 6, and both sides are compared as the
            ' text "6"; No gives "7" and does nothing.
            MessaggioConfDel = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)

            Select Case MessaggioConfDel
                Case CStr(vbYes)
                    Dim rigaCorr As Integer
                    ' The index is taken before the deletes, while the grid still shows the old
                    ' data, so the current cell can be set back to the same position.
                    rigaCorr = dgGrid.CurrentRow.Index
                    ' Each delete opens its own connection; if the first one throws, the catch
                    ' shows the message and the second delete does not run.
                    Call SQL_Elimina_InTabColori(intIDColore)
                    Call SQL_Elimina_InTabColoriAbilitatiXTaglie(intIDColore)
                    dgGrid.CurrentCell = dgGrid.Item("DescrColore", rigaCorr)
                    Call Filtra_Colori()
                    ' Cleared after the refilter, so another delete has no colour to act on until
                    ' the user enters a row again.
                    intIDColore = 0
                Case CStr(vbNo)
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Opens, runs and closes its own connection; the integer id is appended to the text, so 12
    ''' gives "DELETE FROM TabColori  WHERE IDColore = 12".
    ''' </summary>
    Sub SQL_Elimina_InTabColori(intID As Integer)

        Dim SQLStmt As String
        Dim cmd1 As SqlCommand

        Using cn1 As New SqlConnection(GetConnectionString)
            cn1.Open()

            SQLStmt = "DELETE FROM TabColori  WHERE IDColore = " & intID

            cmd1 = New SqlCommand(SQLStmt, cn1)

            cmd1.ExecuteNonQuery()
            cn1.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Removes every association of the colour, across all articles and sizes, not just the current
    ''' ones.
    ''' </summary>
    Sub SQL_Elimina_InTabColoriAbilitatiXTaglie(intID As Integer)

        Dim SQLStmt As String
        Dim cn1 As New SqlConnection(GetConnectionString)
        Dim cmd1 As SqlCommand

        cn1.Open()

        SQLStmt = "DELETE FROM TabColoriAbilitatiXTaglie  WHERE IDColore = " & intID

        cmd1 = New SqlCommand(SQLStmt, cn1)

        cmd1.ExecuteNonQuery()
        cn1.Close()
    End Sub

    Sub SpostaUltimoRecord()
        Dim MaxValue As Integer

        ' On an empty grid MaxValue is -1 and the indexer throws.
        MaxValue = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid.Item("DescrColore", MaxValue)
    End Sub

    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        ' Guards against the event firing while the grid has no rows.
        If dgGrid.RowCount = 0 Then Exit Sub
        ' The hidden ID column feeds both intElementoSel, which the caller can read after close,
        ' and intIDColore, which this form's delete and edit use.
        intElementoSel = dgGrid.Item("IDcolore_", e.RowIndex).Value
        intIDColore = dgGrid.Item("IDcolore_", e.RowIndex).Value

        txtID.Text = intIDColore

        numRiga = 0
        numRiga = e.RowIndex

        PopolaTextBox()
        ' Entering a row switches the save button to edit mode; Registra stays False from then on.
        btnSaveUpdate.Text = "Modifica"
        Registra = False

    End Sub
    ''' <summary>
    ''' Reads the colour again from TabColori by intIDColore and writes its IDColore into the hidden
    ''' txtID; if no row comes back, txtID keeps the value RowEnter put there.
    ''' </summary>
    Sub PopolaTextBox()
        Dim ds1 As DataSet
        Dim i As Integer

        If intIDColore = Nothing Then
            txtID.Text = Nothing
        End If

        ds1 = SQL_DSTabColori(" WHERE IDColore = " & intIDColore & " ", Nothing)

        For i = 0 To ds1.Tables(0).Rows.Count - 1
            txtID.Text = ds1.Tables(0).Rows(i)("IDColore")
        Next
        ds1 = Nothing

    End Sub
    Private Sub PulisciCampi()
        txtID.Clear()

    End Sub

    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
        ' The Delete key calls EliminaRigaCorrente only after the same SQL_ConsentiEliminaColore
        ' check that btnDel_Click makes first.
        If e.KeyCode = Keys.Delete AndAlso ModSQl_VerificaEliminazione.SQL_ConsentiEliminaColore(intIDColore) Then
            Call EliminaRigaCorrente()
        End If
    End Sub

    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick

    End Sub

    Sub SelezionaVoce()

        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            ' Acts only when the current cell is in the colour's description column; the id is
            ' then read from column 0, which is IDcolore_.
            If dgGrid.CurrentCell.ColumnIndex = DescrColore.Index Then
                ' Setting this before Close keeps FormClosing from clearing intElementoSel.
                VoceSelezionata = True
                numRiga = dgGrid.CurrentRow.Index
                intElementoSel = dgGrid.Item(0, numRiga).Value
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SelezionaVoce()
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Dim Elimina As Boolean

        If dgGrid.Rows.Count = 0 Then Exit Sub

        ' The delete confirmation only appears when ModSQl_VerificaEliminazione allows it for
        ' intIDColore; otherwise the click does nothing.
        Elimina = ModSQl_VerificaEliminazione.SQL_ConsentiEliminaColore(intIDColore)

        If Elimina Then
            Call EliminaRigaCorrente()
        Else
            Exit Sub
        End If

    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub


    Private Sub txtFiltroColore_GotFocus(sender As Object, e As EventArgs) Handles txtFiltroColore.GotFocus
        ' Yellow while focused and white when focus leaves, so the active filter box stands out.
        txtFiltroColore.BackColor = Color.Yellow
    End Sub

    Private Sub txtFiltroColore_LostFocus(sender As Object, e As EventArgs) Handles txtFiltroColore.LostFocus
        txtFiltroColore.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Writes new values into one grid row in place, without querying the grid's data again; only
    ''' the category name is read from the database, for example IDCategColore 3 runs "WHERE id
    ''' ='3'" and puts the returned name in the Categoria column.
    ''' </summary>
    Sub AggiornaRigaDg(_rowIndex As Integer, strDescrizione As String, strHexColore As String, IDCategColore As Integer)

        dgGrid.Item("DescrColore", _rowIndex).Value = strDescrizione
        dgGrid.Item("HexColor", _rowIndex).Value = strHexColore
        dgGrid.Item("IDCategColore", _rowIndex).Value = IDCategColore

        Dim strCategColore As String = cl.sqlScalar_str("SELECT CategoriaColore FROM TabCategoriaColori WHERE id ='" & IDCategColore & "'")

        dgGrid.Item("CategoriaColore", _rowIndex).Value = strCategColore

    End Sub

    ''' <summary>
    ''' Insert path: it saves, refilters, then selects the row whose IDColore equals MAX(IDColore).
    ''' Edit path: it confirms and updates the colour in intIDColore.
    ''' </summary>
    Sub InserisciModificaRiga(txtDescrizione As String, codColore As String, intIDCategColore As Integer, Registra As Boolean)

        Dim MessaggioConfMod As String
        Dim rigaCorr As Integer
        Dim ultimoID As Integer
        Dim i As Integer

        ' rigaCorr stays 0 on an empty grid, because CurrentRow would be Nothing there.
        If Not dgGrid.RowCount = 0 Then
            rigaCorr = dgGrid.CurrentRow.Index
        End If

        If Registra Then
            Call SQL_InserisciInTabColori(txtDescrizione, codColore, intIDCategColore)
            Call Filtra_Colori()
            txtID.Clear()
            ' Read after the insert, so the selected row is the one with the highest IDColore in
            ' TabColori.
            ultimoID = SQL_UltimoIDColore()
            i = 0
            dgGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            ' i advances alongside the For Each, so Rows(i) is the same row as fila.
            For Each fila As DataGridViewRow In dgGrid.Rows
                If dgGrid.Rows(i).Cells("IDcolore_").Value = ultimoID Then
                    dgGrid.Item(dgGrid.Columns("DescrColore").Index, i).Selected = True
                End If
                i = i + 1
            Next

        Else
            MessaggioConfMod = 0
            ' The same text compare as the delete confirmation: "6" for Yes, "7" for No.
            MessaggioConfMod = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)

            Select Case MessaggioConfMod
                Case CStr(vbYes)
                    Call SQL_ModificaInTabColori(txtDescrizione, codColore, intIDCategColore)
                Case CStr(vbNo)
            End Select
        End If

    End Sub


    Private Sub dgGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.CellContentClick

        ' Any content click, whether on the checkbox or on the edit image, goes to one handler,
        ' which uses the current cell's column to decide what to do.
        Call InsertIntoTabColoriAbilitatiXTaglie()

    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        ' New mode: the dialog receives the combo's category and cannot change it.
        OpenDlgNew_Update(True)
    End Sub

    Private Sub btnSaveUpdate_Click(sender As Object, e As EventArgs) Handles btnSaveUpdate.Click
        ' Edit needs a current row, so an empty grid does nothing.
        If dgGrid.Rows.Count = 0 Then Exit Sub
        OpenDlgNew_Update(False)
    End Sub

    ''' <summary>
    ''' Adds one row per size in TabTaglie for intIDColore, all with Abilitato False, then sets
    ''' Abilitato True for _intIDTaglia when it is nonzero. The Boolean is joined into the text as
    ''' 'True' or 'False', which SQL Server converts to a bit.
    ''' </summary>
    Sub SQL_InserisciInTabColoriAbilitatiXTaglie()
        Dim strSQL As String
        Dim ds1 As DataSet
        Dim i As Integer
        Dim IDtaglia As Integer
        Dim Abilitato As Boolean

        strSQL = "SELECT * FROM TabTaglie"
        ds1 = cl._DataSet(strSQL, "TabTaglie")

        For i = 0 To ds1.Tables(0).Rows.Count - 1
            IDtaglia = ds1.Tables(0).Rows(i)("IDTaglia")
            Abilitato = False
            strSQL = "INSERT INTO TabColoriAbilitatiXTaglie ([IDColore], [IDTaglia], [Abilitato]) VALUES ('" & intIDColore & "','" & IDtaglia & "','" & Abilitato & "');"
            cl._sql_comando(strSQL, "")
        Next

        If _intIDTaglia <> 0 Then
            Abilitato = True
            cl._sql_comando("UPDATE TabColoriAbilitatiXTaglie SET Abilitato = '" & Abilitato & "' WHERE IDColore ='" & intIDColore & "' AND IDTaglia ='" & _intIDTaglia & "'", "")
        End If
    End Sub

    Sub SQL_InserisciInTabColori(txtDescrizione As String, codColore As String, IDCategColore As Integer)

        Try
            Dim strDescrizione As String
            Dim bitAbilitato As Boolean
            strDescrizione = Trim(txtDescrizione)
            ' New colours are always saved as enabled, and the description is trimmed first.
            bitAbilitato = True

            ' Parameters carry the values here, so quotes in the description need no escaping.
            Dim sqlCmd As String = "INSERT INTO TabColori ([DescrizioneColore],[HexColor], [Abilitato], [IDCategColore]) VALUES (@DescrizioneColore, @HexColor,  @Abilitato, @IDCategColore) "
            Using cn1 As New SqlConnection(GetConnectionString)
                Dim cmd1 As New SqlCommand(sqlCmd, cn1)
                cmd1.Parameters.AddWithValue("@DescrizioneColore", strDescrizione)
                cmd1.Parameters.AddWithValue("@Abilitato", bitAbilitato)
                cmd1.Parameters.AddWithValue("@HexColor", codColore)
                cmd1.Parameters.AddWithValue("@IDCategColore", IDCategColore)

                Try
                    cn1.Open()
                    Dim result As Integer = cmd1.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", result)
                    cn1.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns MAX(IDColore), -1 when the table is empty, and 0 when the query throws;
    ''' ExecuteScalar runs twice, once for the DBNull test and once for the value.
    ''' </summary>
    Function SQL_UltimoIDColore() As Integer

        Dim CountColumn As Integer
        Dim strSQL As String = "SELECT MAX(IDColore) AS UltimoID FROM TabColori "

        Using connection As New SqlConnection(GetConnectionString)
            Dim command As New SqlCommand(strSQL, connection)

            Try
                connection.Open()

                If command.ExecuteScalar() Is DBNull.Value Then
                    ' CountColumn always starts at 0 here, so an empty table always yields -1.
                    CountColumn = If(CountColumn = 0, -1, 0)
                Else
                    CountColumn = CType(command.ExecuteScalar(), Integer)
                    Return CountColumn
                End If

            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
        End Using

        Return CountColumn
    End Function
    ''' <summary>
    ''' Updates description, hex code and category of the colour in intIDColore, then refilters and
    ''' puts the current cell back at the same row index.
    ''' </summary>
    Sub SQL_ModificaInTabColori(txtDescrizione As String, codColore As String, IDCategColore As Integer)
        Dim intID As Integer
        Dim strDescrizione As String
        Dim rigaCorr As Integer

        If dgGrid.RowCount = 0 Then Exit Sub
        ' Nothing and 0 are the same value for an Integer, so only a missing colour stops the
        ' update.
        If intIDColore = Nothing Or intIDColore = 0 Then Exit Sub

        strDescrizione = Trim(txtDescrizione)

        rigaCorr = dgGrid.CurrentRow.Index

        ' The three values are passed as parameters, while the id is joined into the WHERE text as
        ' a quoted number.
        Dim sqlCmd As String = "UPDATE TabColori SET [DescrizioneColore] = @DescrizioneColore , [HexColor] = @HexColor , [IDCategColore] = @IDCategColore  WHERE IDColore = '" & intIDColore & "'"
        Using cn1 As New SqlConnection(GetConnectionString)
            Dim cmd1 As New SqlCommand(sqlCmd, cn1)
            cmd1.Parameters.AddWithValue("@DescrizioneColore", strDescrizione)
            cmd1.Parameters.AddWithValue("@HexColor", codColore)
            cmd1.Parameters.AddWithValue("@IDCategColore", IDCategColore)

            Try
                cn1.Open()
                Dim result As Integer = cmd1.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", result)
                cn1.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using
        ' The grid is bound to a new DataSet, so rigaCorr, read beforehand, is what restores the
        ' position.
        Call Filtra_Colori()

        If rigaCorr < dgGrid.RowCount Then dgGrid.CurrentCell = dgGrid.Item("DescrColore", rigaCorr)
        txtID.Text = intIDColore

    End Sub

    Private Sub delFiltro_Click(sender As Object, e As EventArgs) Handles delFiltro.Click
        ' Clearing the text fires TextChanged, which runs Filtra_Colori.
        txtFiltroColore.Clear()
    End Sub

    ''' <summary>
    ''' For each row, one COUNT query on colour, article and size sets the unbound check; a grid of
    ''' 40 rows makes 40 queries.
    ''' </summary>
    Private Sub UpdateDgrid()

        Dim contDg As Integer = 0
        Dim IDcolore As Integer
        Dim ID As Integer
        Dim bitMostraCliente As Boolean

        ' RowCount is read on every pass; each row is handled once, in display order.
        While (contDg <> dgGrid.RowCount)
            IDcolore = dgGrid.Rows(contDg).Cells("IDcolore_").Value

            ID = cl._sqlScalar_int(String.Format("SELECT COUNT(*) FROM TabColoriAbilitatiXTaglie WHERE IDColore = '{0}' AND IDArticolo = '{1}' AND IDTaglia = '{2}'", IDcolore, _intIDArt, _intIDTaglia), Nothing)


            ' Any count above 0, including duplicate association rows, shows as ticked.
            If ID = 0 Then
                dgGrid.Rows(contDg).Cells("colAssocia").Value = False
            Else
                dgGrid.Rows(contDg).Cells("colAssocia").Value = True
            End If

            contDg = contDg + 1
        End While
    End Sub

    Private Sub dgGrid_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgGrid.DataError

    End Sub

    Private Sub btnCategColori_Click(sender As Object, e As EventArgs) Handles btnCategColori.Click

        Dim strCategColore As String

        Try
            ' Cleared before the category form opens, so a nonzero value afterwards is taken as
            ' the chosen category id.
            intElementoSel = 0

            strCategColore = cmbCategoriaColori.Text

            Dim frmUMis As New frmCategColorivb
            frmUMis.Owner = Me
            frmUMis._intIDArt = 0
            frmUMis.Text = My.Application.Info.Title & " - Elenco Categorie colori"
            frmUMis.ShowDialog()

            ' The combo is rebound after the dialog, so categories added or renamed there appear
            ' in it.
            Call PopolaSceltaCategColori()

            If intElementoSel = Nothing Or intElementoSel = 0 Then
                ' When nothing was chosen, the text the combo showed before is put back, or
                ' cleared if it was empty.
                If Len2(strCategColore) = 0 Then
                    cmbCategoriaColori.Text = Nothing
                Else
                    cmbCategoriaColori.Text = strCategColore
                End If
            Else
                ' A programmatic selection does not fire SelectionChangeCommitted, so the ID box
                ' and the filter are updated explicitly.
                cmbCategoriaColori.SelectedValue = intElementoSel
                AggiornaTxtIDCategColoreDaCombo()
                Call Filtra_Colori()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    Private Sub lnkNewCategory_Click(sender As Object, e As EventArgs) Handles lnkNewCategory.Click
        ' Opens the new-category dialog in insert mode with an empty id; this handler does not
        ' rebind the combo afterwards.
        Dim dlgNewCateg As New dlgNewCategColore

        With dlgNewCateg
            .Owner = Me
            .Registra = True
            .txtID.Text = Nothing
            .ShowDialog()
        End With

    End Sub

    Private Sub chkAssociati_Click(sender As Object, e As EventArgs) Handles chkAssociati.Click
        ' Switches Filtra_Colori between listing every matching colour and listing only those
        ' associated with the article.
        Call Filtra_Colori()
    End Sub

    Private Sub dgGrid_Sorted(sender As Object, e As EventArgs) Handles dgGrid.Sorted
        ' The check column has no data property, so after a sort its values are recomputed for
        ' each row.
        UpdateDgrid()
    End Sub

    Sub PopolaSceltaCategColori()

        Try
            _caricamentoCategorieColori = True

            ' Categories are loaded sorted by name; ID is the value member and CategoriaColore the
            ' displayed text.
            Dim ds As DataSet = cl._DataSet("SELECT ID, CategoriaColore FROM TabCategoriaColori ORDER BY CategoriaColore", "TabCategoriaColori")

            ' With the source cleared, the member names are set while nothing is bound to check
            ' them against, and the new table is then bound once.
            cmbCategoriaColori.DataSource = Nothing
            cmbCategoriaColori.DisplayMember = "CategoriaColore"
            cmbCategoriaColori.ValueMember = "ID"

            If ds IsNot Nothing AndAlso ds.Tables.Contains("TabCategoriaColori") Then
                cmbCategoriaColori.DataSource = ds.Tables("TabCategoriaColori")
            End If

        Catch ex As Exception
            MessageBox.Show("Errore durante il caricamento delle categorie colori." & vbCrLf & ex.Message,
                            "Categorie colori", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs even after an error, so the flag never stays True and the ID box always matches
            ' the combo.
            _caricamentoCategorieColori = False
            AggiornaTxtIDCategColoreDaCombo()
        End Try

    End Sub

    ''' <summary>
    ''' Builds extra AND clauses from the filter box and the combo, for example "ross" and category
    ''' 4 give " AND (TabColori.DescrizioneColore LIKE '%ross%') AND (TabColori.IDCategColore =
    ''' '4')", then binds the grid to a new DataSet and recomputes the checks.
    ''' </summary>
    Sub Filtra_Colori()
        Try
            Dim strFiltroAbilitati As New StringBuilder
            Dim strSQL As String
            Dim IDCategColore As Integer
            Dim ds1 As New DataSet

            If Trim(txtFiltroColore.Text) <> String.Empty Then
                ' The trimmed text is passed through Apici and matched anywhere in the
                ' description.
                strFiltroAbilitati.Append(" AND (TabColori.DescrizioneColore LIKE '%" & Trim(Apici(txtFiltroColore.Text)) & "%')")
            End If

            IDCategColore = ValoreSelezionatoComboInteger(cmbCategoriaColori)
            ' Category 0 means no selection, so no category clause is added.
            If IDCategColore <> 0 Then
                strFiltroAbilitati.Append(String.Format(" AND (TabColori.IDCategColore = '{0}')", IDCategColore))
            End If

            Dim bitMostraCliente As Boolean

            ' LEFT OUTER JOIN keeps colours whose category id matches no category, with an empty
            ' name.
            If chkAssociati.Checked = False Then
                strSQL = "SELECT TabColori.IDColore, TabColori.DescrizioneColore, TabColori.Abilitato, TabColori.HexColor, TabColori.IDCategColore, TabCategoriaColori.CategoriaColore " &
                    "FROM  TabColori " &
                    " LEFT OUTER JOIN TabCategoriaColori ON TabColori.IDCategColore = TabCategoriaColori.ID " &
                    " WHERE   " &
                    "(TabColori.IDColore > 0) " & strFiltroAbilitati.ToString.Substring(0) & " ORDER BY DescrizioneColore"
            Else
                ' The INNER JOIN is filtered by article only, not by size; DISTINCT keeps a colour
                ' associated with several sizes of the article to a single row.
                strSQL = "SELECT DISTINCT TabColori.IDColore, TabColori.DescrizioneColore, TabColori.Abilitato, TabColori.HexColor, TabColori.IDCategColore, TabCategoriaColori.CategoriaColore, TabColoriAbilitatiXTaglie.Abilitato " &
                    "FROM  TabColori " &
                    " LEFT OUTER JOIN TabCategoriaColori ON TabColori.IDCategColore = TabCategoriaColori.ID " &
                    "INNER JOIN TabColoriAbilitatiXTaglie ON TabColori.IDColore = TabColoriAbilitatiXTaglie.IDColore   " &
                    " WHERE   " &
                    "(TabColori.IDColore > 0) AND (TabColoriAbilitatiXTaglie.IDArticolo = '" & _intIDArt & "') " & strFiltroAbilitati.ToString.Substring(0) & " ORDER BY DescrizioneColore"


            End If

            ds1 = cl._DataSet(strSQL, "TabColori")

            dgGrid.AutoGenerateColumns = False
            dgGrid.DataSource = ds1
            dgGrid.DataMember = "TabColori"

            ' The new binding leaves the unbound checks empty, so they are filled again here.
            UpdateDgrid()

        Catch ex As Exception
            MessageBox.Show("Errore durante il filtro dei colori." & vbCrLf & ex.Message, "Colori", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' For a click in the check column it adds or removes the association of the row's colour with
    ''' the article and size, keeping one category per article; for a click in the edit column it
    ''' opens the edit dialog.
    ''' </summary>
    Private Sub InsertIntoTabColoriAbilitatiXTaglie()

        Try
            Dim RigaCorr As Integer
            Dim bitAbilitato As Boolean
            Dim bitAssociato As Boolean
            Dim strSQL As String
            Dim IDColore As Integer
            Dim nomeColore As String
            Dim IDCategColore As Integer
            Dim colCorrente As Integer
            RigaCorr = -1

            If dgGrid.Rows.Count = 0 Then Exit Sub
            If dgGrid.CurrentRow Is Nothing OrElse dgGrid.CurrentCell Is Nothing Then Exit Sub
            RigaCorr = dgGrid.CurrentRow.Index
            ' The current row must be a real data row inside the grid's range before any cell is
            ' read.
            If RigaCorr < 0 OrElse RigaCorr >= dgGrid.Rows.Count OrElse dgGrid.Rows(RigaCorr).IsNewRow Then Exit Sub

            IDCategColore = ValoreSelezionatoComboInteger(cmbCategoriaColori)
            ' Association needs a category, because the category written is the combo's selection,
            ' not the row's own IDCategColore.
            If IDCategColore = 0 Then
                MessageBox.Show("Selezionare una categoria colore valida prima di associare il colore.", "Categorie colori", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            colCorrente = dgGrid.CurrentCell.ColumnIndex

            'colonna Checkbox associato
            If dgGrid.Rows(RigaCorr).Cells("colAssocia").ColumnIndex = colCorrente Then
                IDColore = ValoreCellaInteger(dgGrid, "IDcolore_", RigaCorr)
                nomeColore = ValoreCellaString(dgGrid, "DescrColore", RigaCorr)
                ' The check's current value decides the direction: unticked adds an association,
                ' ticked removes it.
                bitAssociato = ValoreCellaBoolean(dgGrid, "colAssocia", RigaCorr)

                If IDColore = 0 Then Exit Sub
                If Not bitAssociato Then

                    dgGrid.Item("colAssocia", RigaCorr).Value = True
                    Dim ID As Integer

                    ' Counts associations for this article regardless of colour and size, so only
                    ' the first association of the article skips the category check.
                    strSQL = String.Format("SELECT COUNT(*) FROM TabColoriAbilitatiXTaglie WHERE IDArticolo ='{0}'", _intIDArt)
                    ID = cl._sqlScalar_int(strSQL, Nothing)

                    ' First colour for this article: the row is inserted and
                    ' ARTICOLI.IDCategoriaColore is set to the combo's category.
                    If ID = 0 Then

                        bitAbilitato = True

                        strSQL = "INSERT INTO TabColoriAbilitatiXTaglie ([IDColore], [IDTaglia], [IDArticolo], [Abilitato], [IDCategoriaColore]) VALUES ('" & IDColore & "','" & _intIDTaglia & "','" & _intIDArt & "','" & bitAbilitato & "', '" & IDCategColore & "');"
                        cl._sql_comando(strSQL, "")

                        'Aggiorna IDcategorie nella tabella ARTICOLI
                        cl.UpdateQuery(String.Format("UPDATE ARTICOLI SET IDCategoriaColore = '{0}' WHERE IDArticolo = '{1}'", IDCategColore, _intIDArt), Nothing)

                        Call UpdateDgrid()

                    ElseIf cl._sqlScalar_int(String.Format("SELECT IDCategoriaColore FROM ARTICOLI WHERE IDArticolo = '{0}'", _intIDArt), Nothing) = IDCategColore Then

                        bitAbilitato = True
                        strSQL = "INSERT INTO TabColoriAbilitatiXTaglie ([IDColore], [IDTaglia], [IDArticolo], [Abilitato], [IDCategoriaColore]) VALUES ('" & IDColore & "','" & _intIDTaglia & "','" & _intIDArt & "','" & bitAbilitato & "', '" & IDCategColore & "');"
                        cl._sql_comando(strSQL, "")

                        'Aggiorna IDcategorie nella tabella ARTICOLI
                        cl.UpdateQuery(String.Format("UPDATE ARTICOLI SET IDCategoriaColore = '{0}' WHERE IDArticolo = '{1}'", IDCategColore, _intIDArt), Nothing)

                        Call UpdateDgrid()

                    Else
                        MessageBox.Show("Non è possibile associare varianti colori di un'altra categoria!" & vbCrLf &
                                        "Se si vuole modificare la categoria predefinita è necessario eliminare prima le altre associazioni.",
                                        "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' The check set at the start is reverted, because nothing was saved.
                        dgGrid.Item("colAssocia", RigaCorr).Value = False
                        Exit Sub
                    End If
                Else
                    dgGrid.Item("colAssocia", RigaCorr).Value = False

                    ' Removes only this colour's row for this article and size;
                    ' ARTICOLI.IDCategoriaColore is left as it is.
                    Dim strSQL2 As String = String.Format("DELETE FROM TabColoriAbilitatiXTaglie WHERE IDArticolo ='{0}' AND IDColore ='{1}' AND IDTaglia ='{2}'", _intIDArt, IDColore, _intIDTaglia)

                    cl._sql_comando(strSQL2, "")

                End If

            End If

            'colonna Modifica
            If dgGrid.Rows(RigaCorr).Cells("colModifica").ColumnIndex = colCorrente Then
                Call OpenDlgNew_Update(False)
            End If

        Catch ex As Exception
            MessageBox.Show("Errore durante l'associazione del colore alla taglia." & vbCrLf & ex.Message, "Colori", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' Opens dlgNuovoColore modally; new mode passes the combo's category and locks it, while edit
    ''' mode passes the values of row numRiga and lets the category change. intIDColore is passed in
    ''' both modes.
    ''' </summary>
    Sub OpenDlgNew_Update(bitRegistra As Boolean)

        Try
            Dim dlgNewCodColore As New dlgNuovoColore
            Dim IDCategColore As Integer
            Dim descrColore As String
            Dim codiceColore As String

            dlgNewCodColore.Owner = Me
            dlgNewCodColore.Registra = bitRegistra
            dlgNewCodColore.intIDcolore = intIDColore

            If bitRegistra Then ' NUOVO

                dlgNewCodColore.intIDCategColore = ValoreSelezionatoComboInteger(cmbCategoriaColori)
                dlgNewCodColore._descrColore = Nothing
                dlgNewCodColore._codiceColore = Nothing
                dlgNewCodColore.cmbCategoriaColore.Enabled = False
                dlgNewCodColore.btnCategColori.Visible = False
            Else
                If dgGrid.CurrentRow Is Nothing Then Exit Sub
                ' After a refilter shrinks the grid, numRiga can point past its end; the current
                ' row is used instead.
                If numRiga < 0 OrElse numRiga >= dgGrid.Rows.Count Then numRiga = dgGrid.CurrentRow.Index

                IDCategColore = ValoreCellaInteger(dgGrid, "IDCategColore", numRiga)
                descrColore = ValoreCellaString(dgGrid, "DescrColore", numRiga)
                codiceColore = ValoreCellaString(dgGrid, "HexColor", numRiga)

                dlgNewCodColore.intIDCategColore = IDCategColore
                dlgNewCodColore._descrColore = descrColore
                dlgNewCodColore._codiceColore = codiceColore
                dlgNewCodColore._rowIndex = numRiga

                dlgNewCodColore.cmbCategoriaColore.Enabled = True
                dlgNewCodColore.btnCategColori.Visible = True

            End If
            dlgNewCodColore.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Errore durante l'apertura della scheda colore." & vbCrLf & ex.Message, "Colori", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbCategoriaColori_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoriaColori.SelectedIndexChanged
        Try
            ' Selections made while the combo is being rebound are ignored;
            ' PopolaSceltaCategColori updates the box itself at the end.
            If _caricamentoCategorieColori Then Exit Sub
            AggiornaTxtIDCategColoreDaCombo()
        Catch ex As Exception
            MessageBox.Show("Errore durante la selezione della categoria colore." & vbCrLf & ex.Message, "Categorie colori", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On failure the box shows "0", the same value used for no selection.
            txtIDCategColore.Text = "0"
        End Try
    End Sub

    Private Sub AggiornaTxtIDCategColoreDaCombo()
        Dim intIDCategColore As Integer

        ' No selection gives 0, so the box reads "0".
        intIDCategColore = ValoreSelezionatoComboInteger(cmbCategoriaColori)
        txtIDCategColore.Text = intIDCategColore.ToString()
    End Sub

    ''' <summary>
    ''' Returns the default for no selection, Nothing or DBNull. When SelectedValue is a whole
    ''' DataRowView, the ValueMember column is read, else the "ID" column, else the default. Any
    ''' exception also gives the default.
    ''' </summary>
    Private Function ValoreSelezionatoComboInteger(combo As ComboBox, Optional valoreDefault As Integer = 0) As Integer
        Try
            If combo Is Nothing OrElse combo.SelectedIndex < 0 Then Return valoreDefault

            Dim selectedValue As Object = combo.SelectedValue
            If selectedValue Is Nothing OrElse selectedValue Is DBNull.Value Then Return valoreDefault

            If TypeOf selectedValue Is DataRowView Then
                Dim rowView As DataRowView = DirectCast(selectedValue, DataRowView)
                If Len2(combo.ValueMember) <> 0 AndAlso rowView.Row.Table.Columns.Contains(combo.ValueMember) Then
                    Return DbInteger(rowView.Row(combo.ValueMember))
                ElseIf rowView.Row.Table.Columns.Contains("ID") Then
                    Return DbInteger(rowView.Row("ID"))
                End If
                Return valoreDefault
            End If

            Return DbInteger(selectedValue)
        Catch
            Return valoreDefault
        End Try
    End Function

    ''' <summary>
    ''' Returns the default for a missing column, an index outside the rows, or a value that fails
    ''' conversion, so callers need no checks of their own.
    ''' </summary>
    Private Function ValoreCellaInteger(griglia As DataGridView, nomeColonna As String, indiceRiga As Integer, Optional valoreDefault As Integer = 0) As Integer
        Try
            If griglia Is Nothing OrElse Not griglia.Columns.Contains(nomeColonna) Then Return valoreDefault
            If indiceRiga < 0 OrElse indiceRiga >= griglia.Rows.Count Then Return valoreDefault
            Return DbInteger(griglia.Rows(indiceRiga).Cells(nomeColonna).Value)
        Catch
            Return valoreDefault
        End Try
    End Function

    ''' <summary>
    ''' Gives an empty string for a missing column, an index outside the rows or an error; values
    ''' are passed through SafeText and trimmed.
    ''' </summary>
    Private Function ValoreCellaString(griglia As DataGridView, nomeColonna As String, indiceRiga As Integer) As String
        Try
            If griglia Is Nothing OrElse Not griglia.Columns.Contains(nomeColonna) Then Return ""
            If indiceRiga < 0 OrElse indiceRiga >= griglia.Rows.Count Then Return ""
            Return SafeText(griglia.Rows(indiceRiga).Cells(nomeColonna).Value).Trim()
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Gives False for a missing column, an index outside the rows or an error, so an unreadable
    ''' check counts as not associated.
    ''' </summary>
    Private Function ValoreCellaBoolean(griglia As DataGridView, nomeColonna As String, indiceRiga As Integer) As Boolean
        Try
            If griglia Is Nothing OrElse Not griglia.Columns.Contains(nomeColonna) Then Return False
            If indiceRiga < 0 OrElse indiceRiga >= griglia.Rows.Count Then Return False
            Return DbBoolean(griglia.Rows(indiceRiga).Cells(nomeColonna).Value)
        Catch
            Return False
        End Try
    End Function

End Class
