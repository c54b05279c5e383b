' Shows the size tables of TabTaglie in a grid, filters them by description and visibility, and
' lets the user toggle visibility, delete a table, edit its size labels in place, and pick one to
' return to the owning form. RowEnter copies the ID of the entered row into intIDTaglia and
' intElementoSel; delete and in-cell update then work on intIDTaglia rather than on the clicked
' cell's row. Every reload goes through Filtra_Taglie, which adds the visibility condition to
' whatever WHERE clause it is given. Edits to size cells are refused when movements already use
' the old label under that size table. On OK the chosen ID is either passed to a Form_Articoli
' owner or written straight onto article intIDarticolo.
Imports System.Text

Public Class DlgTaglie
    ''' <summary>
    ''' Set True only by SelezionaVoce when the grid has rows; FormClosing reads it to decide
    ''' whether intElementoSel survives the close.
    ''' </summary>
    Private VoceSelezionata As Boolean
    ''' <summary>
    ''' ID of the last entered row, used by delete and by MOdificaINCella; 0 means no row has been
    ''' entered since load, delete or Nuovo.
    ''' </summary>
    Dim intIDTaglia As Integer
    Private Registra As Boolean
    Private CampiOK As Boolean
    Dim numRiga As Integer
    ''' <summary>
    ''' Taglia1 to Taglia20 hold a text snapshot of grid columns 2 to 21 of the row being edited,
    ''' taken in CellEndEdit.
    ''' </summary>
    Dim Taglia1 As String
    Dim Taglia2 As String
    Dim Taglia3 As String
    Dim Taglia4 As String
    Dim Taglia5 As String
    Dim Taglia6 As String
    Dim Taglia7 As String
    Dim Taglia8 As String
    Dim Taglia9 As String
    Dim Taglia10 As String
    Dim Taglia11 As String
    Dim Taglia12 As String
    Dim Taglia13 As String
    Dim Taglia14 As String
    Dim Taglia15 As String
    Dim Taglia16 As String
    Dim Taglia17 As String
    Dim Taglia18 As String
    Dim Taglia19 As String
    Dim Taglia20 As String
    ''' <summary>
    ''' Base WHERE clause set by the caller before showing the dialog; it may be empty, otherwise it
    ''' must start with WHERE because Filtra_Taglie appends AND to it.
    ''' </summary>
    Public strCOndizWhere As String
    ''' <summary>
    ''' Article whose IDTaglia is rewritten by AggiornaTipoTaglieSelezionata.
    ''' </summary>
    Public intIDarticolo As Integer
    ''' <summary>
    ''' Closing without a confirmed selection zeroes intElementoSel, so the caller does not get the
    ''' ID of a row that was merely browsed.
    ''' </summary>
    Private Sub DlgCategoriaArticoli_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        txtID.Text = Nothing
    End Sub
    Private Sub DlgCategoriaArticoli_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' When the Visibile column is missing it is created and every existing row is marked
        ' visible, so the enabled-only filter does not hide old data; this must run before
        ' Filtra_Taglie, whose query can reference Visibile.
        If Mod_AggiornamentiTabella.verificaEsistColonnaInDB("TabTaglie", "Visibile") = 0 Then
            Mod_AggiornamentiTabella.CreaColonnaInDB("TabTaglie", "Visibile", "bit NULL")
            cl._sql_comando("UPDATE TabTaglie SET [Visibile] = 'True'", "")
        End If
        dgGrid.RowTemplate.Height = 22
        Filtra_Taglie(strCOndizWhere, "DescrizioneTaglia")
        Registra = True
    End Sub

    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            RichiestaEliminazioneTaglia()
        End If
    End Sub
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        RichiestaEliminazioneTaglia()
    End Sub

    ''' <summary>
    ''' Two checks run in order: the product check shows its own message here, while the movement
    ''' check reports on its own, so only when both pass does the confirmation appear; an empty grid
    ''' returns at once.
    ''' </summary>
    Private Sub RichiestaEliminazioneTaglia()
        If dgGrid.RowCount = 0 Then Return
        If SQL_ConsentiEliminaTaglia(intIDTaglia) = False Then
            MessageBox.Show("Questa taglia è associata a uno o più prodotti:" & vbCrLf & vbCrLf, " ATTENZIONE Impossibile Eliminare ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' When it refuses, SQL_ConsentiEliminaTaglieInMOvimenti has already shown why.
            If SQL_ConsentiEliminaTaglieInMOvimenti(intIDTaglia) = True Then
                DeleteTaglia()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The confirmation shows the description from the current row, but the DELETE uses intIDTaglia
    ''' from the last RowEnter.
    ''' </summary>
    Private Sub DeleteTaglia()
        Dim sTaglia As String
        sTaglia = dgGrid.Item("colDescrizioneTaglia", dgGrid.CurrentRow.Index).Value
        If MessageBox.Show(String.Format("Procedere con l'eliminazione della taglia {0}?", sTaglia), "Conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim salvaRiga As Integer = dgGrid.CurrentRow.Index
            Dim DeleteRecord As String
            DeleteRecord = "DELETE FROM TabTaglie WHERE IDTaglia = '" & intIDTaglia & "'"
            cl._sql_comando(DeleteRecord, "")
            ' The saved row is made current before the reload, while the old rows are still bound.
            dgGrid.CurrentCell = dgGrid(1, salvaRiga)
            Filtra_Taglie(strCOndizWhere, Nothing)
            ' Zeroed after the reload, so any ID set by RowEnter during rebinding is discarded as
            ' well, and a new row must be entered before further edits or deletes.
            intIDTaglia = 0
        End If
    End Sub

    ''' <summary>
    ''' Targets column 1 of the last row so that RowEnter fires and refreshes the selected ID.
    ''' </summary>
    Public Sub SpostaUltimoRecord()
        Dim RigaDaSpostare As Integer
        RigaDaSpostare = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid(1, RigaDaSpostare)
    End Sub
    ''' <summary>
    ''' Column 0 holds the size table ID; txtID is filled and then cleared, so it ends empty after
    ''' every row change.
    ''' </summary>
    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If dgGrid.RowCount = 0 Then Return
        intElementoSel = dgGrid.Item(0, e.RowIndex).Value
        intIDTaglia = dgGrid.Item(0, e.RowIndex).Value
        txtID.Text = dgGrid.Item(0, e.RowIndex).Value
        numRiga = Nothing
        numRiga = e.RowIndex
        txtID.Clear()
        Registra = False
    End Sub
    ''' <summary>
    ''' The text condition replaces strCOndizWhere instead of combining with it; typing "4" gives
    ''' WHERE DescrizioneTaglia LIKE '%4%', and blank text gives an empty condition, leaving only
    ''' the visibility filter.
    ''' </summary>
    Private Sub txtFiltroDescrizioneTaglia_TextChanged(sender As Object, e As EventArgs) Handles txtFiltroDescrizioneTaglia.TextChanged
        Dim iCondizWhere As String = String.Empty
        If Trim(txtFiltroDescrizioneTaglia.Text) <> String.Empty Then
            iCondizWhere = "WHERE DescrizioneTaglia LIKE '%" & Trim(Apici(txtFiltroDescrizioneTaglia.Text)) & "%'"
        End If
        Filtra_Taglie(iCondizWhere, "DescrizioneTaglia")
    End Sub

    ''' <summary>
    ''' Both option buttons share this handler: the caller's condition is kept unless filter text is
    ''' present, in which case the text condition replaces it.
    ''' </summary>
    Private Sub opzAbilitati_Click(ByVal sender As Object, ByVal e As EventArgs) Handles opzAbilitati.Click, opzMostraTutte.Click

        Dim iCondizWhere As String = strCOndizWhere
        If Trim(txtFiltroDescrizioneTaglia.Text) <> String.Empty Then
            iCondizWhere = "WHERE DescrizioneTaglia LIKE '%" & Trim(Apici(txtFiltroDescrizioneTaglia.Text)) & "%'"
        End If
        Filtra_Taglie(iCondizWhere, "DescrizioneTaglia")

    End Sub

    ''' <summary>
    ''' The parameter shadows the public field, so the appended visibility clause never changes
    ''' strCOndizWhere itself; e.g. "WHERE DescrizioneTaglia LIKE '%S%'" becomes "WHERE
    ''' DescrizioneTaglia LIKE '%S%' AND Visibile = 'True' " when opzAbilitati is checked.
    ''' </summary>
    Sub Filtra_Taglie(strCOndizWhere As String, strOrdinaPer As String)
        Dim sb As StringBuilder = New StringBuilder
        If opzAbilitati.Checked = True Then
            If Len2(strCOndizWhere) = 0 Then
                sb.Append(" WHERE Visibile = 'True' ")
            Else
                sb.Append(" AND Visibile = 'True' ")
            End If
        End If

        strCOndizWhere = strCOndizWhere + sb.ToString.Substring(0)
        ' Designer columns are kept, because other methods look them up by the names
        ' colDescrizioneTaglia, IDTaglia_ and colVisibile and by fixed indexes 0 to 21.
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = SQL_DSTabTaglie(strCOndizWhere, strOrdinaPer)
        dgGrid.DataMember = "TabTaglie"

    End Sub
    ''' <summary>
    ''' intIDTaglia is zeroed before the modal dlgNuovaTaglia opens, so no edit or delete can hit
    ''' the previously entered row until another row is entered.
    ''' </summary>
    Sub Nuovo()
        Registra = True
        Call txtID.Clear()
        intIDTaglia = 0
        Dim frmCat As New dlgNuovaTaglia With {
            .Owner = Me
        }
        frmCat.ShowDialog()
    End Sub
    ''' <summary>
    ''' An empty grid returns without closing; otherwise the ID in column 0 of the current row is
    ''' dispatched by Owner.Name, and an owner name not listed here still closes the dialog with
    ''' intElementoSel set; Owner must be assigned.
    ''' </summary>
    Sub SelezionaVoce()
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Return
        Else
            VoceSelezionata = True
            numRiga = dgGrid.CurrentRow.Index
            intElementoSel = dgGrid.Item(0, numRiga).Value
        End If
        ' A Form_Articoli owner refreshes and selects the size type itself, while the other listed
        ' owners have intIDarticolo updated directly here.
        If Owner.Name = "Form_Articoli" Then
            CType(Owner, Form_Articoli).PopolaCmbTipoTaglie()
            CType(Owner, Form_Articoli).cmbTipoDiTaglia.SelectedValue = intElementoSel
            CType(Owner, Form_Articoli).AggiornaTipoTaglieSelezionata()
        ElseIf Owner.Name = "Form_Documenti" Then
            AggiornaTipoTaglieSelezionata(intElementoSel)
        ElseIf Owner.Name = "Form_FattCaricoMagazzino" Then
            AggiornaTipoTaglieSelezionata(intElementoSel)
        ElseIf Owner.Name = "Form_DDTFornitori" Then
            AggiornaTipoTaglieSelezionata(intElementoSel)
        ElseIf Owner.Name = "VBTouch_Screen" Then
            AggiornaTipoTaglieSelezionata(intElementoSel)
        ElseIf Owner.Name = "frmMovimArtConVarianti" Then
            AggiornaTipoTaglieSelezionata(intElementoSel)
        End If
        Close()
    End Sub

    ''' <summary>
    ''' Reads the article's current IDTaglia: 0 writes the new one, the same value does nothing, and
    ''' a different value writes directly unless movements exist for the article with the old one,
    ''' in which case the user must confirm; e.g. current 3, chosen 5, two movements with 3 asks
    ''' first.
    ''' </summary>
    Public Sub AggiornaTipoTaglieSelezionata(ByVal intIDtaglia As Integer)

        Dim rs_B4 As String
        Dim sSql As String
        Dim rs_taglia As Integer

        rs_B4 = "SELECT IDTaglia FROM ARTICOLI WHERE IDArticolo='" & intIDarticolo & "'"
        rs_taglia = cl._sqlScalar_int(rs_B4, Nothing)
        If rs_taglia = 0 Then
            sSql = "UPDATE ARTICOLI SET [IDTaglia] = '" & intIDtaglia & "' WHERE IDArticolo ='" & intIDarticolo & "'"
            cl.UpdateSql(sSql, DB_connessione.GetConnectionString)
        Else
            If intIDtaglia = rs_taglia Then

            Else

                If cl._sqlScalar_int("SELECT COUNT(*) FROM MovimentazioneArticoli WHERE IDArticolo ='" & intIDarticolo & "'AND IDTaglia = '" & rs_taglia & "'", Nothing) > 0 Then
                    If MessageBox.Show("Attenzione ci sono movimenti con questa tipologia di taglie. " & vbCrLf & "Si desidera comunque sostituire la tipologia per questo articolo?", "Conferma modifica", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                        sSql = "UPDATE ARTICOLI SET [IDTaglia] = '" & intIDtaglia & "' WHERE IDArticolo ='" & intIDarticolo & "'"
                        cl.UpdateSql(sSql, DB_connessione.GetConnectionString)
                    End If
                Else
                    sSql = "UPDATE ARTICOLI SET [IDTaglia] = '" & intIDtaglia & "' WHERE IDArticolo ='" & intIDarticolo & "'"
                    cl.UpdateSql(sSql, DB_connessione.GetConnectionString)
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' True only when the current cell is in the description column.
    ''' </summary>
    Public Function ConsentiModificaDescrizione() As Boolean
        Dim curcell As DataGridViewCell = dgGrid.CurrentCell
        Dim curcol As Integer = curcell.ColumnIndex
        Dim currow As Integer = curcell.RowIndex
        Dim xinome As String = dgGrid.Columns(curcol).Name
        Dim xindataproperty As String = dgGrid.Columns(curcol).DataPropertyName
        If xinome = "colDescrizioneTaglia" Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Column 0 and the description column fall through to False; for size cells the trimmed grid
    ''' value is compared with the stored one, equal returns False so nothing is written, and a
    ''' change is refused when movements use the old label.
    ''' </summary>
    Public Function ConsentiModificaTaglia() As Boolean

        Dim curcell As DataGridViewCell = dgGrid.CurrentCell
        Dim curcol As Integer = curcell.ColumnIndex
        Dim currow As Integer = curcell.RowIndex
        Dim xinome As String = dgGrid.Columns(curcol).Name
        Dim xindataproperty As String = dgGrid.Columns(curcol).DataPropertyName

        If curcol = 0 Then
            ' la prima colonna è sempre ok
        ElseIf xinome = "colDescrizioneTaglia" Then
            ' gestita da sub apposita
        Else
            ' The key comes from the edited row's IDTaglia_ cell, while MOdificaINCella later
            ' writes using intIDTaglia.
            Dim xpkvalue As Integer = dgGrid.Item("IDTaglia_", currow).Value
            Dim xvalue_new As String
            If IsDBNull(dgGrid.Item(xinome, currow).Value) Then
                xvalue_new = ""
            Else
                xvalue_new = Trim(dgGrid.CurrentCell.Value)
            End If
            Dim xvalue_old As String = cl.sqlScalar_str("SELECT " & xindataproperty & " FROM TabTaglie WHERE IDTaglia ='" & xpkvalue & "'").ToString

            If xvalue_new = xvalue_old Then
                Return False
            ElseIf xvalue_new <> xvalue_old Then

                Dim xqry_verifica As String
                ' Counts movements matching both this size table and the old label; e.g. renaming
                ' "M" to "L" is blocked if any movement records size "M" for this table.
                xqry_verifica = " SELECT COUNT(*) FROM  MovimentazioneArticoli WHERE IDTaglia =" & xpkvalue & "AND Taglia = '" & Apici(xvalue_old) & "'"
                If cl._sqlScalar_int(xqry_verifica, Nothing) > 0 Then
                    MessageBox.Show("Esistono movimenti inseriti per la taglia selezionata." & vbCrLf & "non è possibile eliminare o modificare!", "Modifica Taglia", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Puts the stored value back into the cell so the grid matches the database
                    ' after the refusal.
                    dgGrid.CurrentCell.Value = xvalue_old
                    Return False
                Else
                    Return True
                End If
            End If
        End If

        Return False
    End Function
    ''' <summary>
    ''' The visibility column is skipped here because CellContentClick writes it; the description
    ''' cell is checked by ConsentiModificaDescrizione and the other cells by ConsentiModificaTaglia
    ''' before MOdificaINCella writes.
    ''' </summary>
    Private Sub dgGrid_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.CellEndEdit

        Dim col As Integer
        col = dgGrid.CurrentCell.ColumnIndex
        Dim rowindex As Integer = dgGrid.CurrentRow.Index

        If dgGrid.Rows(rowindex).Cells("colVisibile").ColumnIndex = col Then
            Exit Sub
        End If

        Taglia1 = Convert.ToString(dgGrid.Item(2, rowindex).Value)
        Taglia2 = Convert.ToString(dgGrid.Item(3, rowindex).Value)
        Taglia3 = Convert.ToString(dgGrid.Item(4, rowindex).Value)
        Taglia4 = Convert.ToString(dgGrid.Item(5, rowindex).Value)
        Taglia5 = Convert.ToString(dgGrid.Item(6, rowindex).Value)
        Taglia6 = Convert.ToString(dgGrid.Item(7, rowindex).Value)
        Taglia7 = Convert.ToString(dgGrid.Item(8, rowindex).Value)
        Taglia8 = Convert.ToString(dgGrid.Item(9, rowindex).Value)
        Taglia9 = Convert.ToString(dgGrid.Item(10, rowindex).Value)
        Taglia10 = Convert.ToString(dgGrid.Item(11, rowindex).Value)
        Taglia11 = Convert.ToString(dgGrid.Item(12, rowindex).Value)
        Taglia12 = Convert.ToString(dgGrid.Item(13, rowindex).Value)
        Taglia13 = Convert.ToString(dgGrid.Item(14, rowindex).Value)
        Taglia14 = Convert.ToString(dgGrid.Item(15, rowindex).Value)
        Taglia15 = Convert.ToString(dgGrid.Item(16, rowindex).Value)
        Taglia16 = Convert.ToString(dgGrid.Item(17, rowindex).Value)
        Taglia17 = Convert.ToString(dgGrid.Item(18, rowindex).Value)
        Taglia18 = Convert.ToString(dgGrid.Item(19, rowindex).Value)
        Taglia19 = Convert.ToString(dgGrid.Item(20, rowindex).Value)
        Taglia20 = Convert.ToString(dgGrid.Item(21, rowindex).Value)

        Dim inome As String = dgGrid.Columns(col).Name
        Dim idataproperty As String = dgGrid.Columns(col).DataPropertyName
        If inome <> "colDescrizioneTaglia" And Me.ConsentiModificaTaglia() = False Then
            ' a questo punto verifico se la modifica può essere consentita 
            ' non può essere consentita se esistono movimenti inseriti con la taglia da modificare
            Exit Sub
        ElseIf inome = "colDescrizioneTaglia" And Me.ConsentiModificaDescrizione() = False Then
            Exit Sub
        End If

        Call MOdificaINCella()


    End Sub
    ''' <summary>
    ''' The edited column's DataPropertyName doubles as the SQL column name, and the UPDATE runs
    ''' only when the trimmed value differs from the stored one.
    ''' </summary>
    Sub MOdificaINCella()
        ' ho premuto modifica. la riga deve esistere e qusto modulo parte dal record che c'è in memoria con intIDTaglia
        ' se questo è vuoto allora non potevo accedere alal modifica riga
        If dgGrid.Rows.Count = 0 Then Exit Sub
        ' For an Integer, Nothing equals 0, so both tests exit when no row is currently recorded
        ' in intIDTaglia.
        If intIDTaglia = Nothing Or intIDTaglia = 0 Then Exit Sub


        Dim curcell As DataGridViewCell = dgGrid.CurrentCell
        Dim curcol As Integer = curcell.ColumnIndex
        Dim currow As Integer = curcell.RowIndex
        Dim xinome As String = dgGrid.Columns(curcol).Name
        Dim xindataproperty As String = dgGrid.Columns(curcol).DataPropertyName
        Dim xvalue_new As String
        If IsDBNull(dgGrid.Item(xinome, currow).Value) Then
            xvalue_new = ""
        Else
            xvalue_new = Trim(dgGrid.CurrentCell.Value)
        End If
        Dim xvalue_old As String = cl.sqlScalar_str("SELECT " & xindataproperty & " FROM TabTaglie WHERE IDTaglia ='" & intIDTaglia & "'").ToString

        If xvalue_new <> xvalue_old Then
            Dim updtTaglia As String
            updtTaglia = "UPDATE TabTaglie SET [" & xindataproperty & "] = '" & Trim(Apici(xvalue_new)) & "' WHERE IDTaglia ='" & intIDTaglia & "'"
            cl.UpdateSql(updtTaglia, DB_connessione.GetConnectionString)
        End If
    End Sub
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Call SelezionaVoce()
    End Sub
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Call Nuovo()


    End Sub
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Close()
    End Sub
    ''' <summary>
    ''' Clicking the visibility cell flips it: DBNull or False becomes True and True becomes False;
    ''' the reload then hides a row just set to False while the enabled-only option is checked.
    ''' </summary>
    Private Sub dgGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.CellContentClick
        Try

            Dim col As Integer
            col = dgGrid.CurrentCell.ColumnIndex
            Dim rowindex As Integer = dgGrid.CurrentRow.Index

            If dgGrid.Rows(rowindex).Cells("colVisibile").ColumnIndex = col Then

                Dim isVisibile As Boolean

                If dgGrid.Rows(rowindex).Cells("colVisibile").Value Is DBNull.Value Then
                    isVisibile = True
                ElseIf dgGrid.Rows(rowindex).Cells("colVisibile").Value = True Then
                    isVisibile = False
                Else
                    isVisibile = True
                End If

                Dim IDTaglia_row As Integer
                IDTaglia_row = dgGrid.Item("IDTaglia_", rowindex).Value

                ' The interpolated Boolean is written as the text True or False, matching the
                ' 'True' literal that Filtra_Taglie filters on.
                cl._sql_comando($"UPDATE TabTaglie SET Visibile = '{isVisibile}' WHERE IDTaglia = {IDTaglia_row}", "")
                Filtra_Taglie(strCOndizWhere, "DescrizioneTaglia")

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
    Private Sub txtFiltroDescrizioneTaglia_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtFiltroDescrizioneTaglia.GotFocus
        YellowColor(txtFiltroDescrizioneTaglia)
    End Sub
    Private Sub txtFiltroDescrizioneTaglia_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtFiltroDescrizioneTaglia.LostFocus
        WhiteColor(txtFiltroDescrizioneTaglia)
    End Sub

    ''' <summary>
    ''' Clearing the text fires TextChanged, which reloads the grid without the description
    ''' condition.
    ''' </summary>
    Private Sub delFiltro_Click(sender As Object, e As EventArgs) Handles delFiltro.Click
        txtFiltroDescrizioneTaglia.Clear()
    End Sub

    ''' <summary>
    ''' With a handler attached, the grid no longer shows its default dialog for data errors; they
    ''' are silently ignored.
    ''' </summary>
    Private Sub dgGrid_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgGrid.DataError
    End Sub

End Class
