Imports System.Text

''' <summary>
''' Binds the grid to table "Table1" of DSEtichetteDaStampare and narrows it with a DataView
''' RowFilter built from the three filter boxes, re-running the filter on every keystroke. Clicking
''' a Stampa cell flips SelezionatoPerStampa in the dataset through AggiornaStampaEtic, then hands
''' the dataset back to the owning frmBarcode and asks it to refresh its selection label. The caller
''' must fill DSEtichetteDaStampare and set an frmBarcode owner before the form loads, because Load
''' filters that table and casts Owner straight away. Editing the label count or the price hooks a
''' key filter onto the grid's edit box.
''' </summary>
Public Class ElencoEticPerStampa
    ''' <summary>
    ''' Public so the owner can fill it before showing the form; FiltroElenco expects a "Table1"
    ''' holding ID, Taglia, Colore, Barcode and SelezionatoPerStampa, and fails with a null
    ''' reference if that table is missing.
    ''' </summary>
    Public DSEtichetteDaStampare As New DataSet

    Private Sub ElencoEticPerStampa_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = IconaProgramma()

        dgArtPerEtichetta.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
        dgArtPerEtichetta.DefaultCellStyle.WrapMode = DataGridViewTriState.True

        ' Binds the grid before the column visibility below is set; with all three boxes empty the
        ' filter is just "ID >= 0", so every row with a non-negative ID shows.
        FiltroElenco()


        ' Only the value 1 shows the size and colour columns; any other value hides them.
        If ModuloTaglieEColori = 1 Then
            Me.dgArtPerEtichetta.Columns("colColore").Visible = True
            Me.dgArtPerEtichetta.Columns("colTaglia").Visible = True
        Else
            Me.dgArtPerEtichetta.Columns("colColore").Visible = False
            Me.dgArtPerEtichetta.Columns("colTaglia").Visible = False
        End If

        ' Runs after the module check, so voucher mode hides size, colour and article code even
        ' when the module would show them, and relabels the price column as a credit.
        If CType(Me.Owner, frmBarcode)._StampaEtichetteBuono Then
            Me.dgArtPerEtichetta.Columns("col_prezzo").HeaderText = "Credito"
            Me.dgArtPerEtichetta.Columns("colColore").Visible = False
            Me.dgArtPerEtichetta.Columns("colTaglia").Visible = False
            Me.dgArtPerEtichetta.Columns("col_CodArt").Visible = False
        End If

    End Sub

    ''' <summary>
    ''' colStampa is read-only, so the tick is flipped here in code; the column is found from
    ''' CurrentCell, which the grid has already moved to the clicked cell.
    ''' </summary>
    Private Sub dgArtPerEtichetta_Click(sender As Object, e As EventArgs) Handles dgArtPerEtichetta.Click
        If dgArtPerEtichetta.Rows.Count <> 0 Then
            Dim ptClick As Point = dgArtPerEtichetta.PointToClient(Control.MousePosition)
            If dgArtPerEtichetta.HitTest(ptClick.X, ptClick.Y).Type <> DataGridViewHitTestType.Cell Then Exit Sub
            Dim nR As Integer = dgArtPerEtichetta.CurrentRow.Index
            Dim nCol As Integer = dgArtPerEtichetta.CurrentCell.ColumnIndex
            If dgArtPerEtichetta.Rows(nR).Cells("colStampa").ColumnIndex = nCol Then
                Dim intIDProgrammazione As Integer = dgArtPerEtichetta.Item("col_ID", nR).Value
                Dim bStampa As Boolean
                If dgArtPerEtichetta.Item("colStampa", nR).Value Then
                    dgArtPerEtichetta.Item("colStampa", nR).Value = False
                    bStampa = False
                Else
                    dgArtPerEtichetta.Item("colStampa", nR).Value = True

                    bStampa = True
                End If
                ' Writes the new state to the dataset row, which also re-filters and rebinds the
                ' grid; the third argument is passed as Nothing.
                AggiornaStampaEtic(intIDProgrammazione, bStampa, Nothing)

                ' The owner is matched by its Name string before the updated dataset and the
                ' refresh call go back to it.
                If Me.Owner.Name = "frmBarcode" Then
                    CType(Me.Owner, frmBarcode)._DSEtichette = DSEtichetteDaStampare
                    CType(Me.Owner, frmBarcode).AggiornaLabelBarcodeSelezionati()
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' col_Elimina is set hidden by the designer and nothing here shows it, so this branch runs
    ''' only if that column is made visible.
    ''' </summary>
    Private Sub dgArtPerEtichetta_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgArtPerEtichetta.CellContentClick

        If dgArtPerEtichetta.Rows.Count <> 0 Then
            Dim nR As Integer = dgArtPerEtichetta.CurrentRow.Index
            Dim nCol As Integer = dgArtPerEtichetta.CurrentCell.ColumnIndex
            If dgArtPerEtichetta.Rows(nR).Cells("col_Elimina").ColumnIndex = nCol Then
                Dim intIDProgrammazione As Integer = dgArtPerEtichetta.Item("col_ID", nR).Value
                ELiminaBarcode(nR, intIDProgrammazione)
            End If

        End If

    End Sub

    ''' <summary>
    ''' On Yes the BARCODE_VARIANTI record with this ID is deleted through cl.UpdateQuery; the row
    ''' in DSEtichetteDaStampare and the grid stay as they were.
    ''' </summary>
    Private Sub ELiminaBarcode(ByVal numRIga As Integer, ByVal intID As Integer)

        Dim resp As String

        resp = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione barcode", MessageBoxButtons.YesNo)

        Select Case resp
            Case DialogResult.Yes

                cl.UpdateQuery("DELETE FROM BARCODE_VARIANTI WHERE ID ='" & intID & "'", Nothing)

            Case DialogResult.No


        End Select


    End Sub

    ''' <summary>
    ''' Sets the tick on every row the current filter shows, because the grid is bound to the
    ''' table's DefaultView; it writes the cells directly, so the dataset is not accepted, the grid
    ''' is not re-filtered and the owner is not told.
    ''' </summary>
    Private Sub chkSelezDesel_Click(sender As Object, e As EventArgs) Handles chkSelezDesel.Click

        If dgArtPerEtichetta.Rows.Count <> 0 Then

            For i = 0 To dgArtPerEtichetta.RowCount - 1
                Dim intIDProgrammazione As Integer = dgArtPerEtichetta.Item("col_ID", i).Value

                If chkSelezDesel.Checked Then
                    dgArtPerEtichetta.Item("colStampa", i).Value = True
                Else
                    dgArtPerEtichetta.Item("colStampa", i).Value = False
                End If


            Next
        End If

    End Sub

    ''' <summary>
    ''' Each change rebuilds the whole filter from all three boxes, so the filters always combine
    ''' with AND.
    ''' </summary>
    Private Sub txtFiltroColore_TextChanged(sender As Object, e As EventArgs) Handles txtFiltroColore.TextChanged

        FiltroElenco()

    End Sub

    Private Sub txtFiltroTaglia_TextChanged(sender As Object, e As EventArgs) Handles txtFiltroTaglia.TextChanged

        FiltroElenco()

    End Sub


    Private Sub txtFiltroBarcode_TextChanged(sender As Object, e As EventArgs) Handles txtFiltroBarcode.TextChanged

        FiltroElenco()

    End Sub

    ''' <summary>
    ''' Example: size "XL", colour empty, barcode "80'1" gives "ID &gt;= 0  AND Taglia LIKE '%XL%'
    ''' AND Barcode LIKE '%80''1%'", a contains-match on each filled box.
    ''' </summary>
    Public Sub FiltroElenco()
        Dim lstrFilter As New StringBuilder
        Dim strValore As String

        If (Trim((txtFiltroTaglia.Text)) <> String.Empty) Then

            ' The quote is doubled so the typed text stays inside the string literal of the
            ' DataView expression.
            strValore = EscapeLike(Trim((txtFiltroTaglia.Text))).Replace("'", "''")
            lstrFilter.Append(String.Format(" AND Taglia LIKE '%{0}%'", strValore))

        End If

        If (Trim((txtFiltroColore.Text)) <> String.Empty) Then
            strValore = EscapeLike(Trim((txtFiltroColore.Text))).Replace("'", "''")
            lstrFilter.Append(String.Format(" AND Colore LIKE '%{0}%'", strValore))

        End If

        If (Trim((txtFiltroBarcode.Text)) <> String.Empty) Then
            strValore = EscapeLike(Trim((txtFiltroBarcode.Text))).Replace("'", "''")
            lstrFilter.Append(String.Format(" AND Barcode LIKE '%{0}%'", strValore))

        End If


        'costruzione stringa filtro -----------------------------------------------------------------------------------
        Dim nomeFiltro As String = "ID >= 0 " & lstrFilter.ToString.Substring(0)

        ' AutoGenerateColumns is turned off before the grid is bound, so the designer columns are
        ' kept and map to the table through DataPropertyName.
        Dim dtElementiElenco As DataTable = DSEtichetteDaStampare.Tables("Table1")

        dtElementiElenco.DefaultView.RowFilter = nomeFiltro

        dgArtPerEtichetta.AutoGenerateColumns = False
        dgArtPerEtichetta.DataSource = dtElementiElenco

    End Sub

    Private Function EscapeLike(ByVal strTesto As String) As String
        Dim sb As New StringBuilder
        For Each c As Char In strTesto
            If c = "*"c OrElse c = "%"c OrElse c = "["c OrElse c = "]"c Then
                sb.Append("[").Append(c).Append("]")
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Select returns the rows with this ID and index 0 takes the first; if no row has the ID, the
    ''' index throws. AcceptChanges then commits every pending change in the whole dataset, not just
    ''' this row.
    ''' </summary>
    Public Sub AggiornaStampaEtic(ByVal intID As Integer, ByVal bitValoreInCol_V As Boolean, ByVal strFilter As String)
        Dim rowdaModificare As DataRow

        Dim nomeFiltro As String = "ID = '" & intID & "'"

        rowdaModificare = DSEtichetteDaStampare.Tables("Table1").Select(nomeFiltro)(0)
        rowdaModificare("SelezionatoPerStampa") = bitValoreInCol_V

        DSEtichetteDaStampare.AcceptChanges()

        FiltroElenco()

    End Sub
    Public Sub AggiornaNumeroEtiDaStampare(ByVal intID As Integer, ByVal intNumEtichette As Integer)


    End Sub

    ''' <summary>
    ''' Text box columns edit through a TextBox, which makes the cast valid; the count column
    ''' accepts digits only and the price column goes through the decimal filter.
    ''' </summary>
    Private Sub dgArtPerEtichetta_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgArtPerEtichetta.EditingControlShowing
        Dim nCol As Integer = dgArtPerEtichetta.CurrentCell.ColumnIndex
        Dim nR As Integer = dgArtPerEtichetta.CurrentRow.Index
        Dim tbEdit As TextBox = TryCast(e.Control, TextBox)
        If tbEdit IsNot Nothing Then
            RemoveHandler tbEdit.KeyPress, AddressOf TextBox_KeyPress
            RemoveHandler tbEdit.KeyPress, AddressOf TextBox2_KeyPress
        End If

        If nCol = dgArtPerEtichetta.Rows(nR).Cells("col_NEtichette").ColumnIndex Then
            AddHandler CType(e.Control, TextBox).KeyPress, AddressOf TextBox_KeyPress
        ElseIf nCol = dgArtPerEtichetta.Rows(nR).Cells("col_prezzo").ColumnIndex Then
            AddHandler CType(e.Control, TextBox).KeyPress, AddressOf TextBox2_KeyPress
        End If


    End Sub

    ''' <summary>
    ''' IsNumeric on a single character passes only digits; every other key except Backspace is
    ''' marked handled and never reaches the box, so "a" is dropped and "7" goes in.
    ''' </summary>
    Private Sub TextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

        Dim txt As System.Windows.Forms.TextBox
        txt = CType(sender, System.Windows.Forms.TextBox)
        AddHandler CType(sender, TextBox).KeyPress, AddressOf TextBox_KeyPress
        Dim qtaArticoli As Short = Asc(e.KeyChar)

        If Not IsNumeric(e.KeyChar) And Not (Asc(e.KeyChar) = Keys.Back) Then
            'input non valido
            e.Handled = True ' scarta il carattere
        End If

        RemoveHandler CType(sender, TextBox).KeyPress, AddressOf TextBox_KeyPress
    End Sub

    ''' <summary>
    ''' Works on the character code: codes below 48 survive only as Ctrl+C (3), Backspace, Ctrl+V
    ''' (22), Ctrl+X (24), comma, minus and dot; codes above 57 become 0; a dot is turned into a
    ''' comma.
    ''' </summary>
    Private Sub TextBox2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

        Dim txt As System.Windows.Forms.TextBox
        txt = CType(sender, System.Windows.Forms.TextBox)
        AddHandler CType(sender, TextBox).KeyPress, AddressOf TextBox_KeyPress
        Dim charact As Short = Asc(e.KeyChar)

        If charact < 48 And (charact <> 24) And (charact <> Keys.Back) And (charact <> 44) And (charact <> 45) And (charact <> 46) And (charact <> 3) And (charact <> 22) Then
            charact = 0
        ElseIf charact > 57 Then
            charact = 0
        End If
        'PERMETTE L'USO DEL TASTO PUNTO
        If e.KeyChar = "." Then charact = 44
        'TASTO VIRGOLA: PERMETTE SOLO UNA VIRGOLA NELLA STRINGA  

        If charact = 44 And txt.Text.IndexOf(",") >= 0 Then
            ' A second comma is refused, so with "12,5" in the box a further dot or comma becomes
            ' 0.
            charact = 0
        End If
        ' Only one minus is allowed anywhere in the text, so pressing it again in "-3" gives 0.
        If charact = 45 And txt.Text.IndexOf("-") >= 0 Then
            charact = 0
        End If
        ' A paste is allowed only when the clipboard text on its own is numeric; the text already
        ' in the box is not checked.
        If charact = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                charact = 0
            End If

        End If

        ' A rejected key is replaced with Chr(0) instead of being marked handled.
        e.KeyChar = Chr(charact)
        RemoveHandler CType(sender, TextBox).KeyPress, AddressOf TextBox_KeyPress
    End Sub
    Private Sub txtFiltroColore_GotFocus(sender As Object, e As EventArgs) Handles txtFiltroColore.GotFocus
        'TEXTBOX IN MODALITA MODIFICA SET COLORE DI SFONDO
        YellowColor(txtFiltroColore)

    End Sub
    Private Sub txtFiltroColore_LostFocus(sender As Object, e As EventArgs) Handles txtFiltroColore.LostFocus
        'TEXTBOX POST MODIFICA RIMETTO IL COLORE PRECEDENTE
        WhiteColor(txtFiltroColore)

    End Sub

    Private Sub txtFiltroTaglia_GotFocus(sender As Object, e As EventArgs) Handles txtFiltroTaglia.GotFocus
        'TEXTBOX IN MODALITA MODIFICA SET COLORE DI SFONDO
        YellowColor(txtFiltroTaglia)

    End Sub
    Private Sub txtFiltroTaglia_LostFocus(sender As Object, e As EventArgs) Handles txtFiltroTaglia.LostFocus
        'TEXTBOX POST MODIFICA RIMETTO IL COLORE PRECEDENTE
        WhiteColor(txtFiltroTaglia)

    End Sub
    ''' <summary>
    ''' Despite the Descrizione name, this pair is wired to the barcode filter box.
    ''' </summary>
    Private Sub txtFiltroDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtFiltroBarcode.GotFocus
        'TEXTBOX IN MODALITA MODIFICA SET COLORE DI SFONDO
        YellowColor(txtFiltroBarcode)

    End Sub
    Private Sub txtFiltroDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtFiltroBarcode.LostFocus
        'TEXTBOX POST MODIFICA RIMETTO IL COLORE PRECEDENTE
        WhiteColor(txtFiltroBarcode)

    End Sub

    ''' <summary>
    ''' Clearing the box fires TextChanged, which runs FiltroElenco again, so the filter is dropped
    ''' with no extra call.
    ''' </summary>
    Private Sub delFiltroColore_Click(sender As Object, e As EventArgs) Handles delFiltroColore.Click
        txtFiltroColore.Clear()
    End Sub
    Private Sub delFiltroTaglia_Click(sender As Object, e As EventArgs) Handles delFiltroTaglia.Click
        txtFiltroTaglia.Clear()
    End Sub
    Private Sub delFiltroBarcode_Click(sender As Object, e As EventArgs) Handles delFiltroBarcode.Click
        txtFiltroBarcode.Clear()
    End Sub

End Class
