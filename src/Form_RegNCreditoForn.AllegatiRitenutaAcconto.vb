Imports System.Data.SqlClient
Imports System.IO

Partial Public Class Form_RegNCreditoForn
    Inherits System.Windows.Forms.Form


#Region "ALLEGATI"

    ''' <summary>
    ''' Lets the user pick one file and splits its full name into folder and file name. With
    ''' Registra False it applies the configured copy policy, inserts the record and reloads the
    ''' grid. Otherwise it only appends a pending row to dgFileAllegati. txtIDFattura must hold an
    ''' integer, or Convert.ToInt32 throws before the dialog is shown.
    ''' </summary>
    Sub SelezionaEInserisciAllegato()
        'pagina 567 manuale programmazione VB

        Dim intIDDoc As Integer = If(Registra, 0, Convert.ToInt32(txtIDFattura.Text))

        With OpenFileDialog1
            .FileName = ""
            .Filter = "All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Seleziona File"
        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim strPercorso As String
            Dim strNomeFileoriginale As String
            Dim StrLunghezzaPercorso As Integer
            Dim intLunghFileComp As Integer
            Dim intLunghezzaPath As Integer

            Try

                ' The folder is found by cutting the file name and the separator before it off the
                ' full path. For "C:\Doc\a.pdf" (12 chars) with SafeFileName "a.pdf" (5),
                ' intLunghezzaPath is 7 and Remove(6, 6) leaves "C:\Doc". At a drive root,
                ' "C:\a.pdf" gives "C:", and later code adds "\" back.
                Dim strFileAllegato As String = OpenFileDialog1.FileName
                strNomeFileoriginale = OpenFileDialog1.SafeFileName
                StrLunghezzaPercorso = strFileAllegato.Length
                intLunghFileComp = strNomeFileoriginale.Length
                intLunghezzaPath = StrLunghezzaPercorso - intLunghFileComp
                strPercorso = OpenFileDialog1.FileName.Remove(intLunghezzaPath - 1, intLunghFileComp + 1)

                If strFileAllegato = Nothing Then Exit Sub

            Catch ex As Exception
                Throw ex
            End Try

            If Registra = False Then


                'esegue la copia del file nella cartella impostata dall'utente (configurazione)
                Dim strTipoCopia As String = Mod_CreaFileConfig._tipologiaPathDocumenti()

                ' "NoCopia" records the file where it already is. "Locale" and "Personalizzato"
                ' first copy it into an archive folder and record that folder instead. Any other
                ' setting inserts nothing but still reloads the grid.
                If strTipoCopia = "NoCopia" Then
                    Sql_RegistraFileAllegato(strPercorso, strNomeFileoriginale, "TabDocumenti", intIDDoc, False)

                ElseIf strTipoCopia = "Locale" Then

                    'path predefinito
                    Dim strNomeCartella As String = My.Application.Info.DirectoryPath & "\" & _
                    Mod_CreaFileConfig.strCartellaArchivio & "\" & "AllegatiDoc"

                    If Not Directory.Exists(strNomeCartella) Then
                        Directory.CreateDirectory(strNomeCartella)
                    End If

                    ' The copy is skipped when the source folder is empty or when a file of the
                    ' same name already exists in the archive; a file from another folder is then
                    ' copied under a free name. The record is inserted either way.
                    If VerificaLunghezzaNulla.Len2(strPercorso) <> 0 Then

                        strNomeFileoriginale = CopiaAllegatoInCartella(strPercorso, strNomeCartella, strNomeFileoriginale)
                    End If
                    Sql_RegistraFileAllegato(strNomeCartella, strNomeFileoriginale, "TabDocumenti", intIDDoc, False)

                ElseIf strTipoCopia = "Personalizzato" Then

                    Dim strNomeCartella As String = Mod_CreaFileConfig._pathAllegatoDocumenti()

                    If Not Directory.Exists(strNomeCartella) Then
                        Directory.CreateDirectory(strNomeCartella)
                    End If

                    If VerificaLunghezzaNulla.Len2(strPercorso) <> 0 Then

                        strNomeFileoriginale = CopiaAllegatoInCartella(strPercorso, strNomeCartella, strNomeFileoriginale)
                    End If
                    Sql_RegistraFileAllegato(strNomeCartella, strNomeFileoriginale, "TabDocumenti", intIDDoc, False)

                End If
                ' Tab_FileAllegati is called with the document ID. Then column 1 of the last grid
                ' row becomes the current cell.
                Tab_FileAllegati(intIDDoc)

                Dim intUltimaRiga As Integer = dgFileAllegati.RowCount - 1
                dgFileAllegati.CurrentCell = dgFileAllegati(1, intUltimaRiga)

            Else

                ' numRow is read before Rows.Add and is used as the index of the added row. ID 0
                ' and IDTabella 0 mark the row as not yet stored. The folder and file name are
                ' kept so the later copy and insert can use them.
                Dim numRow As Integer = dgFileAllegati.RowCount
                dgFileAllegati.Rows.Add()

                dgFileAllegati.Item("col_IDallegato", numRow).Value = 0
                dgFileAllegati.Item("col_Percorso", numRow).Value = strPercorso
                dgFileAllegati.Item("col_NomeFile", numRow).Value = strNomeFileoriginale
                dgFileAllegati.Item("col_NomeTabella", numRow).Value = "TabDocumenti"
                dgFileAllegati.Item("col_IDTabella", numRow).Value = 0
                dgFileAllegati.Item("col_ExpInFattPA", numRow).Value = False
                numRow += 1

            End If

        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected attachments, then hides the picture preview and shows the web browser
    ''' control.
    ''' </summary>
    Private Sub btnDelAllegato_Click(sender As Object, e As EventArgs) Handles btnDelAllegato.Click
        ELiminaAllegatoInTab()

        PictureBox1.Visible = False
        WebBrowser1.Visible = True
        WebBrowser1.Navigate("")
    End Sub

    ''' <summary>
    ''' Collects the indexes of the selected rows and asks for confirmation, with a message that
    ''' depends on whether one or several rows are selected. It then deletes each row by IDallegato
    ''' from TabFileAllegati and reloads the grid (Registra False), or only removes the grid row
    ''' (Registra True). Any exception is shown in a message box instead of being thrown.
    ''' </summary>
    Sub ELiminaAllegatoInTab()
        Try

            If dgFileAllegati.RowCount = 0 Then Exit Sub
            Dim intIDDoc As Integer = Convert.ToInt32(txtIDFattura.Text)

            Dim MyColl As New Collection
            MyColl.Clear()
            Dim intNumRow As Integer
            ' When exactly one row is selected, intNumRow still holds that row's index after the
            ' loop, and the single-row branch below relies on this.
            For Each row As DataGridViewRow In dgFileAllegati.SelectedRows
                intNumRow = row.Index
                MyColl.Add(intNumRow)
            Next

            If MyColl.Count = 0 Then Exit Sub

            If MyColl.Count = 1 Then
                'Procede con la cancellazione di una singola riga

                If MessageBox.Show("Confermi Eliminazione Allegato?", My.Application.Info.Title, _
                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                    If Registra = False Then
                        ' The cell value is converted implicitly to Integer. Rows added with
                        ' Registra True carry 0 here, but that branch never reaches this line.
                        Dim intIDallegato As Integer = dgFileAllegati.Item("col_IDallegato", intNumRow).Value
                        cl.UpdateQuery("DELETE FROM TabFileAllegati WHERE IDallegato ='" & intIDallegato & "'", Nothing)
                        Tab_FileAllegati(intIDDoc)
                    Else
                        dgFileAllegati.Rows.RemoveAt(intNumRow)
                    End If
                Else
                    MyColl.Clear()
                    Exit Sub
                End If

            Else

                'Procede con la cancellazione di più righe
                If MessageBox.Show("Procedere con l'eliminazione delle " & MyColl.Count & " voci selezionate?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                    ' Each collected index gets the same per-row action as in the single-row case.
                    Dim colRighe As New Collection
                    For Each Indice In MyColl
                        colRighe.Add(dgFileAllegati.Rows(Indice))
                    Next
                    For Each RwDaElim As DataGridViewRow In colRighe
                        If Registra = False Then
                            Dim intIDallegato As Integer = RwDaElim.Cells("col_IDallegato").Value
                            cl.UpdateQuery("DELETE FROM TabFileAllegati WHERE IDallegato ='" & intIDallegato & "'", Nothing)
                        Else
                            dgFileAllegati.Rows.Remove(RwDaElim)
                        End If
                    Next
                    If Registra = False Then Tab_FileAllegati(intIDDoc)

                Else
                    MyColl.Clear()
                    Exit Sub
                End If


            End If

            MyColl.Clear()

        Catch ex As Exception
            MessageBox.Show("Errore in: Sub btnElimina_Click" & vbNewLine & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the folder stored in col_Percorso of the current row through the shell. For registered
    ''' attachments that is the folder, not the file. Failures are only shown in a message box.
    ''' </summary>
    Private Sub btnVIsPercorso_Click(sender As Object, e As EventArgs) Handles btnVIsPercorso.Click

        Try

            If dgFileAllegati.RowCount = 0 Then Exit Sub
            Dim colIndex As Integer = dgFileAllegati.CurrentCell.ColumnIndex
            Dim rowIndex As Integer = dgFileAllegati.CurrentRow.Index

            System.Diagnostics.Process.Start(dgFileAllegati.Item("col_Percorso", rowIndex).Value.ToString)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Writes every row of dgFileAllegati to the database, using the same copy policy as
    ''' SelezionaEInserisciAllegato per row. It then reloads the grid once for the document. The
    ''' Percorso, NomeFile and NomeTabella cells of every row must be non-null, because ToString is
    ''' called on them.
    ''' </summary>
    Sub LeggiFileAllegatiInDgERegistra()
        '*************************************************************************************
        'attraverso i dati nella griglia registra gli allegati
        If dgFileAllegati.Rows.Count = 0 Then Exit Sub

        Dim strPath As String = cl.sqlScalar_str("SELECT PathCartellaAllegatiDoc FROM TAB_PARAMETRI").ToString

        Dim STRpERCORSO As String
        Dim StrNomeFile As String
        Dim StrNomeTabella As String
        Dim bitRxpInFattPA As Boolean

        ' Every row is registered under the document ID from txtIDFattura. The col_IDTabella value
        ' of the row (0 for pending rows) is not used.
        Dim intIDDoc As Integer = Convert.ToInt32(txtIDFattura.Text)

        For i As Integer = 0 To dgFileAllegati.RowCount - 1

            STRpERCORSO = dgFileAllegati.Item("col_Percorso", i).Value.ToString
            StrNomeFile = dgFileAllegati.Item("col_NomeFile", i).Value.ToString
            StrNomeTabella = dgFileAllegati.Item("col_NomeTabella", i).Value.ToString

            bitRxpInFattPA = dgFileAllegati.Item("col_ExpInFattPA", i).Value

            'esegue la copia del file nella cartella impostata dall'utente (configurazione)
            Dim strTipoCopia As String = Mod_CreaFileConfig._tipologiaPathDocumenti()

            If strTipoCopia = "NoCopia" Then
                Sql_RegistraFileAllegato(STRpERCORSO, StrNomeFile, StrNomeTabella, intIDDoc, bitRxpInFattPA)

            ElseIf strTipoCopia = "Locale" Then

                'path predefinito
                Dim strNomeCartella As String = My.Application.Info.DirectoryPath & "\" & _
                Mod_CreaFileConfig.strCartellaArchivio & "\" & "AllegatiDoc"

                If Not Directory.Exists(strNomeCartella) Then
                    Directory.CreateDirectory(strNomeCartella)
                End If

                If VerificaLunghezzaNulla.Len2(STRpERCORSO) <> 0 Then
                    StrNomeFile = CopiaAllegatoInCartella(STRpERCORSO, strNomeCartella, StrNomeFile)
                End If
                Sql_RegistraFileAllegato(strNomeCartella, StrNomeFile, StrNomeTabella, intIDDoc, bitRxpInFattPA)

            ElseIf strTipoCopia = "Personalizzato" Then

                Dim strNomeCartella As String = Mod_CreaFileConfig._pathAllegatoDocumenti()

                If Not Directory.Exists(strNomeCartella) Then
                    Directory.CreateDirectory(strNomeCartella)
                End If

                If VerificaLunghezzaNulla.Len2(STRpERCORSO) <> 0 Then
                    StrNomeFile = CopiaAllegatoInCartella(STRpERCORSO, strNomeCartella, StrNomeFile)
                End If
                Sql_RegistraFileAllegato(strNomeCartella, StrNomeFile, StrNomeTabella, intIDDoc, bitRxpInFattPA)

            End If
        Next
        Tab_FileAllegati(intIDDoc)

    End Sub

    ''' <summary>
    ''' Inserts one TabFileAllegati record through a parameterized command, so the path and file
    ''' name are passed as values, not spliced into SQL. AddWithValue takes each parameter type from
    ''' the .NET type of the argument (String, Integer, Boolean). The Using block disposes the
    ''' connection even if ExecuteNonQuery throws.
    ''' </summary>
    Sub Sql_RegistraFileAllegato(ByVal strPercorso As String, _
                                      ByVal strNomeFileOrigine As String, _
                                      ByVal NomeTabella As String, _
                                      ByVal intIDDoc As Integer, _
                                      ByVal bitRxpInFattPA As Boolean)


        Dim sqlInsertStatement As String = "INSERT INTO TabFileAllegati ([Percorso], [NomeFile], [NomeTabella], " & _
                                                            "[IDTabella], [EsportaInFattPA]) " & _
                                                            "VALUES (@Percorso, @NomeFile, @NomeTabella, @IDTabella, @EsportaInFattPA) "

        Using connection As New SqlConnection(GetConnectionString())

            Dim command As New SqlCommand(sqlInsertStatement, connection)

            command.Parameters.AddWithValue("@Percorso", strPercorso)
            command.Parameters.AddWithValue("@NomeFile", strNomeFileOrigine)
            command.Parameters.AddWithValue("@NomeTabella", NomeTabella)
            command.Parameters.AddWithValue("@IDTabella", intIDDoc)
            command.Parameters.AddWithValue("@EsportaInFattPA", bitRxpInFattPA)

            connection.Open()
            Dim RowsAffected As Integer = command.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", RowsAffected)
            connection.Close()

        End Using

    End Sub
#End Region

    ''' <summary>
    ''' Opens FormAggPath modally, owned by this form, for the "AllegatiDoc" folder.
    ''' </summary>
    Private Sub lnk_visPathPredefinito_Click(sender As Object, e As EventArgs) Handles lnk_visPathPredefinito.Click
        Dim newPath As New FormAggPath With {.Owner = Me,
                                        .NomeCartella = "AllegatiDoc"}
        newPath.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens the attachments archive folder in the shell. For "Locale" the folder is built exactly
    ''' as in SelezionaEInserisciAllegato. For "Personalizzato" it is read from
    ''' PathCartellaAllegatiDoc in TAB_PARAMETRI rather than from _pathAllegatoDocumenti.
    ''' </summary>
    Private Sub lnk_ApriCartellaPredef_Click(sender As Object, e As EventArgs) Handles lnk_ApriCartellaPredef.Click
        Try
            Dim strCartella As String
            Select Case Mod_CreaFileConfig._tipologiaPathDocumenti()
                Case "Locale"
                    strCartella = My.Application.Info.DirectoryPath & "\" & Mod_CreaFileConfig.strCartellaArchivio & "\" & "AllegatiDoc"
                Case "Personalizzato"
                    Dim strPath As String = cl.sqlScalar_str("SELECT PathCartellaAllegatiDoc FROM TAB_PARAMETRI").ToString
                    strCartella = strPath
            End Select

            If strCartella IsNot Nothing AndAlso Not Directory.Exists(strCartella) Then
                Directory.CreateDirectory(strCartella)
            End If

            Process.Start(strCartella)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the current detail row up by removing it and inserting it one index earlier: row 3
    ''' goes to index 2. Rows.Remove and Rows.Insert need an unbound grid. The selection mode is
    ''' switched to FullRowSelect so the whole moved row can be selected, then restored to
    ''' RowHeaderSelect.
    ''' </summary>
    Private Sub btnSpostaRigaSu_Click(sender As Object, e As EventArgs) Handles btnSpostaRigaSu.Click
        If dgDettagli.Rows.Count = 0 Then Exit Sub
        Dim intRiga As Integer = dgDettagli.CurrentCell.RowIndex
        If intRiga > 0 Then
            dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            Dim MyRow As DataGridViewRow = dgDettagli.Rows(intRiga)
            dgDettagli.Rows.Remove(MyRow)
            dgDettagli.Rows.Insert(intRiga - 1, MyRow)
            dgDettagli.Rows(intRiga - 1).Selected = True
            ' Also selects the Descrizione cell of the moved row, which needs a column of that
            ' name to exist.
            dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, intRiga - 1).Selected = True
            intRiga = intRiga - 1
            dgDettagli.Refresh()

            dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            dgDettagli.CurrentRow.Selected = True
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the move-up button. The guard keeps the last row in place: with 5 rows, index 4
    ''' cannot move down.
    ''' </summary>
    Private Sub btnSpostaRigaGiù_Click(sender As Object, e As EventArgs) Handles btnSpostaRigaGiù.Click
        If dgDettagli.Rows.Count = 0 Then Exit Sub
        Dim intRiga As Integer = dgDettagli.CurrentCell.RowIndex
        If intRiga < dgDettagli.Rows.Count - 1 Then
            dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            Dim MyRow As DataGridViewRow = dgDettagli.Rows(intRiga)
            dgDettagli.Rows.Remove(MyRow)
            dgDettagli.Rows.Insert(intRiga + 1, MyRow)
            dgDettagli.Rows(intRiga + 1).Selected = True
            dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, intRiga + 1).Selected = True
            intRiga = intRiga + 1
            dgDettagli.Refresh()

            dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            dgDettagli.CurrentRow.Selected = True

        End If
    End Sub

    ''' <summary>
    ''' Reacts to a double-click according to the column of the current cell, not the clicked cell
    ''' in e. A dialog opens only when that cell is selected and the row's hidden ID is non-zero. In
    ''' both cases the row's background is reset to white first.
    ''' </summary>
    Private Sub dgDettagli_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellDoubleClick

        Try

            If dgDettagli.Rows.Count = 0 Then Exit Sub

            With dgDettagli.CurrentCell
                Dim intColonna As Integer = .ColumnIndex
                Dim numRiga As Integer = .RowIndex

                If intColonna = Me.nCol_AliquotaIVA Then

                    If dgDettagli.Rows(numRiga).Cells("AliquotaIVA").Selected Then
                        ' Reads the hidden VAT code ID of the row. When it is 0 no rate dialog
                        ' opens, so a row must already carry a code to be changed from here.
                        Dim int_AliqIvaID As Integer = Me.dgDettagli.Item(nCol_IDCodIva, numRiga).Value
                        dgDettagli.Rows(numRiga).DefaultCellStyle.BackColor = Color.White

                        If int_AliqIvaID <> 0 Then

                            Dim frmAliquota As New frmModAliquote

                            'Attacco il Form di dialog alla sua owner 
                            'per evitare che, aprendo questa maschera passando con il mouse 
                            'sulla maschere sottostanti, vengano evidenziate e rese attive
                            frmAliquota.Owner = Me

                            ' frmModAliquote receives this form, the current rate ID and the row
                            ' index before it is shown modally.
                            frmAliquota.Inizializza(Me, int_AliqIvaID, numRiga)
                            frmAliquota.ShowDialog()

                        Else
                            Exit Sub
                        End If
                    End If
                End If
                If intColonna = Me.ncol_TipoConto Then

                    If dgDettagli.Rows(numRiga).Cells("colTipoConto").Selected Then
                        ' For the account-type column, DlgTipoConto is filled through
                        ' VisualizzaDati(Nothing). It then gets this form and the row index, shows
                        ' its choose button and presets the category to "Costo" before being shown
                        ' modally.
                        Dim int_TipoContoID As Integer = Me.dgDettagli.Rows(numRiga).Cells(nCol_IDTipoConto).Value
                        dgDettagli.Rows(numRiga).DefaultCellStyle.BackColor = Color.White

                        If int_TipoContoID <> 0 Then

                            Dim frm As New DlgTipoConto

                            'Attacco il Form di dialog alla sua owner 
                            'per evitare che, aprendo questa maschera passando con il mouse 
                            'sulla maschere sottostanti, vengano evidenziate e rese attive
                            frm.Owner = Me
                            frm.VisualizzaDati(Nothing)
                            frm.Text = My.Application.Info.Title & " - Contabilità - Tipologia Conto"
                            frm.btnScegli.Visible = True
                            frm.FormChiamante = Me
                            frm.numRIgaDgFormChiamante = numRiga
                            frm.cmbTipologia.Text = "Costo"
                            frm.ShowDialog()

                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a VAT choice into a detail row. ID 0 shows the "Scegliere Aliquota" prompt, otherwise
    ''' the description followed by "  (Apri...)". The ID goes into the hidden column before
    ''' SQL_RicavaAliqIva and CalcoliInDettagli(numRiga) run for the row.
    ''' </summary>
    Sub MOdificaAliquotaInDg(ByVal int_IDCodIva As Integer, ByVal DescrAliqIva As String, ByVal numRiga As Integer)

        If int_IDCodIva = 0 Then
            dgDettagli.Item(nCol_AliquotaIVA, numRiga).Value = "Scegliere Aliquota"
        Else
            dgDettagli.Item(nCol_AliquotaIVA, numRiga).Value = DescrAliqIva & "  (Apri...)"
        End If
        dgDettagli.Item(nCol_IDCodIva, numRiga).Value = int_IDCodIva

        Dim ImportoRiga As Decimal = Convert.ToDecimal(dgDettagli.Item(nCol_Importo4Dec, numRiga).Value)
        SQL_RicavaAliqIva(int_IDCodIva)

        CalcoliInDettagli(numRiga)

    End Sub

    ''' <summary>
    ''' Writes an account-type choice into a detail row. The label gets the "  (Apri...)" suffix and
    ''' the ID goes into the hidden nCol_IDTipoConto column. ID 0 shows the generic "Tipo di Conto"
    ''' label.
    ''' </summary>
    Sub ModificaTipoContoInDg(ByVal intID As Integer, ByVal Descriz As String, ByVal numRiga As Integer)

        If intID = 0 Then
            dgDettagli.Item(ncol_TipoConto, numRiga).Value = "Tipo di Conto  (Apri...)"
        Else
            dgDettagli.Item(ncol_TipoConto, numRiga).Value = Descriz & "  (Apri...)"
        End If
        dgDettagli.Item(nCol_IDTipoConto, numRiga).Value = intID

    End Sub


    'pagina 626 manuale programmazione VB

#Region "RITENUTA ACCONTO"




    ''' <summary>
    ''' Recomputes the withholding from the current totals and the payment balance whenever the
    ''' percentage changes. It does nothing while the payment box is empty or the grid has no rows.
    ''' Clearing the field from code also fires this handler.
    ''' </summary>
    Private Sub txtPercRitAcconto_TextChanged(sender As Object, e As EventArgs) Handles txtPercRitAcconto.TextChanged
        If Len2(cmbPagamento.Text) = 0 Then Exit Sub
        If dgDettagli.RowCount = 0 Then Exit Sub

        CalcolaRitAcconto(txtTotImponibile.Text, txtTotIvato.Text)
        RicalcolaSaldoPagamenti()

        If Registra = True Then InserisciRateInCollection()


    End Sub

#Region "RITENUTE"

    ''' <summary>
    ''' Click fires only on user interaction, so the reminder about per-row flags is shown only when
    ''' the user ticks the option. Changing Checked from code goes only through CheckedChanged.
    ''' </summary>
    Private Sub opzRitenutaAcconto_Click(sender As Object, e As EventArgs) Handles opzRitenutaAcconto.Click
        If opzRitenutaAcconto.Checked = True Then

            MessageBox.Show("Specificare per quali righe si desidera applicare la ritenuta d'acconto.  " & vbNewLine &
                            vbNewLine & "Attivare/Disattivare attraverso il flag sulle righe del documento (colonna Rit.Acconto)." _
                            , "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)


        End If
    End Sub

    Private Sub opzRitenutaAcconto_CheckedChanged(sender As Object, e As EventArgs) Handles opzRitenutaAcconto.CheckedChanged
        VerificaRitAccontoSelezionata()

        If Registra = True Then InserisciRateInCollection()

    End Sub

    ''' <summary>
    ''' Sets up the form for the withholding state. Checked shows the per-row flag column and
    ''' enables the fields, loads the percentages and recomputes. Unchecked hides and clears
    ''' everything and sets the withholding to zero. txtIDFattura must hold an integer even when the
    ''' option is unchecked.
    ''' </summary>
    Sub VerificaRitAccontoSelezionata()
        Dim intIDDoc As Integer = Convert.ToInt32(txtIDFattura.Text)

        If opzRitenutaAcconto.Checked = True Then
            opzRitenutaAcconto.BackColor = Color.Lavender
            dgDettagli.Columns(nCol_CalcRitAcconto).Visible = True
            txtPercRitAcconto.Enabled = True
            txtPercRitAccSuImp.Enabled = True
            lblRitAccontoSuImpon.Enabled = True
            txtRitAccontoSuImp.Enabled = True
            lblNettoAPagare.Enabled = True

            ' New documents take the default rate from TAB_PARAMETRI and apply it to 100% of the
            ' taxable amount.
            If Registra = True Then
                Dim PercRitAcc As Single = cl._sqlScalar_dbl("SELECT PercRitAcconto FROM TAB_PARAMETRI")
                txtPercRitAcconto.Text = PercRitAcc

                txtPercRitAccSuImp.Text = String.Format("{0:N}", "100")

            Else

                ' Stored documents take both percentages from the rows returned for the document.
                ' The loop keeps the last row's values. A null base percentage means 100.
                Dim ds As DataSet = SQL_DSTabDocumenti(intIDDoc)

                Dim intPercSuImp As Single
                Dim intPercRitAcconto As Single
                For w As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    If ds.Tables(0).Rows(w).Item("percSuImponRitAcc") Is DBNull.Value Then
                        intPercSuImp = 100
                    Else
                        intPercSuImp = ds.Tables(0).Rows(w).Item("percSuImponRitAcc")
                    End If
                    intPercRitAcconto = ds.Tables(0).Rows(w).Item("percRitAcconto")
                Next

                txtPercRitAccSuImp.Text = String.Format("{0:N}", intPercSuImp)

                ' A stored rate of 0 is treated as not set, and the default from TAB_PARAMETRI is
                ' used instead.
                If intPercRitAcconto = 0 Then
                    Dim PercRitAcc As Single = cl._sqlScalar_dbl("SELECT PercRitAcconto FROM TAB_PARAMETRI")
                    txtPercRitAcconto.Text = PercRitAcc
                Else
                    Dim intperc As Single
                    For w As Integer = 0 To SQL_DSTabDocumenti(intIDDoc).Tables(0).Rows.Count - 1
                        intperc = ds.Tables(0).Rows(w).Item("percRitAcconto")
                    Next
                    txtPercRitAcconto.Text = intperc

                End If

            End If

            CalcolaRitAcconto(txtTotImponibile.Text, txtTotIvato.Text)
            RicalcolaSaldoPagamenti()

        Else
            dgDettagli.Columns(nCol_CalcRitAcconto).Visible = False
            opzRitenutaAcconto.BackColor = Color.Transparent
            txtPercRitAcconto.Enabled = False
            ' Clearing these two text boxes fires their TextChanged handlers, so CalcolaRitAcconto
            ' can run again before the zero values below are written.
            txtPercRitAcconto.Text = vbNullString
            txtPercRitAccSuImp.Enabled = False
            txtPercRitAccSuImp.Text = vbNullString
            lblRitAccontoSuImpon.Text = "Rit.Acconto (%) su Tot Impon."
            lblRitAccontoSuImpon.Enabled = False
            txtRitAccontoSuImp.Enabled = False
            lblNettoAPagare.Enabled = False
            txtNettoAPagare.Enabled = False
            ' The withholding amount becomes 0, formatted with the document's decimal count. It is
            ' then parsed back, so the net payable equals the gross total: with a total of 1220
            ' and 2 decimals, the net shown is 1220 to 2 decimals.
            txtRitAccontoSuImp.Text = FormatNumber(0, SQL_intNumDecTotDoc())
            Dim sgl_RitAcconto As Decimal = If(Len2(txtRitAccontoSuImp.Text) = 0, 0, CDec(txtRitAccontoSuImp.Text))
            Dim sgl_TotIvato As Decimal = If(Len2(txtTotIvato.Text) = 0, 0, CDec(txtTotIvato.Text))
            Dim sgl_NettoAPagare As Decimal = sgl_TotIvato - sgl_RitAcconto
            txtNettoAPagare.Text = FormatNumber(sgl_NettoAPagare, SQL_intNumDecTotDoc())
            RicalcolaSaldoPagamenti()
        End If

    End Sub

    Private Sub dgDettagli_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellClick
    End Sub
    ''' <summary>
    ''' Unlike the rate box, this handler has no guard for an empty grid or payment box. It runs on
    ''' every change, including the clearing and the two-decimal rewrite done in code.
    ''' </summary>
    Private Sub txtPercRitAccSuImp_TextChanged(sender As Object, e As EventArgs) Handles txtPercRitAccSuImp.TextChanged
        CalcolaRitAcconto(txtTotImponibile.Text, txtTotIvato.Text)

        If Registra = True Then InserisciRateInCollection()


    End Sub
    ''' <summary>
    ''' Scans every detail row for a ticked withholding flag. An empty cell compares as False. When
    ''' no row is flagged it unticks the option, which also fires CheckedChanged, and resets the
    ''' withholding fields and amount as the unchecked branch does. util starts at 0 by default.
    ''' </summary>
    Sub ImpostaRitAccTrue_False()
        Dim util As Integer
        Dim numRitAcc As Integer
        While util <> dgDettagli.RowCount
            If dgDettagli.Item(nCol_CalcRitAcconto, util).Value = True Then
                numRitAcc = 1
            End If
            util += 1
        End While

        If numRitAcc = 0 Then
            opzRitenutaAcconto.Checked = False
            dgDettagli.Columns(nCol_CalcRitAcconto).Visible = False
            opzRitenutaAcconto.BackColor = Color.Transparent
            txtPercRitAcconto.Enabled = False
            txtPercRitAcconto.Text = vbNullString
            txtPercRitAccSuImp.Enabled = False
            txtPercRitAccSuImp.Text = vbNullString
            lblRitAccontoSuImpon.Text = "Rit.Acconto (%) su Tot Impon."
            lblRitAccontoSuImpon.Enabled = False
            txtRitAccontoSuImp.Enabled = False
            lblNettoAPagare.Enabled = False
            txtNettoAPagare.Enabled = False
            txtRitAccontoSuImp.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        End If


    End Sub



    Private Sub txtPercRitAccSuImp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles txtPercRitAccSuImp.KeyPress

        ' Blocca tutti i caratteri tranne quelli numerici.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ' Keeps digits (48-57), backspace (8), comma (44), period (46) and Ctrl+C/X/V (3/24/22).
        ' Every other character code becomes 0 and is not inserted.
        If KeyAscii < 48 And Not (KeyAscii = 24) And Not (KeyAscii = 8) And Not (KeyAscii = 44) _
            And Not (KeyAscii = 46) And Not (KeyAscii = 3) And Not (KeyAscii = 22) Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        ' A period is turned into a comma, so the single-comma check below covers both keys: with
        ' "12,5" in the box, typing "." is blocked.
        If e.KeyChar = "." Then KeyAscii = 44

        ' Blocca l'inserimento della virgola se ce n'è già una.
        If KeyAscii = 44 And txtPercRitAccSuImp.Text.IndexOf(",") >= 0 Then KeyAscii = 0

        ' Ctrl+V is allowed only when the clipboard text is numeric. Text pasted another way is
        ' not checked here.
        If KeyAscii = 22 AndAlso Not (IsNumeric(My.Computer.Clipboard.GetText())) Then
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)

    End Sub

    Private Sub txtPercRitAccSuImp_GotFocus(sender As Object, e As EventArgs) Handles txtPercRitAccSuImp.GotFocus
        YellowColor(txtPercRitAccSuImp)
    End Sub

    ''' <summary>
    ''' On leaving the box, the value is rewritten with two decimals and an empty box becomes 0.
    ''' Convert.ToSingle and FormatNumber follow the current culture, so "22" becomes "22,00" where
    ''' the comma is the decimal mark. The rewrite fires TextChanged and recomputes the withholding.
    ''' </summary>
    Private Sub txtPercRitAccSuImp_LostFocus(sender As Object, e As EventArgs) Handles txtPercRitAccSuImp.LostFocus
        WhiteColor(txtPercRitAccSuImp)

        Dim SglPercSuImpon As Single
        If Len2(txtPercRitAccSuImp.Text) = 0 Then
            SglPercSuImpon = 0
        Else
            SglPercSuImpon = Convert.ToSingle(txtPercRitAccSuImp.Text)
        End If
        txtPercRitAccSuImp.Text = FormatNumber(SglPercSuImpon, 2)

    End Sub


#End Region
#End Region


End Class
