Partial Public Class Form_RegFatture
    Inherits System.Windows.Forms.Form

    Dim ScadenzePagamenti As New Collection

    ''' <summary>
    ''' Deletes the attachments selected in dgFileAllegati. When Registra is False the document
    ''' already exists, so each selected attachment's row is deleted from TabFileAllegati by
    ''' IDallegato and the grid is reloaded from the database for the ID in txtIDFattura. When
    ''' Registra is True the attachments exist only in the grid, so only the grid row is removed,
    ''' and LeggiFileAllegatiInDgERegistra later stores whatever rows are left. A non-numeric ID or
    ''' any database error ends up in the Catch and is shown in a message box.
    ''' </summary>
    Public Sub ELiminaAllegatoInTab()
        Try
            If dgFileAllegati.RowCount = 0 Then Exit Sub
            Dim IDdoc As Integer = Convert.ToInt32(txtIDFattura.Text)
            Dim intrigaSel As Integer
            Dim colRigheSel As New Collection
            colRigheSel.Clear()
            ' Collects the indexes of the selected rows first and deletes afterwards. A single
            ' selection gets a short confirmation; several selections get a prompt that states how
            ' many rows are selected.
            For Each dataGridViewRow As DataGridViewRow In dgFileAllegati.SelectedRows
                intrigaSel = dataGridViewRow.Index
                colRigheSel.Add(intrigaSel)
            Next
            If colRigheSel.Count = 0 Then Exit Sub
            If colRigheSel.Count = 1 Then
                If MessageBox.Show("Confermi Eliminazione Allegato?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    If Not Registra Then
                        ' With exactly one selected row, intrigaSel still holds that row's index
                        ' from the loop above.
                        Dim IDallegato As Integer = dgFileAllegati.Item("col_IDallegato", intrigaSel).Value
                        cl.UpdateQuery("DELETE FROM TabFileAllegati WHERE IDallegato ='" & IDallegato & "'", Nothing)
                        Tab_FileAllegati(IDdoc)
                    Else 'sincronizzo la Collection in caso ci sia una sequenza di modifiche da salvare
                        dgFileAllegati.Rows.RemoveAt(intrigaSel)
                    End If
                Else
                    colRigheSel.Clear()
                    Exit Sub
                End If
            Else
                If MessageBox.Show("Procedere con l'eliminazione delle " & colRigheSel.Count & " voci selezionate?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim colRighe As New Collection
                    For Each item As Object In colRigheSel
                        colRighe.Add(dgFileAllegati.Rows(item))
                    Next
                    For Each RwDaElim As DataGridViewRow In colRighe
                        If Not Registra Then
                            Dim IDallegato As Integer = RwDaElim.Cells("col_IDallegato").Value
                            cl.UpdateQuery("DELETE FROM TabFileAllegati WHERE IDallegato ='" & IDallegato & "'", Nothing)
                        Else 'sincronizzo la Collection in caso ci sia una sequenza di modifiche da salvare
                            dgFileAllegati.Rows.Remove(RwDaElim)
                        End If
                    Next
                    If Not Registra Then Tab_FileAllegati(IDdoc)
                Else
                    colRigheSel.Clear()
                    Exit Sub
                End If
            End If

            colRigheSel.Clear()
        Catch ex As Exception
            MessageBox.Show("Errore in: Sub btnElimina_Click" & ControlChars.NewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the value stored in col_Percorso of the current attachment row through the shell.
    ''' Process.Start passes the text to Windows, which opens it with the default handler for that
    ''' path. Any failure, such as an empty or missing path, is shown in a message box.
    ''' </summary>
    Private Sub btnVIsPercorso_Click(sender As Object, e As EventArgs) Handles btnVIsPercorso.Click
        Try
            If dgFileAllegati.RowCount = 0 Then Exit Sub
            Dim intColSel As Integer = dgFileAllegati.CurrentCell.ColumnIndex
            Dim intRigaSel As Integer = dgFileAllegati.CurrentRow.Index
            Diagnostics.Process.Start(dgFileAllegati.Item("col_Percorso", intRigaSel).Value.ToString)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every attachment row in the grid to TabFileAllegati for the current document, then
    ''' reloads the grid from the database. Whether the files are copied depends on the storage mode
    ''' from _tipologiaPathDocumenti. With "NoCopia" the record points to the original folder. With
    ''' "Locale" or "Personalizzato" the file is copied into an archive folder, and the record
    ''' points to that folder. If the mode has any other value, no row is registered. There is no
    ''' error handler here, so a non-numeric txtIDFattura or a failed copy propagates to the caller.
    ''' </summary>
    Public Sub LeggiFileAllegatiInDgERegistra()
        If dgFileAllegati.Rows.Count = 0 Then Exit Sub
        Dim StrPathDirectoryTo As String = cl.sqlScalar_str("SELECT PathCartellaAllegatiDoc FROM TAB_PARAMETRI").ToString()

        Dim strPathFileFrom As String
        Dim strNomeFileOrigine As String
        Dim NomeTabella As String
        Dim IDdoc As Integer = Convert.ToInt32(txtIDFattura.Text)
        ' col_Percorso holds only the folder and col_NomeFile holds the file name; the full source
        ' path is built as folder plus backslash plus name.
        For riga As Integer = 0 To dgFileAllegati.RowCount - 1
            strPathFileFrom = dgFileAllegati.Item("col_Percorso", riga).Value.ToString
            strNomeFileOrigine = dgFileAllegati.Item("col_NomeFile", riga).Value.ToString
            NomeTabella = dgFileAllegati.Item("col_NomeTabella", riga).Value.ToString
            Dim bitRxpInFattPA As Boolean = dgFileAllegati.Item("col_ExpInFattPA", riga).Value
            Select Case Mod_CreaFileConfig._tipologiaPathDocumenti()
                Case "NoCopia"
                    Sql_RegistraFileAllegato(strPathFileFrom, strNomeFileOrigine, NomeTabella, IDdoc, bitRxpInFattPA)

                Case "Locale"
                    'predispongo la directory di destinazione
                    Dim dirLocaleDoc As String = My.Application.Info.DirectoryPath & "\" & Mod_CreaFileConfig.strCartellaArchivio & "\AllegatiDoc"
                    If Not System.IO.Directory.Exists(dirLocaleDoc) Then
                        System.IO.Directory.CreateDirectory(dirLocaleDoc)
                    End If
                    ' A row with an empty source folder is not copied but is still registered
                    ' against the archive folder.
                    If Len2(strPathFileFrom) <> 0 Then
                        ' If a file with the same name is already in the archive, it is kept, and a
                        ' file from another folder is copied under a free name. The overwrite flag
                        ' on Copy is therefore never reached for an existing name.
                        strNomeFileOrigine = CopiaAllegatoInCartella(strPathFileFrom, dirLocaleDoc, strNomeFileOrigine)
                    End If
                    Sql_RegistraFileAllegato(dirLocaleDoc, strNomeFileOrigine, NomeTabella, IDdoc, bitRxpInFattPA)
                Case "Personalizzato"
                    'predispongo la directory di destinazione
                    Dim dirLocaleDoc As String = Mod_CreaFileConfig._pathAllegatoDocumenti()
                    If Not System.IO.Directory.Exists(dirLocaleDoc) Then
                        System.IO.Directory.CreateDirectory(dirLocaleDoc)
                    End If
                    If Len2(strPathFileFrom) <> 0 Then
                        strNomeFileOrigine = CopiaAllegatoInCartella(strPathFileFrom, dirLocaleDoc, strNomeFileOrigine)
                    End If
                    Sql_RegistraFileAllegato(dirLocaleDoc, strNomeFileOrigine, NomeTabella, IDdoc, bitRxpInFattPA)
            End Select
        Next
        ' Reloading replaces the grid rows with the stored records, which now carry their
        ' IDallegato values used by ELiminaAllegatoInTab.
        Tab_FileAllegati(IDdoc)
    End Sub

    ''' <summary>
    ''' Inserts one TabFileAllegati row with parameterised values. IDTabella holds the document ID
    ''' and NomeTabella holds the source table name, which together link the attachment to its
    ''' document. The Using block disposes the connection even if ExecuteNonQuery throws.
    ''' </summary>
    Public Sub Sql_RegistraFileAllegato(ByVal strPercorso As String, ByVal strNomeFileOrigine As String, ByVal NomeTabella As String, ByVal intIDDoc As Integer, ByVal bitRxpInFattPA As Boolean)
        Dim IQuery As String
        IQuery = "INSERT INTO TabFileAllegati ([Percorso], [NomeFile], [NomeTabella], [IDTabella], [EsportaInFattPA]) VALUES (@Percorso, @NomeFile, @NomeTabella, @IDTabella, @EsportaInFattPA) "
        Using oConnect As New SqlClient.SqlConnection(GetConnectionString)
            Dim oCommand As New SqlClient.SqlCommand(IQuery, oConnect)
            oCommand.Parameters.AddWithValue("@Percorso", strPercorso)
            oCommand.Parameters.AddWithValue("@NomeFile", strNomeFileOrigine)
            oCommand.Parameters.AddWithValue("@NomeTabella", NomeTabella)
            oCommand.Parameters.AddWithValue("@IDTabella", intIDDoc)
            oCommand.Parameters.AddWithValue("@EsportaInFattPA", bitRxpInFattPA)
            oConnect.Open()
            Dim rowsAffected As Integer = oCommand.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            oConnect.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Opens FormAggPath as a modal dialog owned by this form, with the folder name "AllegatiDoc".
    ''' </summary>
    Private Sub lnk_visPathPredefinito_Click(sender As Object, e As EventArgs) Handles lnk_visPathPredefinito.Click
        Dim frmPath As New FormAggPath With {
            .Owner = Me,
            .NomeCartella = "AllegatiDoc"
        }
        frmPath.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the default attachment folder in Explorer for the current storage mode, creating the
    ''' folder first if needed. For "Locale" the folder is built under the application directory.
    ''' For "Personalizzato" it is read from PathCartellaAllegatiDoc in TAB_PARAMETRI. Errors are
    ''' shown in a message box.
    ''' </summary>
    Private Sub lnk_ApriCartellaPredef_Click(sender As Object, e As EventArgs) Handles lnk_ApriCartellaPredef.Click
        Try
            Dim strPath As String
            Select Case Mod_CreaFileConfig._tipologiaPathDocumenti()
                Case "Locale"
                    strPath = My.Application.Info.DirectoryPath & "\" & Mod_CreaFileConfig.strCartellaArchivio & "\AllegatiDoc"
                Case "Personalizzato"
                    strPath = cl.sqlScalar_str("SELECT PathCartellaAllegatiDoc FROM TAB_PARAMETRI").ToString
            End Select
            If Not System.IO.Directory.Exists(strPath) Then
                System.IO.Directory.CreateDirectory(strPath)
            End If
            Diagnostics.Process.Start(strPath)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub lnkcancellaCentriCosto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkcancellaCentriCosto.LinkClicked
        cmbCentriDiCosto.Text = Nothing
        cmbCentriDiCosto.Text = Nothing ' again: under Mono the first clear of a bound list selects its first item
    End Sub

    ''' <summary>
    ''' Opens the cost-centre dialog, reloads the combo and then restores or updates its selection.
    ''' intElementoSel is reset to 0 before the dialog, so a non-zero value afterwards means the
    ''' dialog picked a cost centre. Any exception is swallowed without a message.
    ''' </summary>
    Private Sub btnCentriDiCosto_Click(sender As Object, e As EventArgs) Handles btnCentriDiCosto.Click
        Try
            VariabiliGlobali.intElementoSel = 0
            Dim DlgCentriDiCosto As New DlgCentriDiCosto() With {
                .Owner = Me
            }
            DlgCentriDiCosto.ShowDialog()
            ' The current text is saved before PopolaCentroDiCosto refills the list. If nothing
            ' was picked, the text the user had is put back, or the combo is cleared if it was
            ' empty.
            Dim strDescrCentroDcosto As String = cmbCentriDiCosto.Text
            Call PopolaCentroDiCosto()
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = vbEmpty Then
                If Len2(strDescrCentroDcosto) = 0 Then
                    cmbCentriDiCosto.Text = Nothing
                Else
                    cmbCentriDiCosto.Text = strDescrCentroDcosto
                End If
            Else
                ' Selects the chosen cost centre by its key, which requires the reloaded list to
                ' contain that ID as a value.
                cmbCentriDiCosto.SelectedValue = VariabiliGlobali.intElementoSel
            End If
        Catch ex As Exception
        End Try
    End Sub

    'passa con doppio click dal datagrid al tab dettagli e cerca la voce scelta nella lista dettagli
    Private Sub dgDettagli_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellDoubleClick
        ' Works from CurrentCell rather than the event arguments. Each of the three link columns
        ' (VAT rate, account type, cost centre) opens its own dialog, and only when its cell is
        ' selected. The dialogs are given this form and the row index. MOdificaAliquotaInDg,
        ' ModificaTipoContoInDg and ModificaCentriCostoInDg are public and take that row index to
        ' write the choice back into the grid.
        Try
            If dgDettagli.Rows.Count = 0 Then Exit Sub
            Dim myCella As DataGridViewCell = dgDettagli.CurrentCell
            Dim intColonna As Integer = myCella.ColumnIndex
            Dim intRiga As Integer = myCella.RowIndex

            If intColonna = nCol_AliquotaIVA Then 'selezionido anche il doppiclick vado nella cella della riga separatrice NO.
                Dim selectedCell As DataGridViewCell = dgDettagli.Rows(intRiga).Cells("AliquotaIVA")
                If selectedCell.Selected Then
                    ' An ID of 0 marks a separator row, which has no VAT code, so the double-click
                    ' is ignored there. The row's background is reset to white either way.
                    Dim int_IDCodIva As Integer = dgDettagli(nCol_IDCodIva, intRiga).Value
                    dgDettagli.Rows(intRiga).DefaultCellStyle.BackColor = Color.White
                    If int_IDCodIva <> 0 Then
                        Dim DlgModAliquote As New frmModAliquote() With {
                            .Owner = Me
                        }
                        DlgModAliquote.Inizializza(Me, int_IDCodIva, intRiga)
                        DlgModAliquote.ShowDialog()
                    Else
                        Exit Sub
                    End If
                End If
            End If

            If intColonna = ncol_TipoConto Then 'selezionido anche il doppiclick vado nella cella della riga separatrice NO.
                Dim selectedCell As DataGridViewCell = dgDettagli.Rows(intRiga).Cells("colTipoConto")
                If selectedCell.Selected Then
                    Dim IDTipoConto As Integer = dgDettagli.Rows(intRiga).Cells(nCol_IDTipoConto).Value
                    dgDettagli.Rows(intRiga).DefaultCellStyle.BackColor = Color.White
                    If IDTipoConto <> 0 Then
                        ' The dialog is opened empty, shows its Scegli button and has the type
                        ' preset to "Ricavo". It receives this form and the row index through
                        ' FormChiamante and numRIgaDgFormChiamante.
                        Dim frmTipoConto As New DlgTipoConto() With {
                            .Owner = Me
                        }
                        'popolo il form coi dati esistenti
                        frmTipoConto.VisualizzaDati(Nothing) 'se inserisco un idTipodiConto tra le parentesi carico il record
                        frmTipoConto.Text = My.Application.Info.Title & " - Contabilità - Tipologia Conto"
                        frmTipoConto.btnScegli.Visible = True
                        frmTipoConto.FormChiamante = Me
                        frmTipoConto.numRIgaDgFormChiamante = intRiga
                        frmTipoConto.cmbTipologia.Text = "Ricavo"

                        frmTipoConto.ShowDialog()
                    Else
                        'se selezione riga separatrice esco.
                        Exit Sub
                    End If
                End If
            End If

            If intColonna = ncol_CentroDiCosto Then
                Dim selectedCell As DataGridViewCell = dgDettagli.Rows(intRiga).Cells("CentroDiCosto")
                If selectedCell.Selected Then
                    ' Unlike the other two columns, the cost-centre dialog opens even when the
                    ' row's ID is 0.
                    Dim IDCentrodiCosto As Integer = dgDettagli.Rows(intRiga).Cells(ncol_IDCentroDiCosto).Value
                    dgDettagli.Rows(intRiga).DefaultCellStyle.BackColor = Color.White
                    Dim frmCentroDiCosto As New frmModCntCosto() With {
                        .Owner = Me
                    }
                    frmCentroDiCosto.Inizializza(Me, IDCentrodiCosto, intRiga)
                    frmCentroDiCosto.ShowDialog()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a cost-centre choice into a detail row. An ID of 0 shows the generic placeholder;
    ''' otherwise the description is shown followed by "  (Apri...)". Example: (5, "Sede", 3) puts
    ''' "Sede  (Apri...)" in row 3 and stores 5 in its hidden ID column.
    ''' </summary>
    Public Sub ModificaCentriCostoInDg(intID As Integer, Descriz As String, numRiga As Integer)
        If intID = 0 Then
            dgDettagli.Item(ncol_CentroDiCosto, numRiga).Value = "Centri di Costo  (Apri...)"
        Else
            dgDettagli.Item(ncol_CentroDiCosto, numRiga).Value = Descriz & "  (Apri...)"
        End If
        dgDettagli.Item(ncol_IDCentroDiCosto, numRiga).Value = intID
    End Sub

    ''' <summary>
    ''' Writes a VAT code into a detail row: the label (or "Scegliere Aliquota" for ID 0) and the
    ''' code ID. It then recalculates the row through CalcoliInDettagli.
    ''' </summary>
    Public Sub MOdificaAliquotaInDg(int_IDCodIva As Integer, DescrAliqIva As String, numRiga As Integer)
        If int_IDCodIva = 0 Then
            dgDettagli.Item(nCol_AliquotaIVA, numRiga).Value = "Scegliere Aliquota"
        Else
            dgDettagli.Item(nCol_AliquotaIVA, numRiga).Value = DescrAliqIva & "  (Apri...)"
        End If
        dgDettagli.Item(nCol_IDCodIva, numRiga).Value = int_IDCodIva
        Dim ImponibileRiga As Decimal = Convert.ToDecimal(dgDettagli.Item(2, numRiga).Value)
        Dim sngAliquota As Single = Mod_TabCodiciIva.SQL_RicavaAliqIva(int_IDCodIva)
        Call CalcoliInDettagli(numRiga)
    End Sub

    ''' <summary>
    ''' Writes an account type into a detail row the same way: a placeholder label for ID 0,
    ''' otherwise the description plus "  (Apri...)", followed by the ID.
    ''' </summary>
    Public Sub ModificaTipoContoInDg(intID As Integer, Descriz As String, numRiga As Integer)
        If intID = 0 Then
            dgDettagli.Item(ncol_TipoConto, numRiga).Value = "Tipo di Conto  (Apri...)"
        Else
            dgDettagli.Item(ncol_TipoConto, numRiga).Value = Descriz & "  (Apri...)"
        End If
        dgDettagli.Item(nCol_IDTipoConto, numRiga).Value = intID
    End Sub

    ''' <summary>
    ''' InitializeComponent has to run first because it creates dgDettagli. When the configuration
    ''' enables auto-sized rows, the displayed rows grow to fit wrapped text.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        If Mod_CreaFileConfig._ReadAutoSizeRows() Then
            dgDettagli.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            dgDettagli.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        End If
    End Sub

    ''' <summary>
    ''' Moves the current detail row up one place by removing it and inserting it again at index -
    ''' 1. Example: current row 3 goes to index 2, and the row that was at 2 becomes 3. Rows.Insert
    ''' with an existing row object only works while the grid has no DataSource. The first row
    ''' cannot move up.
    ''' </summary>
    Private Sub btnSpostaRigaSu_Click(sender As Object, e As EventArgs) Handles btnSpostaRigaSu.Click
        If dgDettagli.Rows.Count = 0 Then Exit Sub
        If dgDettagli.SelectedCells.Count = 0 Then
            MessageBox.Show("Selezionare la riga da spostare",
                    "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim intRigaDaSpostare As Integer = dgDettagli.CurrentCell.RowIndex
        If intRigaDaSpostare <= 0 Then 'la riga selezionata è la prima
            Exit Sub
        End If
        ' Full-row selection is switched on while moving so the reinserted row is highlighted as a
        ' whole. Row-header selection is restored afterwards.
        dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim rowToMove As DataGridViewRow = dgDettagli.Rows(intRigaDaSpostare) 'riga da spostare
        dgDettagli.Rows.Remove(rowToMove) 'elimino la riga 
        'reinserisco la riga nella posizione scelta
        dgDettagli.Rows.Insert(intRigaDaSpostare - 1, rowToMove)
        dgDettagli.Rows(intRigaDaSpostare - 1).Selected = True
        dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, intRigaDaSpostare - 1).Selected = True
        intRigaDaSpostare = intRigaDaSpostare - 1
        dgDettagli.Refresh()
        dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        dgDettagli.CurrentRow.Selected = True
    End Sub

    ''' <summary>
    ''' Mirror of the move-up handler: removes the row and inserts it again at index + 1. The row at
    ''' Rows.Count - 1 cannot move down.
    ''' </summary>
    Private Sub btnSpostaRigaGiù_Click(sender As Object, e As EventArgs) Handles btnSpostaRigaGiù.Click
        If dgDettagli.Rows.Count = 0 Then Exit Sub
        If dgDettagli.SelectedCells.Count = 0 Then
            MessageBox.Show("Selezionare la riga da spostare",
                    "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim intRigaDaSpostare As Integer = dgDettagli.CurrentCell.RowIndex
        If intRigaDaSpostare >= dgDettagli.Rows.Count - 1 Then 'la riga selezionata è l'ultima
            Exit Sub
        End If
        dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim rowToMove As DataGridViewRow = dgDettagli.Rows(intRigaDaSpostare) 'riga da spostare
        dgDettagli.Rows.Remove(rowToMove) 'elimino la riga 
        'reinserisco la riga nella posizione scelta
        dgDettagli.Rows.Insert(intRigaDaSpostare + 1, rowToMove)
        dgDettagli.Rows(intRigaDaSpostare + 1).Selected = True
        dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, intRigaDaSpostare + 1).Selected = True
        intRigaDaSpostare = intRigaDaSpostare + 1
        dgDettagli.Refresh()
        dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        dgDettagli.CurrentRow.Selected = True
    End Sub

    ''' <summary>
    ''' Recalculates the withholding tax from the total taxable amount and the total including VAT,
    ''' then recalculates the payment balance. In a new registration the instalments are also
    ''' rebuilt. Nothing is recalculated until a payment method is chosen and the document has rows.
    ''' </summary>
    Private Sub txtPercRitAcconto_TextChanged(sender As Object, e As EventArgs) Handles txtPercRitAcconto.TextChanged
        If Len2(cmbPagamento.Text) = 0 Then Exit Sub
        If dgDettagli.RowCount = 0 Then Exit Sub 'non si calcola ritenuta
        CalcolaRitAcconto(txtTotImponibile.Text, txtTotIvato.Text)
        RicalcolaSaldoPagamenti()
        If Registra Then Call InserisciRateInCollection()
    End Sub

    ''' <summary>
    ''' Also fires when Checked is changed in code, for example when ImpostaRitAccTrue_False clears
    ''' it. The panel is therefore refreshed whether the change came from the user or from the grid
    ''' flags.
    ''' </summary>
    Private Sub opzRitenutaAcconto_CheckedChanged(sender As Object, e As EventArgs) Handles opzRitenutaAcconto.CheckedChanged
        Call VerificaRitAccontoSelezionata()
        If Registra Then Call InserisciRateInCollection()
    End Sub

    ''' <summary>
    ''' Click fires only for user clicks. It reminds the user that the tax applies only to rows
    ''' flagged in the Rit.Acconto column.
    ''' </summary>
    Private Sub opzRitenutaAcconto_Click(sender As Object, e As EventArgs) Handles opzRitenutaAcconto.Click
        If opzRitenutaAcconto.Checked = True Then
            MessageBox.Show("Specificare per quali righe si desidera applicare la ritenuta d'acconto.  " & vbNewLine & vbNewLine &
                    "Attivare/Disattivare attraverso il flag sulle righe del documento (colonna Rit.Acconto).", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Sets up the withholding tax panel from the checkbox state. When checked, it enables the
    ''' fields and shows the per-row flag column. It then loads the percentages, from TAB_PARAMETRI
    ''' for a new document or from the stored document rows when editing, and recalculates. When
    ''' unchecked, it clears the fields and sets the withholding to 0, so the net amount equals the
    ''' total including VAT. Setting the text boxes here also fires their TextChanged handlers,
    ''' which run their own recalculations.
    ''' </summary>
    Public Sub VerificaRitAccontoSelezionata()
        Dim intIDdoc As Integer = Convert.ToInt32(txtIDFattura.Text)
        Dim percRitAcc As Single
        Dim percSuImponRitAcc As Single
        Dim PercRitAccUltimo As Single
        If opzRitenutaAcconto.Checked = True Then
            opzRitenutaAcconto.BackColor = Color.Lavender
            dgDettagli.Columns(nCol_CalcRitAcconto).Visible = True
            txtPercRitAcconto.Enabled = True
            txtPercRitAccSuImp.Enabled = True
            lblRitAccontoSuImpon.Enabled = True
            txtRitAccontoSuImp.Enabled = True
            lblNettoAPagare.Enabled = True
            'TAB_PARAMETRI  campi PercRitAcconto
            If Registra Then 'se è una registrazione
                Dim RitAcc As Single = cl._sqlScalar_snl("SELECT PercRitAcconto FROM TAB_PARAMETRI", Nothing)
                txtPercRitAcconto.Text = RitAcc
                txtPercRitAccSuImp.Text = String.Format("{0:N}", "100")
            Else 'se è una modifica
                Dim DS As System.Data.DataSet = MosSQL_tabelle.SQL_DSTabDocumenti(intIDdoc)
                ' When more than one document row is returned, the values of the last row are
                ' kept. A missing percSuImponRitAcc means the tax applies to 100% of the taxable
                ' amount.
                For intRigaDs As Integer = 0 To DS.Tables(0).Rows.Count - 1
                    If DS.Tables(0).Rows(intRigaDs).Item("percSuImponRitAcc") Is DBNull.Value Then
                        percSuImponRitAcc = 100
                    Else
                        percSuImponRitAcc = DS.Tables(0).Rows(intRigaDs).Item("percSuImponRitAcc")
                    End If
                    percRitAcc = DS.Tables(0).Rows(intRigaDs).Item("percRitAcconto")
                Next
                txtPercRitAccSuImp.Text = String.Format("{0:N}", percSuImponRitAcc)
                ' A stored rate of 0 is treated as "not set", and the default from TAB_PARAMETRI
                ' is used instead.
                If percRitAcc = 0 Then
                    Dim RitAcc As Single = cl._sqlScalar_snl("SELECT PercRitAcconto FROM TAB_PARAMETRI", Nothing)
                    txtPercRitAcconto.Text = RitAcc
                Else
                    For intRigaDs As Integer = 0 To MosSQL_tabelle.SQL_DSTabDocumenti(intIDdoc).Tables(0).Rows.Count - 1
                        PercRitAccUltimo = DS.Tables(0).Rows(intRigaDs).Item("percRitAcconto")
                    Next
                    txtPercRitAcconto.Text = PercRitAccUltimo
                End If
            End If
            CalcolaRitAcconto(txtTotImponibile.Text, txtTotIvato.Text)
            RicalcolaSaldoPagamenti()
        Else
            dgDettagli.Columns(nCol_CalcRitAcconto).Visible = False
            opzRitenutaAcconto.BackColor = Color.Transparent
            txtPercRitAcconto.Enabled = False
            txtPercRitAcconto.Text = Nothing
            txtPercRitAccSuImp.Enabled = False
            txtPercRitAccSuImp.Text = Nothing
            lblRitAccontoSuImpon.Text = "Rit.Acconto (%) su Tot Impon."
            lblRitAccontoSuImpon.Enabled = False
            txtRitAccontoSuImp.Enabled = False
            lblNettoAPagare.Enabled = False
            txtNettoAPagare.Enabled = False
            ' Example: with the withholding at 0 and a total including VAT of 1220, the net amount
            ' payable is 1220 - 0 = 1220. It is formatted with the number of decimals set for
            ' document totals.
            txtRitAccontoSuImp.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecTotDoc)
            Dim decRitAccontoSuImp As Decimal
            If Len2(txtRitAccontoSuImp.Text) = 0 Then
                decRitAccontoSuImp = 0
            Else
                decRitAccontoSuImp = CDec(txtRitAccontoSuImp.Text)
            End If
            Dim decTotIvato As Decimal
            If Len2(txtTotIvato.Text) = 0 Then
                decTotIvato = 0
            Else
                decTotIvato = CDec(txtTotIvato.Text)
            End If
            Dim decNettoAPagare As Decimal = decTotIvato - decRitAccontoSuImp
            txtNettoAPagare.Text = FormatNumber(decNettoAPagare, ModSQL_TabParametri.SQL_intNumDecTotDoc)
            RicalcolaSaldoPagamenti()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the Rit.Acconto flag on a click in that column. An empty cell compares equal to
    ''' False, so the first click sets it to True. After every toggle, ImpostaRitAccTrue_False turns
    ''' the option off if no row is flagged, and the totals are recalculated.
    ''' </summary>
    Private Sub dgDettagli_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellClick
        If dgDettagli.Rows.Count = 0 OrElse e.RowIndex < 0 Then Exit Sub
        Dim IntRiga As Integer = e.RowIndex
        Dim intCol As Integer = e.ColumnIndex
        Dim ColRitAcconto As Integer = dgDettagli.Rows(IntRiga).Cells("Col_CalcRitAcconto").ColumnIndex
        If ColRitAcconto = intCol Then
            If dgDettagli.Item("Col_CalcRitAcconto", IntRiga).Value = False Then
                dgDettagli.Item("Col_CalcRitAcconto", IntRiga).Value = True
            Else
                dgDettagli.Item("Col_CalcRitAcconto", IntRiga).Value = False
            End If
            Call ImpostaRitAccTrue_False()
            Call CalcoloTotali()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the rate handler, this runs the recalculation without checking for a payment method
    ''' or rows.
    ''' </summary>
    Private Sub txtPercRitAccSuImp_TextChanged(sender As Object, e As EventArgs) Handles txtPercRitAccSuImp.TextChanged
        Call CalcolaRitAcconto(txtTotImponibile.Text, txtTotIvato.Text)
        If Registra Then Call InserisciRateInCollection()
    End Sub

    ''' <summary>
    ''' contaTrue is used as a flag: it becomes 1 if any row has the withholding flag set. When no
    ''' row is flagged, including an empty grid, the option is unchecked and the withholding fields
    ''' are cleared and disabled. Unchecking it also triggers opzRitenutaAcconto_CheckedChanged.
    ''' </summary>
    Public Sub ImpostaRitAccTrue_False()
        Dim contaTrue As Integer
        For riga As Integer = 0 To dgDettagli.RowCount - 1
            If dgDettagli.Item(nCol_CalcRitAcconto, riga).Value = True Then contaTrue = 1
        Next
        If contaTrue = 0 Then
            opzRitenutaAcconto.Checked = False
            dgDettagli.Columns(nCol_CalcRitAcconto).Visible = False
            opzRitenutaAcconto.BackColor = Color.Transparent
            txtPercRitAcconto.Enabled = False
            txtPercRitAcconto.Text = Nothing
            txtPercRitAccSuImp.Enabled = False
            txtPercRitAccSuImp.Text = Nothing
            lblRitAccontoSuImpon.Text = "Rit.Acconto (%) su Tot Impon."
            lblRitAccontoSuImpon.Enabled = False
            txtRitAccontoSuImp.Enabled = False
            lblNettoAPagare.Enabled = False
            txtNettoAPagare.Enabled = False
            txtRitAccontoSuImp.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecTotDoc)
        End If
    End Sub

    ''' <summary>
    ''' Filters keys for the percentage box. It allows digits, backspace, comma, period and the
    ''' codes for Ctrl+C, Ctrl+V and Ctrl+X. Any other key is replaced with character 0.
    ''' </summary>
    Private Sub txtPercRitAccSuImp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercRitAccSuImp.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii < 48 And Not (KeyAscii = 24) And Not (KeyAscii = 8) And Not (KeyAscii = 44) And Not (KeyAscii = 46) And Not (KeyAscii = 3) And Not (KeyAscii = 22) Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        ' A period is turned into a comma, so both separators type a comma. Only one comma is
        ' allowed: with "12,5" already in the box, typing "." is rejected.
        If e.KeyChar = "." Then KeyAscii = 44
        If KeyAscii = 44 And txtPercRitAccSuImp.Text.IndexOf(",") >= 0 Then KeyAscii = 0
        ' A paste is allowed only when the clipboard text is numeric.
        If KeyAscii = 22 AndAlso Not IsNumeric(My.Computer.Clipboard.GetText()) Then KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub txtPercRitAccSuImp_GotFocus(sender As Object, e As EventArgs) Handles txtPercRitAccSuImp.GotFocus
        YellowColor(txtPercRitAccSuImp)
    End Sub

    ''' <summary>
    ''' Reformats the percentage to two decimals when the box loses focus. Empty text becomes 0.
    ''' Convert.ToSingle uses the current culture, and text it cannot parse raises an exception
    ''' because there is no handler. The new text fires TextChanged, so the withholding tax is
    ''' recalculated.
    ''' </summary>
    Private Sub txtPercRitAccSuImp_LostFocus(sender As Object, e As EventArgs) Handles txtPercRitAccSuImp.LostFocus
        WhiteColor(txtPercRitAccSuImp)
        Dim PercRitAccSuImp As Single
        If Len2(txtPercRitAccSuImp.Text) = 0 Then
            PercRitAccSuImp = 0
        Else
            PercRitAccSuImp = Convert.ToSingle(txtPercRitAccSuImp.Text)
        End If
        txtPercRitAccSuImp.Text = FormatNumber(PercRitAccSuImp, 2)
    End Sub

End Class
