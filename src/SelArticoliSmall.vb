' Provides an article picker dialog that filters the ARTICOLI table by description, code, barcode,
' category and supplier and shows the results in dgArticolo. DocAttivo prepares it: it fills the
' combos, applies the caller's starting criterion and runs the first query, with bitAvviaFiltro
' held False so that the text and combo events do not query early. After that, every edit to a
' filter control calls FiltraRecord, which rebuilds the WHERE clause and rebinds the grid.
' Choosing a row writes its ID into intIDArticolo and the shared intElementoSel. Depending on
' which forms are open or own the dialog, it then closes, passes the ID back to its owner, or
' opens the article record. Closing without a selection clears those IDs so callers see no
' article.
Imports System.Text
Imports System.Data.SqlClient

Public Class SelArticoliSmall

    ''' <summary>
    ''' Row index in the owning frmRegistraArt form that receives the chosen article ID when the
    ''' dialog is owned by that form.
    ''' </summary>
    Public _numRIgaPerAssocXML As Integer

    Dim numriga As Integer
    Dim NumArticoli As Integer
    Dim intDocAttivo As Integer
    Dim intIDMagazzino As Integer
    Dim intIDArticolo As Integer
    Dim ProdAssemblato As Boolean
    Dim ProdottoVendutoSfuso As Boolean
    Dim CodArtEsistente As Boolean
    Dim BarcodeEsistente As Boolean
    Dim caricaInMag As Boolean
    Dim frmNomeFormAttivo As String
    Dim QtàArticolo As Single
    ''' <summary>
    ''' True once SelezionaVoce has found at least one grid row; on close or cancel, False means the
    ''' shared IDs are reset.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    Dim linqElencoArt As New Object
    ''' <summary>
    ''' Gate for every filter event handler; kept False while DocAttivo sets controls so each
    ''' assignment does not fire its own query.
    ''' </summary>
    Dim bitAvviaFiltro As Boolean
    Private Sub SelArticoliSmall_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
    End Sub
    Public Sub formChiamante(frm As Form)

        frmNomeFormAttivo = frm.Name

    End Sub
    ''' <summary>
    ''' Criteria are applied in priority order: article code first, then description, then category;
    ''' only the first one present is used. Because VB compares a Nothing string as equal to an
    ''' empty one, an empty code or description also counts as absent, and a category ID of 0 counts
    ''' as no category.
    ''' </summary>
    Public Sub DocAttivo(ByVal intDoc As Integer, ByVal strCodArt As String, ByVal strDescrizione As String, ByVal intIDcategoria As Integer)

        bitAvviaFiltro = False
        intDocAttivo = intDoc
        PopolaComboBox()
        txtDescrizione.Text = Nothing
        txtCodArticolo.Text = Nothing
        txtCercaXBarcode.Text = Nothing
        cmbCategoria.Text = Nothing
        cmbFornitore.Text = Nothing

        If strCodArt <> Nothing Then
            txtCodArticolo.Text = Trim(strCodArt)
            txtCodArticolo.Focus()
        Else
            If strDescrizione <> Nothing Then
                txtDescrizione.Text = Trim(strDescrizione)
                txtDescrizione.Focus()
            Else
                If intIDcategoria <> Nothing Then
                    cmbCategoria.SelectedValue = intIDcategoria
                End If
            End If
        End If
        ' One explicit query runs here after all fields are set, and column formatting follows
        ' once the grid is bound.
        FiltraRecord()
        FormattaDGArticoli()
        bitAvviaFiltro = True

    End Sub
    Public Sub FormattaDGArticoli()

        ' Columns 10 to 12 use numeric format with the price decimal count; if SQL_intNumDecPrz
        ' returns 2, the format is "N2", so 3.5 shows as 3.50.
        dgArticolo.Columns(10).DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
        dgArticolo.Columns(11).DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
        dgArticolo.Columns(12).DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()

    End Sub
    Public Sub FocusSuDescrizione()

        txtDescrizione.Focus()

    End Sub
    Private Sub SelArticoliSmall_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        ' Clears the shared selection when no row was chosen, so the caller cannot pick up an ID
        ' left over from row navigation.
        If VoceSelezionata = False Then
            intElementoSel = Nothing
            intIDArticolo = Nothing
        End If

        AzzeraVariabili()
        CollectionArtInDoc.Clear()
        txtStrCodArt.Text = Nothing

    End Sub
    ''' <summary>
    ''' Supplier and category lists are rebound on each DocAttivo call, and lblNumArt is refreshed
    ''' with the article count.
    ''' </summary>
    Public Sub PopolaComboBox()

        PopolaFornitore()
        PopolaCategorie()
        ConteggioArticoli()

    End Sub
    Public Sub PopolaCategorie()

        Dim ds As DataSet
        ds = SQL_DSTabCATEGORIE(Nothing)

        cmbCategoria.DataSource = ds.Tables("CATEGORIE")
        cmbCategoria.DisplayMember = "categoria"
        cmbCategoria.ValueMember = "IDcategorie"

    End Sub
    Public Sub PopolaFornitore()

        ' The Boolean is concatenated into the SQL as its text "True", so only suppliers that are
        ' not disabled are listed, ordered by name.
        Dim Forn As Boolean = True
        Dim ds As DataSet
        ds = cl._DataSet("Select DescrizioneNominativo, IDAnagrafica from ANAGRAFICA where bitFornitore = '" & Forn & "' AND bitDisabilita = 'false' Order by DescrizioneNominativo", "ANAGRAFICA")
        cmbFornitore.DataSource = ds.Tables("ANAGRAFICA")
        cmbFornitore.DisplayMember = "DescrizioneNominativo"
        cmbFornitore.ValueMember = "IDAnagrafica"

    End Sub
    ''' <summary>
    ''' intIDArticolo is kept only while the "Scarica", "Carico" or "Form_Articoli" form is open;
    ''' otherwise it is reset. CodArtEsistente is always reset.
    ''' </summary>
    Public Sub AzzeraVariabili()

        If VerificaFormAperto("Scarica") = False Then
            If VerificaFormAperto("Carico") = False Then
                If VerificaFormAperto("Form_Articoli") = False Then
                    intIDArticolo = Nothing
                End If
            End If
        End If

        CodArtEsistente = False

    End Sub
    Public Sub EliminaArticolo(intIDArticolo As Integer)

        Try
            ' Deletion stops silently when SQL_ConsentiEliminArticolo refuses it. After a
            ' deletion, the grid is requeried so the removed row disappears.
            If SQL_ConsentiEliminArticolo(intIDArticolo, False) = False Then Exit Sub
            SQL_ProcEliminazioneArticolo(intIDArticolo)
            FiltraRecord()
        Catch ex As Exception
            MessageBox.Show("Errore in: Sub EliminaArticolo" & vbCrLf & ex.Message)
        End Try

    End Sub
    Public Sub ConteggioArticoli()

        lblNumArt.Text = ContaNumRecord_Articoli(Nothing, False)

    End Sub
    Public Sub SelezionaVoce()

        ' With an empty grid nothing is chosen, and VoceSelezionata stays False.
        If dgArticolo.RowCount = 0 Then
            VoceSelezionata = False
        Else
            VoceSelezionata = True
            numriga = dgArticolo.CurrentRow.Index
            ' Column 0 of the current row holds the article ID, which is stored in both the shared
            ' intElementoSel and the local intIDArticolo.
            intElementoSel = CInt(dgArticolo.Item(0, numriga).Value)
            intIDArticolo = CInt(dgArticolo.Item(0, numriga).Value)
            ' If any of these forms is open, the dialog just closes; the open form is then
            ' expected to read the ID from the shared variable. The checks run in order, and the
            ' first match wins.
            If VerificaFormAperto("Form_Articoli") Then
                Me.Close()
                Exit Sub
            End If
            If VerificaFormAperto("Carico") Then
                Me.Close()
                Exit Sub
            End If
            If VerificaFormAperto("Scarica") Then
                Me.Close()
                Exit Sub
            End If
            If VerificaFormAperto("Form_Agenti") Then
                Me.Close()
                Exit Sub
            End If
            If VerificaFormAperto("VBTouch_Screen") Then
                Me.Close()
                Exit Sub
            End If
            If VerificaFormAperto("StampaEtichettePOS") Then
                Me.Close()
                Exit Sub
            End If
            ' When owned by frmRegistraArt, the ID is pushed straight into that form's row
            ' _numRIgaPerAssocXML before closing.
            If Owner.Name = "frmRegistraArt" Then
                DirectCast(Owner, frmRegistraArt).AggiornaCodArtAssociato(_numRIgaPerAssocXML, intIDArticolo)
                Me.Close()
                Exit Sub
            End If

            ' When no known caller matched, the chosen article is opened for editing and the
            ' dialog stays open.
            Call ControllaUtenteArticoli()

        End If

    End Sub
    Private Sub ControllaUtenteArticoli()

        Try
            ' The row index is saved because FiltraRecord rebinds the grid and resets its
            ' selection. The saved row is reselected afterwards, and row 0 is deselected because
            ' the new binding selects it by default. Any exception, such as a saved index beyond
            ' the requeried rows, is caught and ignored.
            Dim rigaCorrente As Integer = dgArticolo.CurrentRow.Index

            ApriArticoloInAnagarafica(Me, intElementoSel)
            FiltraRecord()
            dgArticolo.Rows(0).Selected = False
            dgArticolo.Rows(rigaCorrente).Selected = True

        Catch ex As Exception

        End Try

    End Sub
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
    Private Sub txtCercaXBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXBarcode.GotFocus

        YellowColor(txtCercaXBarcode)

    End Sub
    Private Sub txtCercaXBarcode_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXBarcode.LostFocus

        WhiteColor(txtCercaXBarcode)

    End Sub

    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus

        YellowColor(cmbCategoria)

    End Sub
    Private Sub cmbCategoria_LostFocus(sender As Object, e As EventArgs) Handles cmbCategoria.LostFocus

        WhiteColor(cmbCategoria)

    End Sub
    Private Sub dgElencoArticoli_KeyDown(sender As Object, e As KeyEventArgs)

    End Sub
    Private Sub dgElencoArticoli_DoubleClick(sender As Object, e As EventArgs)

        SelezionaVoce()

    End Sub
    ''' <summary>
    ''' Keeps both IDs in step with the row entered, so they match the highlighted row even before
    ''' an explicit selection.
    ''' </summary>
    Private Sub dgElencoArticoli_RowEnter(sender As Object, e As DataGridViewCellEventArgs)

        intIDArticolo = dgArticolo.Item(0, e.RowIndex).Value
        intElementoSel = dgArticolo.Item(0, e.RowIndex).Value

    End Sub
    ''' <summary>
    ''' Clears the text filters and requeries; the supplier combo is left as it is.
    ''' </summary>
    Public Sub VisTutto()

        txtDescrizione.Text = Nothing
        txtCodArticolo.Text = Nothing
        cmbCategoria.Text = Nothing
        txtCercaXBarcode.Text = Nothing
        FiltraRecord()

    End Sub
    Private Sub txtDescrizione_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizione.KeyDown

        ' The Down arrow moves focus from the search box into the grid so the results can be
        ' browsed with the keyboard.
        If e.KeyCode = Keys.Down Then dgArticolo.Focus()

    End Sub
    Private Sub txtCodArticolo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodArticolo.KeyDown

        If e.KeyCode = Keys.Down Then dgArticolo.Focus()

    End Sub
    Private Sub cmbCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoria.SelectedIndexChanged

        Try
            If bitAvviaFiltro = True Then Call FiltraRecord()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub cmbCategoria_TextChanged(sender As Object, e As EventArgs) Handles cmbCategoria.TextChanged

        If bitAvviaFiltro = True Then Call FiltraRecord()

    End Sub
    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged

        If bitAvviaFiltro = True Then Call FiltraRecord()

    End Sub
    Private Sub txtCodArticolo_TextChanged(sender As Object, e As EventArgs) Handles txtCodArticolo.TextChanged

        If bitAvviaFiltro = True Then Call FiltraRecord()

    End Sub
    Private Sub txtCercaXBarcode_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCercaXBarcode.KeyUp

        ' A barcode search clears the other text filters first. Each cleared control raises its
        ' own TextChanged handler, which may also call FiltraRecord while the gate is open.
        txtCodArticolo.Text = Nothing
        cmbCategoria.Text = Nothing
        txtDescrizione.Text = Nothing

        If bitAvviaFiltro = True Then Call FiltraRecord()

    End Sub
    Private Sub ContextMenuVisColonne_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)

        ' The clicked menu item's check mark is toggled. For "Prz. Acquisto", the plain and
        ' VAT-inclusive purchase price columns are flipped independently, so they stay in step
        ' only if they started with the same visibility.
        If CType(e.ClickedItem, ToolStripMenuItem).Checked Then
            CType(e.ClickedItem, ToolStripMenuItem).Checked = False
        Else
            CType(e.ClickedItem, ToolStripMenuItem).Checked = True
        End If

        e.ClickedItem.ToString()
        Dim VisColonna As String = e.ClickedItem.ToString()

        Select Case VisColonna
            Case "Prz. Acquisto"
                If dgArticolo.Columns("PrezzoFornitore_").Visible = True Then
                    dgArticolo.Columns("PrezzoFornitore_").Visible = False
                Else
                    dgArticolo.Columns("PrezzoFornitore_").Visible = True
                End If

                If dgArticolo.Columns("PrezzoFornitoreIvato_").Visible = True Then
                    dgArticolo.Columns("PrezzoFornitoreIvato_").Visible = False
                Else
                    dgArticolo.Columns("PrezzoFornitoreIvato_").Visible = True
                End If
        End Select

    End Sub
    Private Sub cmbFornitore_GotFocus(sender As Object, e As EventArgs) Handles cmbFornitore.GotFocus

        YellowColor(cmbFornitore)

    End Sub
    Private Sub cmbFornitore_LostFocus(sender As Object, e As EventArgs) Handles cmbFornitore.LostFocus

        WhiteColor(cmbFornitore)

    End Sub
    Private Sub cmbFornitore_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFornitore.SelectedIndexChanged

        If bitAvviaFiltro = True Then Call FiltraRecord()

    End Sub
    Private Sub cmbFornitore_TextChanged(sender As Object, e As EventArgs) Handles cmbFornitore.TextChanged

        If bitAvviaFiltro = True Then Call FiltraRecord()

    End Sub
    ''' <summary>
    ''' Scans every grid row and returns the index of the last row whose IDArticolo equals intIDArt.
    ''' If no row matches, the result keeps its default of 0.
    ''' </summary>
    Public Function NumerIDArt(intIDArt As Integer) As Integer

        Dim numr As Integer
        Dim RigaVal As Integer

        Do Until RigaVal = dgArticolo.RowCount
            If dgArticolo.Rows(RigaVal).Cells("IDArticolo").Value = intIDArt Then

                numr = RigaVal

            End If

            RigaVal = RigaVal + 1

        Loop

        Return numr

    End Function
    Public Sub FiltraRecord()

        Try

            Dim sStringsqlFiltro As New StringBuilder()
            Dim parametri As New List(Of SqlParameter)

            ' The hidden ID boxes hold "0" when the combo text is empty and the combo's
            ' SelectedValue otherwise. The clauses below add a category or supplier filter only
            ' when the ID is not "0".
            If Len2(cmbCategoria.Text) = 0 Then
                txtIDCategoria.Text = "0"
            Else
                txtIDCategoria.Text = Convert.ToInt32(cmbCategoria.SelectedValue)
            End If

            If Len2(cmbFornitore.Text) = 0 Then
                txtIDFornitore.Text = "0"
            Else
                txtIDFornitore.Text = Convert.ToInt32(cmbFornitore.SelectedValue)
            End If

            ' With the starts-with option checked, "vite" becomes the pattern "vite%"; otherwise
            ' it becomes "%vite%". Code matching is always prefix-based and barcode matching
            ' exact.
            If Trim(txtDescrizione.Text) <> String.Empty Then
                If opzCheiniziaPerDescr.Checked = True Then
                    sStringsqlFiltro.Append("WHERE ARTICOLI.Descrizione LIKE @Descrizione")
                    parametri.Add(New SqlParameter("@Descrizione", Trim(txtDescrizione.Text) & "%"))
                Else
                    sStringsqlFiltro.Append("WHERE ARTICOLI.Descrizione LIKE @Descrizione")
                    parametri.Add(New SqlParameter("@Descrizione", "%" & Trim(txtDescrizione.Text) & "%"))
                End If
            End If
                If Trim(txtCodArticolo.Text) <> String.Empty Then
                    ' The builder's length decides whether a clause starts with WHERE or AND, so
                    ' clauses may be combined in any mix.
                    If sStringsqlFiltro.Length = 0 Then
                        sStringsqlFiltro.Append("WHERE ARTICOLI.CodiceArticolo LIKE @CodiceArticolo")
                    Else
                        sStringsqlFiltro.Append(" AND ARTICOLI.CodiceArticolo LIKE @CodiceArticolo")
                    End If
                    parametri.Add(New SqlParameter("@CodiceArticolo", Trim(txtCodArticolo.Text) & "%"))
                End If
                If Trim(txtCercaXBarcode.Text) <> String.Empty Then
                    If sStringsqlFiltro.Length = 0 Then
                        sStringsqlFiltro.Append("WHERE ARTICOLI.Barcode = @Barcode")
                    Else
                        sStringsqlFiltro.Append(" AND ARTICOLI.Barcode = @Barcode")
                    End If
                    parametri.Add(New SqlParameter("@Barcode", Trim(txtCercaXBarcode.Text)))
                End If
            ' The category clause decides between WHERE and AND from the three text boxes rather
            ' than from the builder. For example, with description "vite" and category 3 it yields
            ' "WHERE ARTICOLI.Descrizione LIKE @Descrizione AND ARTICOLI.IDcategorie = '3'".
            If Len2(cmbCategoria.Text) <> 0 And txtIDCategoria.Text <> "0" Then
                If Len2(txtDescrizione.Text) = 0 And Len2(txtCodArticolo.Text) = 0 And Len2(txtCercaXBarcode.Text) = 0 Then
                    sStringsqlFiltro.Append("WHERE ARTICOLI.IDcategorie = '" & Trim(txtIDCategoria.Text) & "'")
                Else
                    sStringsqlFiltro.Append(" AND ARTICOLI.IDcategorie = '" & Trim(txtIDCategoria.Text) & "'")
                End If
            End If
            If Len2(cmbFornitore.Text) <> 0 And txtIDFornitore.Text <> "0" Then
                If sStringsqlFiltro.Length = 0 Then
                    sStringsqlFiltro.Append("WHERE ARTICOLI.IDAnagraficaFornitore = '" & Trim(txtIDFornitore.Text) & "'")
                Else
                    sStringsqlFiltro.Append(" AND ARTICOLI.IDAnagraficaFornitore = '" & Trim(txtIDFornitore.Text) & "'")
                End If
            End If

            Dim sqlStr As String
            ' LEFT OUTER JOINs keep articles that have no supplier or no category; their supplier
            ' and category columns come back null. Results are ordered by description.
            sqlStr = "SELECT ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.IDcategorie, CATEGORIE.categoria, ARTICOLI.Descrizione, " _
             & "ARTICOLI.UM, ARTICOLI.PrezzoFornitore, ARTICOLI.PrezzoFornitoreIvato, ARTICOLI.IDCodiceIva, ANAGRAFICA.IDAnagrafica, " _
             & "ANAGRAFICA.DescrizioneNominativo, ARTICOLI.Barcode, ARTICOLI.Assemblato, ARTICOLI.selezionato, ARTICOLI.QtàMinima, ARTICOLI.QtàDisponibile, " _
             & "ARTICOLI.CostoMedio, ARTICOLI.CodiceArtSostituito, ARTICOLI.IDTipologiaArticolo FROM  ARTICOLI LEFT OUTER JOIN " _
             & "ANAGRAFICA ON ARTICOLI.IDAnagraficaFornitore = ANAGRAFICA.IDAnagrafica LEFT OUTER JOIN CATEGORIE ON ARTICOLI.IDcategorie = CATEGORIE.IDcategorie " & sStringsqlFiltro.ToString.Substring(0) & " ORDER BY ARTICOLI.Descrizione"

            Using SqlConnection1 As New SqlConnection(GetConnectionString())
                Dim dataAdapt As New SqlDataAdapter(sqlStr, SqlConnection1)
                ' Only the parameters whose clauses were appended are added, so the command text
                ' and the parameter list match.
                dataAdapt.SelectCommand.Parameters.AddRange(parametri.ToArray())
                Dim dsArticoli As New DataSet()

                SqlConnection1.Open()
                dataAdapt.Fill(dsArticoli, "ARTICOLI")
                SqlConnection1.Close()
                ' Column auto-generation is turned off so the grid keeps its designer columns,
                ' including the indexed ones formatted in FormattaDGArticoli. The columns bind to
                ' the ARTICOLI table of the new DataSet.
                dgArticolo.AutoGenerateColumns = False
                dgArticolo.DataSource = dsArticoli
                dgArticolo.DataMember = "ARTICOLI"
            End Using

        Catch ex As Exception
            MessageBox.Show("Errore in: Sub FiltraRecord" & vbCrLf & ex.Message)
        End Try

    End Sub
    Private Sub dgArticolo_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgArticolo.CellDoubleClick

        SelezionaVoce()

    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        ' Same reset as on close, then the dialog returns Cancel to a caller that shows it
        ' modally.
        If VoceSelezionata = False Then
            intElementoSel = Nothing
            intIDArticolo = Nothing
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click

        Try
            ' With no collected entries, only the current grid row is deleted. Otherwise each ID
            ' in CollectionArtInDoc is deleted in turn, and each deletion requeries the grid. The
            ' collection is emptied after a confirmed run.
            If CollectionArtInDoc.Count = 0 Then
                If MessageBox.Show("Eliminare l'articolo corrente?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim index = dgArticolo.CurrentCell.RowIndex
                    index = dgArticolo.CurrentRow.Index
                    intIDArticolo = CInt(dgArticolo.Item(0, index).Value)
                    EliminaArticolo(intIDArticolo)
                Else
                    Exit Sub
                End If
            Else
                If MessageBox.Show("Procedere con l'eliminazione delle " & CollectionArtInDoc.Count & " voci selezionate?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    For Each voce In CollectionArtInDoc
                        EliminaArticolo(voce)
                    Next
                Else
                    Exit Sub
                End If
            End If
            CollectionArtInDoc.Clear()
        Catch ex As Exception
            MessageBox.Show("Errore in: Sub btnElimina_Click" & vbCrLf & ex.Message)
        End Try

    End Sub
    Private Sub btnSeleziona_Click(sender As Object, e As EventArgs) Handles btnSeleziona.Click

        SelezionaVoce()

    End Sub
End Class
