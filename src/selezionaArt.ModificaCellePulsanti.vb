Imports System.Windows.Forms.ComboBox
Partial Public Class selezionaArt
    Inherits System.Windows.Forms.Form

    'ID tipo documento attivo (vedi AggiungiInDoc): 1 DDT, 2 fattura, 5 ordine, 6 preventivo,
    '10 carico magazzino, 11 DDT fornitore, 12 nota di credito, 16 lavoro
    Private Enum TipoDocumento As Integer
        DDT = 1
        Fattura = 2
        Standard = 4
        Ordine = 5
        Preventivo = 6
        Comodato = 7
        FatturaSemplice = 9
        CaricoMagazzino = 10
        DDTFornitore = 11
        NotaCredito = 12
        BuonoConsegna = 14
        Lavoro = 16
    End Enum


#Region "ELEMENTI DATA GRID"
    ''' <summary>
    ''' Fires after any grid cell edit and writes straight to ARTICOLI, one UPDATE per statement
    ''' with no transaction. Each If block compares its column with the edited cell's index, so only
    ''' the matching block does work. Nonzero values are saved, reformatted and auto-select the row.
    ''' Zero values only store '0' and leave the selection flag alone.
    ''' </summary>
    Private Sub dgArticolo_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticolo.CellEndEdit
        Dim CurCell As DataGridViewCell = dgArticolo.CurrentCell

        Dim ColumnIndex As Integer = CurCell.ColumnIndex
        Dim RowIndex As Integer = CurCell.RowIndex
        Dim strValoreCella As String

        ' Read before any branch; every UPDATE below targets this ID, quoted as a string literal.
        Dim _IDArticolo As Integer = dgArticolo("IDArticolo", RowIndex).Value
        Dim _seleziona As Boolean
        Dim Qtà As Decimal
        Dim PrzImp As Decimal
        Dim PrzIvato As Decimal
        Dim Sc1 As Decimal
        Dim Sc2 As Decimal
        Dim Sc3 As Decimal


        ' The row's selection flag is captured once, before the column blocks. If the row's _Sc1
        ' cell is DBNull, the row is treated as unselected.
        If Not IsDBNull(dgArticolo("_Sc1", RowIndex).Value) Then _seleziona = dgArticolo("_seleziona", RowIndex).Value Else _seleziona = False

        ' Only a nonzero discount is saved by this block; the zero case is handled by the _Sc1
        ' block further down.
        If dgArticolo.Rows(RowIndex).Cells("_Sc1").ColumnIndex = ColumnIndex Then
            If Not IsDBNull(dgArticolo("_Sc1", RowIndex).Value) Then

                Sc1 = dgArticolo("_Sc1", RowIndex).Value

                If Sc1 <> 0 Then

                    ' The value is turned into text with the current culture, then any comma
                    ' becomes a point so the SQL literal uses a dot. For example, 12,5 is sent as
                    ' '12.5'.
                    strValoreCella = Convert.ToString(Sc1)
                    strValoreCella = strValoreCella.ToString.Replace(",", ".")
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsSc1 & "] = '" & strValoreCella & "' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                    ' The cell is rewritten with two decimals, so 7.5 is shown as 7.50 in the
                    ' local format.
                    dgArticolo("_Sc1", RowIndex).Value = FormatNumber(Sc1, 2)

                    If _seleziona = False Then
                        dgArticolo("_seleziona", RowIndex).Value = True
                        cl._sql_comando("UPDATE ARTICOLI SET " & Col_seleziona & " = " & "'True'" & " WHERE IDArticolo = '" & _IDArticolo & "'", "")
                    End If

                End If

            End If

        End If


        ' Quantity edits follow the same save-then-select pattern, but the cell text is not
        ' reformatted.
        If dgArticolo.Rows(RowIndex).Cells("_Qtà").ColumnIndex = ColumnIndex Then
            If Not IsDBNull(dgArticolo("_Qtà", RowIndex).Value) Then

                Qtà = dgArticolo("_Qtà", RowIndex).Value

                If Qtà <> 0 Then

                    ''''aggiorno file SQL
                    strValoreCella = Convert.ToString(Qtà)
                    strValoreCella = strValoreCella.ToString.Replace(",", ".")
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsQtà & "] = '" & strValoreCella & "' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                    If _seleziona = False Then

                        dgArticolo("_seleziona", RowIndex).Value = True
                        cl._sql_comando("UPDATE ARTICOLI SET " & Col_seleziona & " = " & "'True'" & " WHERE IDArticolo = '" & _IDArticolo & "'", "")

                    End If

                ElseIf Qtà = 0 Then
                    ' A zero quantity is still written so the stored value is reset, and the row
                    ' stays in whatever selection state it had.
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsQtà & "] = '0' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                End If

            End If
        End If


        If dgArticolo.Rows(RowIndex).Cells("_PrzImp").ColumnIndex = ColumnIndex Then
            If Not IsDBNull(dgArticolo("_PrzImp", RowIndex).Value) Then

                ' Points typed into the price are turned into commas before the value is read. A
                ' cell holding only "," then yields zero and falls into the zero branch below.
                CurCell.Value = CurCell.Value.ToString.Replace(".", ",")
                ' Assigning Nothing to a Decimal gives 0.
                If CurCell.Value.ToString = "," Then PrzImp = Nothing Else PrzImp = dgArticolo("_PrzImp", RowIndex).Value
                If PrzImp <> 0 Then

                    ' Prices use the configured SQL_intNumDecPrz decimals, while discounts below
                    ' use a fixed 2.
                    dgArticolo("_PrzImp", RowIndex).Value = FormatNumber(PrzImp, SQL_intNumDecPrz)

                    Dim intIDCodiceIVA As Integer = dgArticolo("IDCodiceIva", RowIndex).Value

                    ' The gross price is derived from the new net price and the row's VAT code,
                    ' and both are stored so the two columns stay consistent. For example, a net
                    ' of 100 under a 22% rate would give 122.
                    Dim PrzIvato_voceSel As Decimal = CalcoloIVA(PrzImp, intIDCodiceIVA)

                    dgArticolo("_PrzIvato", RowIndex).Value = FormatNumber(PrzIvato_voceSel, SQL_intNumDecPrz)

                    ''''aggiorno file SQL
                    strValoreCella = Convert.ToString(PrzImp)
                    strValoreCella = strValoreCella.ToString.Replace(",", ".")
                    ' Net price is written first, then the derived gross price.
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsPrzImp & "] = '" & strValoreCella & "' WHERE IDArticolo ='" & _IDArticolo & "'", "")

                    ''''aggiorno file SQL
                    strValoreCella = Convert.ToString(PrzIvato_voceSel)
                    strValoreCella = strValoreCella.ToString.Replace(",", ".")
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsPrzIvato & "] = '" & strValoreCella & "' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                    If _seleziona = False Then

                        dgArticolo("_seleziona", RowIndex).Value = True
                        cl._sql_comando("UPDATE ARTICOLI SET " & Col_seleziona & " = " & "'True'" & " WHERE IDArticolo = '" & _IDArticolo & "'", "")

                    End If

                ElseIf PrzImp = 0 Then
                    ' A zero net price zeroes the gross price too, in the grid and in both
                    ' database columns, since no VAT is computed from it.
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsPrzImp & "] = '0' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                    dgArticolo("_PrzIvato", RowIndex).Value = 0
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsPrzIvato & "] = '0' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                End If

            End If

        End If

        If dgArticolo.Rows(RowIndex).Cells("_PrzIvato").ColumnIndex = ColumnIndex Then
            If Not IsDBNull(dgArticolo("_PrzIvato", RowIndex).Value) Then

                ' Same point-to-comma conversion as the net price, so a lone "," counts as zero.
                CurCell.Value = CurCell.Value.ToString.Replace(".", ",")
                If CurCell.Value.ToString = "," Then PrzIvato = Nothing Else PrzIvato = dgArticolo("_PrzIvato", RowIndex).Value

                If PrzIvato <> 0 Then

                    dgArticolo("_PrzIvato", RowIndex).Value = FormatNumber(PrzIvato, SQL_intNumDecPrz)

                    Dim intIDCodiceIVA As Integer = dgArticolo("IDCodiceIva", RowIndex).Value
                    ' The reverse path: the net price is taken out of the gross price for the
                    ' row's VAT code. For example, a gross of 122 at 22% would give back 100.
                    Dim PrzImp_Voce As Decimal = scorporoIVA(PrzIvato, intIDCodiceIVA)

                    dgArticolo("_PrzImp", RowIndex).Value = FormatNumber(PrzImp_Voce, SQL_intNumDecPrz)

                    ''''aggiorno file SQL
                    strValoreCella = Convert.ToString(PrzIvato)
                    strValoreCella = strValoreCella.ToString.Replace(",", ".")
                    ' Gross price is stored first here, then the derived net price, the reverse of
                    ' the net-price block.
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsPrzIvato & "] = '" & strValoreCella & "' WHERE IDArticolo ='" & _IDArticolo & "'", "")

                    ''''aggiorno file SQL
                    strValoreCella = Convert.ToString(PrzImp_Voce)
                    strValoreCella = strValoreCella.ToString.Replace(",", ".")
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsPrzImp & "] = '" & strValoreCella & "' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                    If _seleziona = False Then

                        dgArticolo("_seleziona", RowIndex).Value = True
                        cl._sql_comando("UPDATE ARTICOLI SET " & Col_seleziona & " = " & "'True'" & " WHERE IDArticolo = '" & _IDArticolo & "'", "")

                    End If

                ElseIf PrzIvato = 0 Then
                    ' A zero gross price clears the net price in the grid and both stored prices.
                    dgArticolo("_PrzImp", RowIndex).Value = 0
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsPrzImp & "] = '0' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsPrzIvato & "] = '0' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                End If
            End If

        End If

        ' Second _Sc1 block. It repeats the nonzero save and also stores '0' when the discount is
        ' cleared.
        If dgArticolo.Rows(RowIndex).Cells("_Sc1").ColumnIndex = ColumnIndex Then
            If Not IsDBNull(dgArticolo("_Sc1", RowIndex).Value) Then

                Sc1 = dgArticolo("_Sc1", RowIndex).Value

                If Sc1 <> 0 Then

                    strValoreCella = Convert.ToString(Sc1)
                    strValoreCella = strValoreCella.ToString.Replace(",", ".")
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsSc1 & "] = '" & strValoreCella & "' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                    dgArticolo("_Sc1", RowIndex).Value = FormatNumber(Sc1, 2)

                    If _seleziona = False Then
                        dgArticolo("_seleziona", RowIndex).Value = True
                        cl._sql_comando("UPDATE ARTICOLI SET " & Col_seleziona & " = " & "'True'" & " WHERE IDArticolo = '" & _IDArticolo & "'", "")
                    End If

                ElseIf Sc1 = 0 Then
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsSc1 & "] = '0' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                End If

            End If

        End If

        ' Second and third discounts follow the same rules as _Sc1: a nonzero value is saved,
        ' shown with two decimals and selects the row; zero stores '0'.
        If dgArticolo.Rows(RowIndex).Cells("_Sc2").ColumnIndex = ColumnIndex Then
            If Not IsDBNull(dgArticolo("_Sc2", RowIndex).Value) Then

                Sc2 = dgArticolo("_Sc2", RowIndex).Value

                If Sc2 <> 0 Then

                    strValoreCella = Convert.ToString(Sc2)
                    strValoreCella = strValoreCella.ToString.Replace(",", ".")
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsSc2 & "] = '" & strValoreCella & "' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                    dgArticolo("_Sc2", RowIndex).Value = FormatNumber(Sc2, 2)
                    ''''aggiorno file SQL
                    If _seleziona = False Then
                        dgArticolo("_seleziona", RowIndex).Value = True
                        cl._sql_comando("UPDATE ARTICOLI SET " & Col_seleziona & " = " & "'True'" & " WHERE IDArticolo = '" & _IDArticolo & "'", "")
                    End If

                ElseIf Sc2 = 0 Then
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsSc2 & "] = '0' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                End If

            End If

        End If

        If dgArticolo.Rows(RowIndex).Cells("_Sc3").ColumnIndex = ColumnIndex Then
            If Not IsDBNull(dgArticolo("_Sc3", RowIndex).Value) Then

                Sc3 = dgArticolo("_Sc3", RowIndex).Value

                If Sc3 <> 0 Then

                    strValoreCella = Convert.ToString(Sc3)
                    strValoreCella = strValoreCella.ToString.Replace(",", ".")
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsSc3 & "] = '" & strValoreCella & "' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                    dgArticolo("_Sc3", RowIndex).Value = FormatNumber(Sc3, 2)
                    If _seleziona = False Then
                        dgArticolo("_seleziona", RowIndex).Value = True
                        cl._sql_comando("UPDATE ARTICOLI SET " & Col_seleziona & " = " & "'True'" & " WHERE IDArticolo = '" & _IDArticolo & "'", "")
                    End If

                ElseIf Sc3 = 0 Then
                    cl._sql_comando("UPDATE ARTICOLI SET [" & Col_InsSc3 & "] = '0' WHERE IDArticolo ='" & _IDArticolo & "'", "")
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Attaches the numeric key filter to the editor of the six numeric columns only, so the
    ''' checkbox and ID columns keep normal input. The cast is valid because those columns are
    ''' DataGridViewTextBoxColumn, whose editor is a TextBox.
    ''' </summary>
    Private Sub dgArticolo_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgArticolo.EditingControlShowing
        Dim Col As Integer = dgArticolo.CurrentCell.ColumnIndex

        Dim tbEditor As TextBox = TryCast(e.Control, TextBox)
        If tbEditor IsNot Nothing Then RemoveHandler tbEditor.KeyPress, AddressOf TextBox_KeyPress

        If Col = dgArticolo.Rows(numriga).Cells("_Qtà").ColumnIndex Or Col = dgArticolo.Rows(numriga).Cells("_PrzImp").ColumnIndex Or Col = dgArticolo.Rows(numriga).Cells("_PrzIvato").ColumnIndex Or Col = dgArticolo.Rows(numriga).Cells("_Sc1").ColumnIndex Or Col = dgArticolo.Rows(numriga).Cells("_Sc2").ColumnIndex Or Col = dgArticolo.Rows(numriga).Cells("_Sc3").ColumnIndex Then

            Dim tb As TextBox = CType(e.Control, TextBox)
            AddHandler tb.KeyPress, AddressOf TextBox_KeyPress

        End If
    End Sub

    ''' <summary>
    ''' Filters every keystroke in a numeric cell editor. It works out a character code, sets it to
    ''' 0 when the key is refused, and writes it back into e.KeyChar.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim tb As TextBox = DirectCast(sender, TextBox)
        AddHandler tb.KeyPress, AddressOf TextBox_KeyPress

        ' From here on, a charCode of 0 means the key is rejected.
        Dim charCode As Short = Asc(e.KeyChar)

        ' Solo numeri o valori da tastiera.
        If charCode < 48 And charCode <> 24 And charCode <> 8 _
         And charCode <> 44 And charCode <> 45 And charCode <> 46 _
         And charCode <> 3 And charCode <> 22 Then
            ' Codes 48 to 57 are the ASCII digits. Anything below them is refused unless it is one
            ' of the listed punctuation or control codes.
            charCode = 0
        ElseIf charCode > 57 Then
            ' Anything above the digit range, letters included, is always refused.
            charCode = 0
        End If

        ' Converte punto in virgola.
        If e.KeyChar = "." Then charCode = 44

        ' Solo una virgola.
        If charCode = 44 And tb.Text.IndexOf(",") >= 0 Then
            ' The whole text is scanned, so a comma is refused even when the existing comma is
            ' selected and about to be replaced.
            charCode = 0
        End If

        ' Solo un segno meno.
        If charCode = 45 And tb.Text.IndexOf("-") >= 0 Then
            charCode = 0
        End If

        ' Solo numeri da Clipboard.
        If charCode = 22 AndAlso (Not IsNumeric(My.Computer.Clipboard.GetText)) Then
            ' A paste goes through only when the clipboard text as a whole is numeric; otherwise
            ' the paste key is swallowed.
            charCode = 0
        End If

        ' Don't send the char if it's illegal.
        e.KeyChar = Chr(charCode)

        RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress

    End Sub

    ''' <summary>
    ''' Having a handler at all stops the DataGridView from showing its default error dialog when a
    ''' typed value cannot be converted to the column type.
    ''' </summary>
    Private Sub dgArticolo_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgArticolo.DataError
    End Sub

#End Region

    ''' <summary>
    ''' Each search box saves its own name under "UltimoFocus" for this form when it gains focus, so
    ''' the last box used is remembered between sessions.
    ''' </summary>
    Private Sub txtDescrizione_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizione.Enter
        _Agg_StatoCampoTesto("UltimoFocus", "selezionaArt", "txtDescrizione")
    End Sub

    Private Sub txtCodArticolo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodArticolo.Enter
        _Agg_StatoCampoTesto("UltimoFocus", "selezionaArt", "txtCodArticolo")
    End Sub

    Private Sub txtCodArticoloSost_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodArticoloSost.Enter
        _Agg_StatoCampoTesto("UltimoFocus", "selezionaArt", "txtCodArticoloSost")
    End Sub

    Private Sub txtBarcode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.Enter
        _Agg_StatoCampoTesto("UltimoFocus", "selezionaArt", "txtBarcode")
    End Sub

#Region "FILTRI DI RICERCA"
    ''' <summary>
    ''' The chosen match mode is saved every time, but the list is re-filtered only once filtering
    ''' is enabled.
    ''' </summary>
    Private Sub opzUgualeACodArt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opzUgualeACodArt.Click
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
        _Agg_StatoCampoTesto("opzFiltroPredefinito", "selezionaArt", "opzUgualeACodArt")
    End Sub
    Private Sub opzCheContengono_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opzCheContengono.Click
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
        _Agg_StatoCampoTesto("opzFiltroPredefinito", "selezionaArt", "opzCheContengono")
    End Sub

    Private Sub opzCheInizianoPer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opzCheInizianoPer.Click
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
        _Agg_StatoCampoTesto("opzFiltroPredefinito", "selezionaArt", "opzCheInizianoPer")
    End Sub
    ''' <summary>
    ''' Always re-filters, showing a wait cursor meanwhile, then saves the checkbox state for this
    ''' form.
    ''' </summary>
    Private Sub chkSoloDisponibili_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSoloDisponibili.Click
        Me.Cursor = Cursors.WaitCursor

        FiltraRecord()
        Dim isChecked As Boolean

        If chkSoloDisponibili.Checked = True Then
            isChecked = True
        Else
            isChecked = False
        End If

        _Agg_StatoCheckBox("chkSoloDisponibili", "selezionaArt", isChecked)

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Works only while CollectionArtInDoc is empty. It ticks the selection checkbox in every grid
    ''' row, without the database UPDATE that CellEndEdit performs.
    ''' </summary>
    Private Sub lnkSeleziona_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSeleziona.LinkClicked
        Dim CurCell As DataGridViewCell = dgArticolo.CurrentCell
        Dim i As Integer = 0

        If CollectionArtInDoc.Count <= 0 Then
            CollectionArtInDoc.Clear()
            ' Runs RowCount times, so an empty grid leaves everything unchanged.
            Do Until i = dgArticolo.RowCount
                dgArticolo.Rows(i).Cells("_seleziona").Value = True
                i += 1
            Loop
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Saves the checkbox state; OK_Button_Click reads Checked to decide whether to clear the
    ''' search boxes.
    ''' </summary>
    Private Sub cbkPulisciCaselleDopoInserimento_Click(sender As Object, e As EventArgs) Handles cbkPulisciCaselleDopoInserimento.Click
        Dim isChecked As Boolean

        If cbkPulisciCaselleDopoInserimento.Checked = True Then
            isChecked = True
        Else
            isChecked = False
        End If

        _Agg_StatoCheckBox("cbkPulisciCaselleDopoInserimento", "selezionaArt", isChecked)

    End Sub


    ''' <summary>
    ''' The brand list is rebuilt before filtering, so the filter sees brands for the newly chosen
    ''' supplier.
    ''' </summary>
    Private Sub cmbFornitore_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFornitore.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            PopolaCmbMarcaArticolo()
            FiltraRecord()
        End If
    End Sub

    ''' <summary>
    ''' Typing in the supplier box also rebuilds brands and re-filters on every text change,
    ''' including when OK_Button_Click clears the box.
    ''' </summary>
    Private Sub cmbFornitore_TextChanged(sender As Object, e As EventArgs) Handles cmbFornitore.TextChanged
        If bitAvviaFiltro = True Then
            PopolaCmbMarcaArticolo()
            FiltraRecord()
        End If
    End Sub

    ''' <summary>
    ''' If nothing was chosen, intElementoSel and intIDArticolo are reset to 0 so the caller sees no
    ''' article. The form then closes with Cancel.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        If VoceSelezionata = False Then
            intElementoSel = 0
            intIDArticolo = Nothing
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub
    ''' <summary>
    ''' Has two modes. With CollectionArtInDoc empty, it deletes the article in the current grid row
    ''' after a Yes. Otherwise it deletes every ID held in the collection after one confirmation.
    ''' Answering No exits and leaves the collection untouched.
    ''' </summary>
    Private Sub btnElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElimina.Click
        Try

            If CollectionArtInDoc.Count = 0 Then
                If MessageBox.Show("Eliminare l'articolo corrente?", My.Application.Info.Title, _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    Dim _row As Integer = dgArticolo.CurrentCell.RowIndex
                    _row = dgArticolo.CurrentRow.Index

                    intIDArticolo = dgArticolo("IDArticolo", _row).Value
                    EliminaArticolo(intIDArticolo)
                Else
                    Exit Sub
                End If
            Else
                If MessageBox.Show("Procedere con l'eliminazione delle " & CollectionArtInDoc.Count & " voci selezionate?", My.Application.Info.Title, _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    ' IDs are deleted in collection order and the collection is emptied only after
                    ' the loop. If one deletion throws, the Catch reports it and every ID stays in
                    ' the collection, including those already deleted.
                    For Each _intIDArticolo In CollectionArtInDoc
                        EliminaArticolo(_intIDArticolo)
                    Next

                    'svuoto la collection
                    CollectionArtInDoc.Clear()

                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Errore in: Sub btnElimina_Click" & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Registers a new article and inserts it into the active document through AperturaForm, then
    ''' clears the owner's article-description box. The owner is cast to Form_Documenti for most
    ''' document types, Form_FattCaricoMagazzino for CaricoMagazzino and Form_DDTFornitori for
    ''' DDTFornitore. Any other type clears nothing. Article totals are recounted at the end.
    ''' </summary>
    Private Sub btnNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovo.Click

        AperturaForm.RegistraEInserisciArticoloInDocumento(Me, intTipoDocAttivo, Nothing)

        If intTipoDocAttivo = TipoDocumento.Preventivo Or intTipoDocAttivo = TipoDocumento.Comodato Then
            ' CType throws if the owner is not a Form_Documenti, so this form must be opened by
            ' that form for these document types.
            CType(Me.Owner, Form_Documenti).txtDescrArticolo.Text = vbNullString

        ElseIf intTipoDocAttivo = TipoDocumento.Fattura Or intTipoDocAttivo = TipoDocumento.NotaCredito Or intTipoDocAttivo = TipoDocumento.FatturaSemplice Then
            CType(Me.Owner, Form_Documenti).txtDescrArticolo.Text = vbNullString

        ElseIf intTipoDocAttivo = TipoDocumento.Ordine Then
            CType(Me.Owner, Form_Documenti).txtDescrArticolo.Text = vbNullString

        ElseIf intTipoDocAttivo = TipoDocumento.DDT Then
            CType(Me.Owner, Form_Documenti).txtDescrArticolo.Text = vbNullString

        ElseIf intTipoDocAttivo = TipoDocumento.Standard Then
            CType(Me.Owner, Form_Documenti).txtDescrArticolo.Text = vbNullString

        ElseIf intTipoDocAttivo = TipoDocumento.CaricoMagazzino Then
            CType(Me.Owner, Form_FattCaricoMagazzino).txtDescrArticolo.Text = vbNullString

        ElseIf intTipoDocAttivo = TipoDocumento.DDTFornitore Then
            CType(Me.Owner, Form_DDTFornitori).txtDescrArticolo.Text = vbNullString

        ElseIf intTipoDocAttivo = TipoDocumento.BuonoConsegna Then
            CType(Me.Owner, Form_Documenti).txtDescrArticolo.Text = vbNullString

        ElseIf intTipoDocAttivo = TipoDocumento.Lavoro Then
            ' For Lavoro the owner's name is checked first, because this document type can be
            ' opened from a form that is not a Form_Documenti.
            If Me.Owner.Name = "Form_Documenti" Then
                CType(Me.Owner, Form_Documenti).txtDescrArticolo.Text = vbNullString

            End If

        End If

        ConteggioTotArticoli()
    End Sub
    ''' <summary>
    ''' Adds the article in the current grid row, not the ticked ones, to the open document. A
    ''' warehouse is required, and an empty grid makes the click do nothing.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        '-------INSERIMENTO COLLECTION-------

        If cmbMagazzino.SelectedValue = Nothing Then
            MessageBox.Show("Selezionare il magazzino di riferimento!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            If dgArticolo.RowCount <> 0 Then

                ' Storing the row in numriga also gives the cell-editing handler a valid row for
                ' its column lookups.
                numriga = dgArticolo.CurrentRow.Index
                intIDArticolo = dgArticolo("IDArticolo", numriga).Value

                Dim sngQtaVerifica As Single
                If Len2(txtQtaDaCar.Text) <> 0 AndAlso Not Single.TryParse(txtQtaDaCar.Text, sngQtaVerifica) Then
                    MessageBox.Show("Quantità non valida!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                'inserisce la nuova voce in Collection
                InserimentoInCollection()

                ' The warehouse ID comes from the combo's bound value, already known to be set.
                Dim intIDMagazzino As Integer = Convert.ToInt32(cmbMagazzino.SelectedValue)

                If Len2(txtQtaDaCar.Text) = 0 Then
                    QtàArticolo = 0
                Else
                    ' Parsed with the current culture, so "2,5" becomes 2.5 under a comma-decimal
                    ' locale.
                    QtàArticolo = Convert.ToSingle(txtQtaDaCar.Text)
                End If

                ' The article is first recorded in the collection, then added to the document with
                ' the chosen warehouse and quantity.
                AggiungiInDoc(intIDMagazzino, QtàArticolo, intIDArticolo)

                ultimoFocusSelezionato()

                ' Clearing the supplier text fires its TextChanged handler, which rebuilds the
                ' brand list and re-filters while filtering is enabled.
                If cbkPulisciCaselleDopoInserimento.Checked = True Then
                    txtBarcode.Text = vbNullString
                    txtCodArticolo.Text = vbNullString
                    txtCodArticoloSost.Text = vbNullString
                    txtDescrizione.Text = vbNullString
                    cmbCategoria.Text = vbNullString
                    cmbFornitore.Text = vbNullString

                End If

            End If

        End If

        Exit Sub

    End Sub

    Public Sub DocAttivo(ByVal intDoc As Integer, ByVal bitPrezziIvato As Boolean, ByVal intListino As Integer, ByVal strCodArt As String, ByVal strDescrizione As String)

        bitAvviaFiltro = False
        ' The picker's start: the per-machine ARTICOLI columns the document forms create
        ' (SelezionaTipoDoc), every article type, the warehouses to insert into and the
        ' categories, suppliers and brands to filter by (none chosen).
        strCodHD = GetHddID()
        Col_seleziona = "_seleziona" & strCodHD
        Col_InsQtà = "_InsQtà" & strCodHD
        Col_InsPrzImp = "_InsPrzImp" & strCodHD
        Col_InsPrzIvato = "_InsPrzIvato" & strCodHD
        Col_InsSc1 = "_InsSc1" & strCodHD
        Col_InsSc2 = "_InsSc2" & strCodHD
        Col_InsSc3 = "_InsSc3" & strCodHD
        cmbTipologiaArticolo.Text = "Visualizza Tutti"
        cmbMagazzino.DataSource = SQL_DSTabMagazzini(Nothing).Tables("TabMagazzini")
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
        cmbCategoria.DataSource = SQL_DSTabCATEGORIE(Nothing).Tables("CATEGORIE")
        cmbCategoria.DisplayMember = "categoria"
        cmbCategoria.ValueMember = "IDcategorie"
        cmbCategoria.Text = Nothing
        cmbFornitore.DataSource = cl._DataSet("Select DescrizioneNominativo, IDAnagrafica from ANAGRAFICA where bitFornitore = 'True' AND bitDisabilita = 'false' Order by DescrizioneNominativo", "ANAGRAFICA").Tables("ANAGRAFICA")
        cmbFornitore.DisplayMember = "DescrizioneNominativo"
        cmbFornitore.ValueMember = "IDAnagrafica"
        cmbFornitore.Text = Nothing
        PopolaCmbMarcaArticolo()
        intTipoDocAttivo = intDoc
        bitVisPrzIvati = bitPrezziIvato
        intIDListino = intListino
        txtCodArticolo.Text = Trim(strCodArt)
        txtDescrizione.Text = Trim(strDescrizione)
        FiltraRecord()
        bitAvviaFiltro = True

    End Sub
    ''' <summary>
    ''' Confirms the current row while Form_Articoli is open: the article id goes to intElementoSel
    ''' and intIDArticolo and the picker closes, as in SelArticoliSmall.
    ''' </summary>
    Public Sub SelezionaVoce()
        If dgArticolo.RowCount = 0 Then Exit Sub
        numriga = dgArticolo.CurrentRow.Index
        intElementoSel = CInt(dgArticolo.Item("IDArticolo", numriga).Value)
        intIDArticolo = intElementoSel
        Me.Close()
    End Sub

    Sub PopolaCmbMarcaArticolo()
        Dim ds As DataSet
        ds = cl._DataSet("SELECT * FROM Tab_Marche " & _
                         "ORDER BY Marca", "Tab_Marche")

        cmbMarca.DataSource = ds.Tables("Tab_Marche")
        cmbMarca.DisplayMember = "Marca"
        cmbMarca.ValueMember = "IDMarca"
        cmbMarca.Text = Nothing
    End Sub

    Public Sub ConteggioTotArticoli()
        lblTotArticoli.Text = ContaNumRecord_Articoli(Nothing, False)
    End Sub

    ''' <summary>
    ''' Records the article of the current row (intIDArticolo) in CollectionArtInDoc, keyed by its
    ''' id, once.
    ''' </summary>
    Private Sub InserimentoInCollection()
        Dim strIDArt As String = Convert.ToString(intIDArticolo)
        If Not CollectionArtInDoc.Contains(strIDArt) Then
            CollectionArtInDoc.Add(intIDArticolo, strIDArt)
        End If
    End Sub
End Class
