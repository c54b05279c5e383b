Imports System.Data.OleDb
Imports System.Data.SqlClient


Partial Public Class selezionaArt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hands the chosen article to the form that owns this picker, using intTipoDocAttivo to decide
    ''' which form type Owner is cast to. Codes 1, 2, 4, 5, 6, 7, 9, 12 and 14 go to Form_Documenti.
    ''' Codes 11 and 16 go to Form_DDTFornitori, and codes 10, 15 and 21 go to
    ''' Form_FattCaricoMagazzino. Code 8 goes to VBTouch_Screen or Form_Documenti. Codes 17, 20 and
    ''' any unlisted code add nothing, but the reset loop below still runs. If Owner is not of the
    ''' cast type, the cast throws and the Catch shows the error.
    ''' </summary>
    Public Sub AggiungiInDoc(ByVal intIDMag As Integer, ByVal QtàArticolo As Single, intIDArticolo As Integer)
        Try

            ' The wait cursor and the Attendere window are reset both at the end of the Try and in
            ' the Catch, so neither stays on screen after a failure.
            Cursor = Cursors.WaitCursor
            Attendere.Show()

            If intTipoDocAttivo = TipoDocumento.DDT Then
                CType(Owner, Form_Documenti).AggiornaDataGrid(QtàArticolo, intIDMag, intIDArticolo)

            ElseIf intTipoDocAttivo = TipoDocumento.Fattura Or intTipoDocAttivo = TipoDocumento.Comodato Or intTipoDocAttivo = TipoDocumento.FatturaSemplice Then
                CType(Owner, Form_Documenti).AggiornaDataGrid(QtàArticolo, intIDMag, intIDArticolo)

            ElseIf intTipoDocAttivo = TipoDocumento.NotaCredito Then
                CType(Owner, Form_Documenti).AggiornaDataGrid(QtàArticolo, intIDMag, intIDArticolo)

            ElseIf intTipoDocAttivo = TipoDocumento.Ordine Then
                CType(Owner, Form_Documenti).AggiornaDataGrid(QtàArticolo, intIDMag, intIDArticolo)

            ElseIf intTipoDocAttivo = TipoDocumento.Preventivo Then
                CType(Owner, Form_Documenti).AggiornaDataGrid(QtàArticolo, intIDMag, intIDArticolo)

            ElseIf intTipoDocAttivo = TipoDocumento.BuonoConsegna Then
                CType(Owner, Form_Documenti).AggiornaDataGrid(QtàArticolo, intIDMag, intIDArticolo)

            ElseIf intTipoDocAttivo = TipoDocumento.DDTFornitore Or intTipoDocAttivo = TipoDocumento.Lavoro Then
                CType(Owner, Form_DDTFornitori).AggiornaDataGrid(QtàArticolo, intIDMag, intIDArticolo)

            ElseIf intTipoDocAttivo = TipoDocumento.CaricoMagazzino Then
                CType(Owner, Form_FattCaricoMagazzino).AggiornaDataGrid(QtàArticolo, intIDMag, intIDArticolo)

            ElseIf intTipoDocAttivo = 15 Or intTipoDocAttivo = 21 Then
                CType(Owner, Form_FattCaricoMagazzino).AggiornaDataGrid(QtàArticolo, intIDMag, intIDArticolo)

            ElseIf intTipoDocAttivo = TipoDocumento.Standard Then
                CType(Owner, Form_Documenti).AggiornaDataGrid(QtàArticolo, intIDMag, intIDArticolo)

            ElseIf intTipoDocAttivo = 8 Then
                ' Code 8 is shared by two owners, so the owner's Name decides the cast. On the
                ' touch screen, a return article (bitArticoloReso) closes the picker at once. The
                ' rest of this method still runs after Close.
                If Owner.Name = "VBTouch_Screen" Then
                    CType(Owner, VBTouch_Screen).AggiornaDataGrid(QtàArticolo, intIDMag, intIDArticolo)
                    If CType(Owner, VBTouch_Screen).bitArticoloReso = True Then
                        Close()
                    End If
                Else
                    CType(Owner, Form_Documenti).AggiornaDataGrid(QtàArticolo, intIDMag, intIDArticolo)
                End If

            ElseIf intTipoDocAttivo = 17 Then

            ElseIf intTipoDocAttivo = 20 Then

            End If

            ' Every article ID flagged in CollectionArtInDoc has its selection column set to False
            ' in ARTICOLI. Its five manual-entry columns are set to '0', so stored choices are
            ' cleared once the insert is done. The Col_ variables supply the column names. The
            ' collection is then emptied, so the next insert adds only its own articles.
            For Each item As Object In CollectionArtInDoc
                cl._sql_comando("UPDATE ARTICOLI SET " & Col_seleziona & " = 'False' WHERE IDArticolo = '" & item & "'", "")

                cl._sql_comando("UPDATE ARTICOLI SET " & Col_InsQtà & " = '0' WHERE IDArticolo = '" & item & "'", "")
                cl._sql_comando("UPDATE ARTICOLI SET " & Col_InsPrzImp & " = '0' WHERE IDArticolo = '" & item & "'", "")
                cl._sql_comando("UPDATE ARTICOLI SET " & Col_InsPrzIvato & " = '0' WHERE IDArticolo = '" & item & "'", "")
                cl._sql_comando("UPDATE ARTICOLI SET " & Col_InsSc1 & " = '0' WHERE IDArticolo = '" & item & "'", "")
                cl._sql_comando("UPDATE ARTICOLI SET " & Col_InsSc2 & " = '0' WHERE IDArticolo = '" & item & "'", "")
                cl._sql_comando("UPDATE ARTICOLI SET " & Col_InsSc3 & " = '0' WHERE IDArticolo = '" & item & "'", "")
            Next
            CollectionArtInDoc.Clear()

            Cursor = Cursors.Default
            Attendere.Close()

            ' This closes the picker when the user chose to close after each insert. It applies
            ' whichever path added the article.
            If chkChiudiDopoInserimento.Checked = True Then
                Close()
            End If


        Catch ex As Exception
            MessageBox.Show("Errore in fase di inserimento dell'articolo nel documento. " & vbCrLf & vbCrLf & "Descrizione: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Cursor = Cursors.Default
            Attendere.Close()
        End Try
    End Sub

    ''' <summary>
    ''' SQL_ConsentiEliminArticolo acts as a gate. When it returns False the method leaves without
    ''' deleting or refreshing anything. Otherwise the article is deleted, the grid is filtered
    ''' again and the total count is refreshed, so the deleted row disappears.
    ''' </summary>
    Public Sub EliminaArticolo(ByVal intIDArticolo As Integer)
        Try

            If Not SQL_ConsentiEliminArticolo(intIDArticolo, False) Then
                Exit Sub
            End If

            SQL_ProcEliminazioneArticolo(intIDArticolo)

            FiltraRecord()
            ConteggioTotArticoli() 'conta il numero totale articoli 

        Catch ex As Exception
            MessageBox.Show("Errore in: Sub EliminaArticolo" & vbCrLf & ex.Message)
        End Try
    End Sub


    Private Sub dgArticolo_KeyDown(sender As Object, e As KeyEventArgs) Handles dgArticolo.KeyDown
        ' Enter is suppressed so the grid keeps its current row instead of moving to the next one.
        ' The row that was highlighted is therefore the one recorded below.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If

        If e.KeyCode = Keys.Enter Then
            If dgArticolo.CurrentRow Is Nothing Then Exit Sub
            numriga = dgArticolo.CurrentRow.Index
            intIDArticolo = dgArticolo.Item("IDArticolo", numriga).Value

            ' When Form_Articoli is open, the picker is in plain-selection mode and focus goes to
            ' the select button. Otherwise focus goes to the quantity box, so the user can type a
            ' quantity before inserting.
            If VerificaFormAperto("Form_Articoli") = True Then
                btnSeleziona.Focus()
            Else
                txtQtaDaCar.Focus()
            End If


        End If
    End Sub

    ''' <summary>
    ''' Both intIDArticolo and intElementoSel follow the row the user enters, so later actions
    ''' always work on the highlighted article.
    ''' </summary>
    Private Sub dgArticolo_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgArticolo.RowEnter
        intIDArticolo = dgArticolo.Item("IDArticolo", e.RowIndex).Value
        intElementoSel = dgArticolo.Item("IDArticolo", e.RowIndex).Value
    End Sub

    Private Sub dgArticolo_DoubleClick(sender As Object, e As EventArgs) Handles dgArticolo.DoubleClick
        Dim CCell As DataGridViewCell = dgArticolo.CurrentCell
        If CCell Is Nothing Then Exit Sub
        Dim ColIndex As Integer = CCell.ColumnIndex
        Dim RowIndex As Integer = CCell.RowIndex

        ' Double-clicks on the Dettagli cell and on the six manual-entry cells are ignored. Those
        ' cells are clicked or edited in place and must not trigger an insert.
        If dgArticolo.Rows(RowIndex).Cells("Dettagli").ColumnIndex = ColIndex Or dgArticolo.Rows(RowIndex).Cells("_Qtà").ColumnIndex = ColIndex Or dgArticolo.Rows(RowIndex).Cells("_PrzImp").ColumnIndex = ColIndex Or dgArticolo.Rows(RowIndex).Cells("_PrzIvato").ColumnIndex = ColIndex Or dgArticolo.Rows(RowIndex).Cells("_Sc1").ColumnIndex = ColIndex Or dgArticolo.Rows(RowIndex).Cells("_Sc2").ColumnIndex = ColIndex Or dgArticolo.Rows(RowIndex).Cells("_Sc3").ColumnIndex = ColIndex Then
            Exit Sub
        End If

        If dgArticolo.RowCount <> 0 Then
            RowIndex = dgArticolo.CurrentRow.Index
            intIDArticolo = dgArticolo.Item("IDArticolo", RowIndex).Value
            intElementoSel = dgArticolo.Item("IDArticolo", RowIndex).Value

            If VerificaFormAperto("Form_Articoli") = True Then
                SelezionaVoce()

            Else
                ' An empty quantity box gives quantity 0. Otherwise the text is converted with the
                ' current culture; for example "3" gives 3.0. The warehouse ID comes from
                ' cmbMagazzino.SelectedValue.
                If Len2(txtQtaDaCar.Text) = 0 Then
                    QtàArticolo = 0
                ElseIf Not Single.TryParse(txtQtaDaCar.Text, QtàArticolo) Then
                    MessageBox.Show("Quantità non valida.", "Selezione articoli", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtQtaDaCar.Focus()
                    Exit Sub
                End If

                Dim intIDMag As Integer = Convert.ToInt32(cmbMagazzino.SelectedValue)
                AggiungiInDoc(intIDMag, QtàArticolo, intIDArticolo)

                If chkChiudiDopoInserimento.Checked = True Then
                    Close()
                End If


            End If
            ' ultimoFocusSelezionato runs after either branch, whether the article was selected or
            ' inserted.
            ultimoFocusSelezionato()

        End If
    End Sub

    Private Sub dgArticolo_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticolo.CellContentClick
        Try

            If dgArticolo.Rows.Count = 0 Then Exit Sub

            Dim CCell As DataGridViewCell = dgArticolo.CurrentCell
            Dim ColIndex As Integer = CCell.ColumnIndex
            Dim RowIndex As Integer = CCell.RowIndex

            ' Column index 1 is treated as the check column. A click flips _seleziona, updates
            ' CollectionArtInDoc, recolours the row and writes the new flag to ARTICOLI, so the
            ' grid, the collection and the table stay in step.
            If ColIndex = 1 Then
                Dim intIDArt As Integer
                Dim strIDArt As String

                If dgArticolo.Rows(RowIndex).Cells("_seleziona").Value = True Then
                    dgArticolo.Rows(RowIndex).Cells("_seleziona").Value = False
                    intIDArt = dgArticolo.Item("IDArticolo", RowIndex).Value
                    strIDArt = Convert.ToString(intIDArt)
                    ' The collection is keyed by the article ID as a string. A key that is not
                    ' present is not removed, and the colour and the table update still run.
                    If CollectionArtInDoc.Contains(strIDArt) Then CollectionArtInDoc.Remove(strIDArt)
                    dgArticolo.Rows(RowIndex).DefaultCellStyle.BackColor = Color.White
                    cl._sql_comando("UPDATE ARTICOLI SET " & Col_seleziona & " = 'False' WHERE IDArticolo = '" & intIDArt & "'", "")
                Else
                    dgArticolo.Rows(RowIndex).Cells("_seleziona").Value = True

                    intIDArt = dgArticolo.Item("IDArticolo", RowIndex).Value
                    strIDArt = Convert.ToString(intIDArt)
                    ' The integer ID is stored as the item and its string form as the key. A key
                    ' that is already present is not added again, and the row colour and the
                    ' table write still happen.
                    If Not CollectionArtInDoc.Contains(strIDArt) Then CollectionArtInDoc.Add(intIDArt, strIDArt)
                    dgArticolo.Rows(RowIndex).DefaultCellStyle.BackColor = Color.Yellow
                    cl._sql_comando("UPDATE ARTICOLI SET " & Col_seleziona & " = 'True' WHERE IDArticolo = '" & intIDArt & "'", "")
                End If
            End If

            ' A click on the Dettagli cell opens the article's detail view along with
            ' valintIDAnagraficaINdoc. A row whose ID is 0 is skipped.
            If dgArticolo.Rows(RowIndex).Cells("Dettagli").ColumnIndex = ColIndex Then
                Dim intIDArt As Integer

                intIDArt = dgArticolo.Item("IDArticolo", RowIndex).Value
                dgArticolo.Rows(RowIndex).DefaultCellStyle.BackColor = Color.White

                If intIDArt = 0 Then Exit Sub

                AperturaForm.visInfoDettArticolo(intIDArt, valintIDAnagraficaINdoc)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each filter field turns yellow while it has focus and white when it loses it, through
    ''' YellowColor and WhiteColor.
    ''' </summary>
    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        YellowColor(txtCodArticolo)
    End Sub

    Private Sub txtCodArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.LostFocus
        WhiteColor(txtCodArticolo)
    End Sub

    Private Sub txtBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtBarcode.GotFocus
        YellowColor(txtBarcode)
    End Sub

    Private Sub txtBarcode_LostFocus(sender As Object, e As EventArgs) Handles txtBarcode.LostFocus
        WhiteColor(txtBarcode)
    End Sub


    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus
        YellowColor(cmbCategoria)
    End Sub

    Private Sub cmbCategoria_LostFocus(sender As Object, e As EventArgs) Handles cmbCategoria.LostFocus
        WhiteColor(cmbCategoria)
    End Sub

    Private Sub cmbFornitore_GotFocus(sender As Object, e As EventArgs) Handles cmbFornitore.GotFocus
        YellowColor(cmbFornitore)
    End Sub

    Private Sub cmbFornitore_LostFocus(sender As Object, e As EventArgs) Handles cmbFornitore.LostFocus
        WhiteColor(cmbFornitore)
    End Sub

    Private Sub cmbMarca_GotFocus(sender As Object, e As EventArgs) Handles cmbMarca.GotFocus
        YellowColor(cmbMarca)

    End Sub

    Private Sub cmbMarca_LostFocus(sender As Object, e As EventArgs) Handles cmbMarca.LostFocus
        WhiteColor(cmbMarca)
    End Sub

    ''' <summary>
    ''' Scans every grid row and returns the index of the last row whose IDArticolo equals intArt.
    ''' For example, matches at rows 2 and 5 return 5. With no match the function returns 0, the
    ''' same as a match on the first row.
    ''' </summary>
    Public Function NumerIDArt(ByVal intIDArt As Integer) As Integer
        For i As Integer = 0 To dgArticolo.RowCount - 1 Step 1
            If dgArticolo.Rows(i).Cells("IDArticolo").Value = intIDArt Then
                NumerIDArt = i
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns True when the ID is among the items of CollectionArtInDoc. Items are compared by
    ''' value, not by the string key.
    ''' </summary>
    Public Function verificaTrueRiga(ByVal intIDArt As Integer) As Boolean
        For Each item As Object In CollectionArtInDoc
            If item = intIDArt Then
                verificaTrueRiga = True
                Exit Function
            End If
        Next

        verificaTrueRiga = False

    End Function

    ''' <summary>
    ''' Typing in the barcode box does not filter on each character. The list is filtered again only
    ''' when the box is emptied, or when Enter is pressed in KeyDown below.
    ''' </summary>
    Private Sub txtBarcode_TextChanged(sender As Object, e As EventArgs) Handles txtBarcode.TextChanged
        If Len2(txtBarcode.Text) = 0 Then
            FiltraRecord()
        End If
    End Sub

    ''' <summary>
    ''' Every key released in the barcode box clears the code, category, brand and description
    ''' fields. This happens whether or not opzCombinaFiltri is checked, so the barcode search runs
    ''' by itself.
    ''' </summary>
    Private Sub txtBarcode_KeyUp(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyUp
        txtCodArticolo.Text = Nothing
        cmbCategoria.Text = Nothing
        cmbMarca.Text = Nothing
        txtDescrizione.Text = Nothing

    End Sub

    Private Sub txtBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyDown
        If e.KeyData = Keys.Enter Then
            FiltraRecord()
        End If
    End Sub


    ''' <summary>
    ''' Category changes filter only while bitAvviaFiltro is True. Changes made while it is False do
    ''' not start a query.
    ''' </summary>
    Private Sub cmbCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoria.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

    Private Sub cmbCategoria_TextChanged(sender As Object, e As EventArgs) Handles cmbCategoria.TextChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

    Private Sub cmbMarca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMarca.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

    Private Sub cmbMarcaextChanged(sender As Object, e As EventArgs)
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

    ''' <summary>
    ''' Setting the text to "Visualizza Tutti" resets the type filter. It filters again through the
    ''' type combo's handler if the selection changes.
    ''' </summary>
    Private Sub LinkAnnulla_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkAnnulla.LinkClicked
        cmbTipologiaArticolo.Text = "Visualizza Tutti"
    End Sub

    Private Sub cmbTipologiaArticolo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipologiaArticolo.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

    ''' <summary>
    ''' Counts every row in ARTICOLI, ignoring the current filters. On any error the message goes to
    ''' the console and the function returns 0.
    ''' </summary>
    Public Function ContaNumeroRecord() As Integer
        ContaNumeroRecord = 0
        Dim Sel As String = " SELECT COUNT(*) AS articoli FROM  ARTICOLI "

        Using con As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim cmd As New SqlClient.SqlCommand(Sel, con)

            Try
                con.Open()

                ContaNumeroRecord = Convert.ToInt32(cmd.ExecuteScalar())

            Catch ex As Exception
                Console.WriteLine(ex.Message)

            End Try

        End Using
    End Function

    Private Sub txtUltimoFornitore_TextChanged(sender As Object, e As EventArgs)
        FiltraRecord()
    End Sub

    Private Sub txtUltimoFornitore_GotFocus(sender As Object, e As EventArgs)
        YellowColor(cmbFornitore)
    End Sub

    Private Sub txtUltimoFornitore_LostFocus(sender As Object, e As EventArgs)
        WhiteColor(cmbFornitore)
    End Sub


    ''' <summary>
    ''' Unless opzCombinaFiltri is checked, typing a barcode clears the description, code and
    ''' supplier filters, so only one criterion applies.
    ''' </summary>
    Private Sub txtBarcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBarcode.KeyPress
        If opzCombinaFiltri.Checked = False Then
            txtDescrizione.Text = Nothing
            txtCodArticolo.Text = Nothing
            cmbFornitore.Text = Nothing
        End If
    End Sub

    Private Sub txtUltimoFornitore_KeyPress(sender As Object, e As KeyPressEventArgs)
        If opzCombinaFiltri.Checked = False Then
            txtDescrizione.Text = Nothing
            txtCodArticolo.Text = Nothing
            txtBarcode.Text = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Only the description and code filters are cleared before filtering again. The other fields
    ''' keep their values.
    ''' </summary>
    Private Sub lblVisTuttiRecord_Click(sender As Object, e As EventArgs) Handles lblVisTuttiRecord.Click
        txtDescrizione.Text = Nothing
        txtCodArticolo.Text = Nothing
        FiltraRecord()
    End Sub

#Region "PULSANTI INSERIMENTO IN ORDINE"

    ''' <summary>
    ''' Passes the current row's description, trimmed, and its QtàDisponibile value to
    ''' RegAnnotaArticoloInEseurimento. A DBNull quantity is passed as 0. An empty grid exits before
    ''' any cell is read.
    ''' </summary>
    Private Sub lblInsArticoloInOrdine_Click(sender As Object, e As EventArgs) Handles lblInsArticoloInOrdine.Click
        If dgArticolo.RowCount = 0 Then Exit Sub

        Dim NumRiga As Integer = dgArticolo.CurrentCell.RowIndex

        Dim strDescArticolo As String = Trim(dgArticolo.Item("Descrizione", NumRiga).Value)
        Dim numQtàImpegnata As Single

        If Not IsDBNull(dgArticolo.Item("QtàDisponibile", NumRiga).Value) Then
            numQtàImpegnata = dgArticolo.Item("QtàDisponibile", NumRiga).Value
        Else
            numQtàImpegnata = 0
        End If

        RegAnnotaArticoloInEseurimento(strDescArticolo, numQtàImpegnata)

    End Sub
#End Region


    ''' <summary>
    ''' Any error raised here is swallowed with no message. Errors from the filtering routine itself
    ''' are caught and shown one level down, in _FiltraRecord.
    ''' </summary>
    Public Sub FiltraRecord()
        Try

            'Recupero del codice del fornitore
            Dim intCodFornitore As Integer
            If Len2(cmbFornitore.Text) <> 0 Then
                intCodFornitore = CInt(cmbFornitore.SelectedValue)
            End If

            'Recupero del barcode
            Dim strBarcode As String = txtBarcode.Text

            _FiltraRecord()

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Delegates all filtering to the optimised routine. Its failures are reported in a message box
    ''' titled "Selezione articoli" instead of being raised.
    ''' </summary>
    Public Sub _FiltraRecord()
        Try

            _FiltraRecord_Ottimizzata_20260707()

        Catch ex As Exception
            MessageBox.Show("Errore durante il filtro degli articoli." & vbCrLf & ex.Message,
                        "Selezione articoli", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The low-stock checkbox filters the grid first and then saves its state under the form name
    ''' "selezionaArt". That saved state is what restores the checkbox later.
    ''' </summary>
    Private Sub cbsottoscorta_Click(sender As Object, e As EventArgs) Handles cbsottoscorta.Click
        Cursor = Cursors.WaitCursor

        FiltraRecord()

        Dim strStatoCasella As Boolean
        If cbsottoscorta.Checked = True Then
            strStatoCasella = True
        Else
            strStatoCasella = False
        End If

        _Agg_StatoCheckBox("cbsottoscorta", "selezionaArt", strStatoCasella)

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Unlike the barcode box, the substitute-code box filters again on every text change.
    ''' </summary>
    Private Sub txtCodArticoloSost_TextChanged(sender As Object, e As EventArgs) Handles txtCodArticoloSost.TextChanged
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Unless filters are combined, typing here clears the description, barcode and supplier
    ''' filters.
    ''' </summary>
    Private Sub txtCodArticoloSost_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodArticoloSost.KeyPress
        If opzCombinaFiltri.Checked = False Then
            txtDescrizione.Text = Nothing
            txtBarcode.Text = Nothing
            cmbFornitore.Text = Nothing
        End If
    End Sub

    Private Sub txtCodArticoloSost_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodArticoloSost.KeyDown
        ' The Down arrow moves focus from this box into the grid, so the results can be browsed
        ' from the keyboard.
        If e.KeyCode = Keys.Down Then
            dgArticolo.Focus()
        End If
    End Sub

    Private Sub txtCodArticoloSost_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticoloSost.GotFocus
        YellowColor(txtCodArticoloSost)
    End Sub

    Private Sub txtCodArticoloSost_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticoloSost.LostFocus
        WhiteColor(txtCodArticoloSost)
    End Sub

    Private Sub cmbTipologiaArticolo_GotFocus(sender As Object, e As EventArgs) Handles cmbTipologiaArticolo.GotFocus
        YellowColor(cmbTipologiaArticolo)
    End Sub

    Private Sub cmbTipologiaArticolo_LostFocus(sender As Object, e As EventArgs) Handles cmbTipologiaArticolo.LostFocus
        WhiteColor(cmbTipologiaArticolo)
    End Sub

    Private Sub FlowLayoutPanel2_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    ''' <summary>
    ''' The state is saved under the key "chkInsValoriInCella", not under the control's own name.
    ''' Any code that reads it back must use the same key. The manual-entry columns are then shown
    ''' or hidden to match.
    ''' </summary>
    Private Sub chkInsManualeValori_Click(sender As Object, e As EventArgs) Handles chkInsManualeValori.Click
        Dim strStatoCasella As Boolean
        If chkInsManualeValori.Checked = True Then
            strStatoCasella = True
        Else
            strStatoCasella = False
        End If

        _Agg_StatoCheckBox("chkInsValoriInCella", "selezionaArt", strStatoCasella)

        GestColonneInsManuale(strStatoCasella)

    End Sub

    ''' <summary>
    ''' These six column names must match the names tested in the double-click and cell-formatting
    ''' handlers. Otherwise a visible manual column would lose its guard or its colouring.
    ''' </summary>
    Public Sub GestColonneInsManuale(ByVal valore As Boolean)
        dgArticolo.Columns("_Qtà").Visible = valore
        dgArticolo.Columns("_PrzImp").Visible = valore
        dgArticolo.Columns("_PrzIvato").Visible = valore
        dgArticolo.Columns("_Sc1").Visible = valore
        dgArticolo.Columns("_Sc2").Visible = valore
        dgArticolo.Columns("_Sc3").Visible = valore

    End Sub

    ''' <summary>
    ''' Repaints rows and cells as they are formatted. A True _seleziona paints the whole row
    ''' yellow, and False paints it white. A DBNull leaves the row as it is. Any error, such as a
    ''' value CDec cannot convert, is swallowed, and that cell keeps its default style.
    ''' </summary>
    Private Sub dgArticolo_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgArticolo.CellFormatting
        Dim bitVerde As Boolean = True

        Try

            Dim variabile1 As Integer
            variabile1 = e.RowIndex

            Dim c As DataGridView = sender

            If c.Columns(e.ColumnIndex).Name = "_seleziona" Then
                If Not e.Value Is DBNull.Value Then

                    Dim bitVerifica As Boolean = CBool(e.Value) 'Desumi il valore della cella corrente

                    If bitVerifica = True Then 'Se il valore è TRUE

                        ' bitVerde is always True, so every True selection cell paints its row
                        ' yellow.
                        If bitVerifica = bitVerde Then
                            dgArticolo.Rows(variabile1).DefaultCellStyle.BackColor = Color.Yellow
                            e.CellStyle.BackColor = Color.Yellow
                        End If
                    Else
                        dgArticolo.Rows(variabile1).DefaultCellStyle.BackColor = Color.White
                        e.CellStyle.BackColor = Color.White
                    End If

                End If
            End If

            ' Manual-entry values are coloured by sign: -2 turns red, 4 turns light green, and 0
            ' is shown blank on light cyan, so only real entries stand out.
            If c.Columns(e.ColumnIndex).Name = "_Qtà" Or c.Columns(e.ColumnIndex).Name = "_PrzImp" Or c.Columns(e.ColumnIndex).Name = "_PrzIvato" Or c.Columns(e.ColumnIndex).Name = "_Sc1" Or c.Columns(e.ColumnIndex).Name = "_Sc2" Or c.Columns(e.ColumnIndex).Name = "_Sc3" Then
                If Not e.Value Is DBNull.Value Then
                    Dim intValore As Decimal = CDec(e.Value)

                    If intValore < 0 Then
                        e.CellStyle.BackColor = Color.Red
                    ElseIf intValore > 0 Then
                        e.CellStyle.BackColor = Color.LightGreen
                    ElseIf intValore = 0 Then
                        e.Value = Nothing
                        e.CellStyle.BackColor = Color.LightCyan
                    Else
                        e.CellStyle.BackColor = Color.LightCyan
                    End If

                End If
            End If

            If c.Columns(e.ColumnIndex).Name = "QtàDisponibile" Then
                e.CellStyle.ForeColor = System.Drawing.Color.Red
                e.CellStyle.BackColor = System.Drawing.SystemColors.ControlLight

                ' The decimals come from SQL_intNumDecQta. With 2, the format is "N2" and 3.5 is
                ' shown as 3.50, using the culture's separators. The same rule applies to all four
                ' quantity columns.
                e.CellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)
            End If

            If c.Columns(e.ColumnIndex).Name = "qtaminima" Then
                e.CellStyle.ForeColor = System.Drawing.Color.FromArgb(44, 149, 207)
                e.CellStyle.BackColor = System.Drawing.SystemColors.ControlLight

                e.CellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)
            End If

            If c.Columns(e.ColumnIndex).Name = "col_QtàOrdinata" Then
                e.CellStyle.ForeColor = System.Drawing.Color.Green
                e.CellStyle.BackColor = System.Drawing.SystemColors.ControlLight

                e.CellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)
            End If

            If c.Columns(e.ColumnIndex).Name = "QtàImpegnata" Then
                e.CellStyle.ForeColor = System.Drawing.Color.Blue
                e.CellStyle.BackColor = System.Drawing.SystemColors.ControlLight

                e.CellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Saves the close-after-insert choice, so the option is remembered the next time the picker
    ''' opens.
    ''' </summary>
    Private Sub chkChiudiDopoInserimento_Click(sender As Object, e As EventArgs) Handles chkChiudiDopoInserimento.Click
        Dim strStatoCasella As Boolean
        If chkChiudiDopoInserimento.Checked = True Then
            strStatoCasella = True
        Else
            strStatoCasella = False
        End If

        _Agg_StatoCheckBox("chkChiudiDopoInserimento", "selezionaArt", strStatoCasella)
    End Sub

    Private Sub btnSeleziona_Click(sender As Object, e As EventArgs) Handles btnSeleziona.Click
        If dgArticolo.RowCount = 0 Then Exit Sub
        SelezionaVoce()
    End Sub

    Private Sub lnkDimCarattere_Click(sender As Object, e As EventArgs) Handles lnkDimCarattere.Click
        Dim frm As New frmCarattereInDg
        frm.Owner = Me
        frm.ShowDialog()
        dgArticolo.RowsDefaultCellStyle.Font = New Font(_NomeFontInDGrid(Me.Name), Convert.ToSingle(_DimFontInDGrid(Me.Name)), FontStyle.Regular)
    End Sub

    Private Sub txtCodArticolo_TextChanged(sender As Object, e As EventArgs) Handles txtCodArticolo.TextChanged
        If chkFiltraInTempoReale.Checked = True Then
            FiltraRecord()
        Else
            lblInvioPerRicercaCodArt.Visible = (Len2(txtCodArticolo.Text) <> 0)
        End If
    End Sub

    Private Sub txtCodArticolo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodArticolo.KeyPress
        If opzCombinaFiltri.Checked = False Then
            txtDescrizione.Text = Nothing
            txtBarcode.Text = Nothing
            cmbFornitore.Text = Nothing
        End If
    End Sub

    Private Sub txtCodArticolo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodArticolo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            lblInvioPerRicercaCodArt.Visible = False
            FiltraRecord()
        ElseIf e.KeyCode = Keys.Down Then
            dgArticolo.Focus()
        End If
    End Sub

    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged
        If chkFiltraInTempoReale.Checked = True Then
            FiltraRecord()
        Else
            lblInvioPerRicercaDescr.Visible = (Len2(txtDescrizione.Text) <> 0)
        End If
    End Sub

    Private Sub txtDescrizione_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescrizione.KeyPress
        If opzCombinaFiltri.Checked = False Then
            txtCodArticolo.Text = Nothing
            txtBarcode.Text = Nothing
            cmbFornitore.Text = Nothing
        End If
    End Sub

    Private Sub txtDescrizione_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizione.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            lblInvioPerRicercaDescr.Visible = False
            FiltraRecord()
        ElseIf e.KeyCode = Keys.Down Then
            dgArticolo.Focus()
        End If
    End Sub

    ' trascinamento del testo di ricerca (codice o descrizione) verso un'altra finestra
    Private Sub txtRicerca_MouseDown(sender As Object, e As MouseEventArgs) Handles txtCodArticolo.MouseDown, txtDescrizione.MouseDown
        drag = (e.Button = MouseButtons.Left)
    End Sub

    Private Sub txtRicerca_MouseMove(sender As Object, e As MouseEventArgs) Handles txtCodArticolo.MouseMove, txtDescrizione.MouseMove
        If drag = True AndAlso e.Button = MouseButtons.Left Then
            drag = False
            Dim txt As TextBox = CType(sender, TextBox)
            If Len2(txt.Text) <> 0 Then txt.DoDragDrop(txt.Text, DragDropEffects.Copy)
        End If
    End Sub

    Private Sub txtRicerca_MouseUp(sender As Object, e As MouseEventArgs) Handles txtCodArticolo.MouseUp, txtDescrizione.MouseUp
        drag = False
    End Sub

    ''' <summary>
    ''' Chiamata da Form_Articoli dopo la registrazione di un nuovo articolo: rilegge l'elenco e
    ''' porta la selezione sull'ultima riga.
    ''' </summary>
    Public Sub SpostaUltimaRiga()
        FiltraRecord()

        If dgArticolo.RowCount = 0 Then Exit Sub
        Dim NumeroRighe As Integer = dgArticolo.Rows.Count - 1
        dgArticolo.Rows(NumeroRighe).Selected = True
        dgArticolo.CurrentCell = dgArticolo.Item(1, NumeroRighe)
    End Sub
End Class
