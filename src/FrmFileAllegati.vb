Imports System.Data.SqlClient
Imports System.IO

Public Class FrmFileAllegati
    ''' <summary>
    ''' intIDTabella and NomeTabella must be set by the caller before the form loads: PopolaDatagrid
    ''' filters on both, and every insert records both.
    ''' </summary>
    Public intIDTabella As Integer
    Public NomeTabella As String
    ''' <summary>
    ''' Destination folder for imports when the owner is FrmAnagrafiche or
    ''' Form_SchedaVeicoloCliente; it is also handed to frmScansiona.
    ''' </summary>
    Public _PathCartellaClienteLocale As String
    ''' <summary>
    ''' Checked only by btnAcquisisci_Click to decide how the customer id is found; the other
    ''' methods test Me.Owner.Name instead, so both must be set.
    ''' </summary>
    Public FormPadre As String
    ''' <summary>
    ''' Holds the IDallegato values of the selected rows while ELimina runs; it is cleared at the
    ''' start and on every normal exit.
    ''' </summary>
    Dim collFileSelect As New Collection 'INSIEME COLLECTION... Container di Tipo GENERALE !

    ''' <summary>
    ''' Shows the id in the hidden textbox, hides both links, then fills the grid. PopolaDatagrid
    ''' reads Me.Owner.Name, so the form must be shown with an owner.
    ''' </summary>
    Private Sub FrmFileAllegati_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        txtIDTabella.Text = intIDTabella
        lnk_ApriCartellaPredef.Visible = False
        lnk_visPathPredefinito.Visible = False
        PopolaDatagrid()
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A click in the export column toggles the flag; a click in any other column previews the
    ''' file. Any exception is swallowed, so a header click (e.RowIndex = -1 makes the Item lookup
    ''' throw) does nothing beyond resetting the preview panes.
    ''' </summary>
    Private Sub dgFileAllegati_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgFileAllegati.CellClick
        Try

            PictureBox1.Visible = False
            WebBrowser1.Visible = True

            If dgFileAllegati.RowCount = 0 Then Exit Sub
            Dim currentCellColIndex As Integer = dgFileAllegati.CurrentCell.ColumnIndex
            ' The grid is ReadOnly, so the checkbox never toggles by itself; this column
            ' comparison is the only way the flag changes.
            Dim colIndex_ExpInFattPA As Integer = FnumCol(dgFileAllegati, "col_ExpInFattPA")
            ' PopolaDatagrid always writes a Boolean into this cell, turning DBNull into False, so
            ' the conversion does not meet a null.
            Dim bitRxpInFattPA As Boolean = dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value
            Dim intIDallegato As Integer = dgFileAllegati.Item("col_IDallegato", e.RowIndex).Value
            'SE ML'UTENTE HA CLICCATO NELLA COLONNA "ESPORTA IN FATT"
            If currentCellColIndex = colIndex_ExpInFattPA Then
                Dim currentRowIndex As Integer = dgFileAllegati.CurrentRow.Index
                ' Flips both the cell and the stored EsportaInFattPA, so the grid shows the new
                ' state without a reload: an unchecked row becomes checked and its row is set to
                ' 'True'.
                Try
                    If bitRxpInFattPA = False Then
                        cl.UpdateQuery("UPDATE TabFileAllegati SET [EsportaInFattPA] = 'True' WHERE IDallegato = '" & intIDallegato & "'", Nothing)
                        dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value = True
                    Else
                        cl.UpdateQuery("UPDATE TabFileAllegati SET [EsportaInFattPA] = 'False' WHERE IDallegato = '" & intIDallegato & "'", Nothing)
                        dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value = False
                    End If
                Catch exUpd As Exception
                    MessageBox.Show(exUpd.Message)
                End Try
            Else
                'ALTRIMENTI SE HA CLICCATO SU UNA RIGA E POI UNA COLONNA QUALSIASI, FA PARTIRE L'ANTEPRIMA!
                Dim strPercorso As String = dgFileAllegati.Item("col_Percorso", e.RowIndex).Value
                Dim NomeFileSel As String = dgFileAllegati.Item("col_NomeFile", e.RowIndex).Value
                ' Rebuilds the full path from the two columns, for example C:\Doc plus a.pdf gives
                ' C:\Doc\a.pdf.
                Dim strPathNomeFIle As String = strPercorso & "\" & NomeFileSel

                'controllo del tipo di file (jpg, pdf, doc?) da passare alla funzione AnteprimaFIle
                Dim Estensione = RicavaEstensioneFileDaPATH_NomeFile(strPercorso & "\" & NomeFileSel)
                ' Dots are removed and case is lowered, so both ".PDF" and "PDF" end up matching
                ' "pdf".
                Estensione = Estensione.Replace(".", "")
                Estensione = Estensione.ToLower
                Select Case Estensione
                    ' Only pdf, txt, jpg and gif are shown in the WebBrowser. Every other
                    ' extension shows the PictureBox's fixed background image instead.
                    Case "pdf", "txt", "jpg"
                        AnteprimaFIle(strPathNomeFIle)
                    Case "gif"
                        AnteprimaFIle(strPathNomeFIle)
                    Case Else
                        PictureBox1.Visible = True
                        WebBrowser1.Visible = False
                        ' Blanks the browser so that a previous file's preview does not stay
                        ' behind the placeholder.
                        WebBrowser1.Navigate("")
                End Select
                'Fine controllo
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing for an empty path or an empty grid; otherwise the browser navigates straight to
    ''' the file path.
    ''' </summary>
    Public Sub AnteprimaFIle(strPathFileName As String)
        If strPathFileName.Length = 0 Then Exit Sub
        If dgFileAllegati.Rows.Count = 0 Then Exit Sub
        WebBrowser1.Navigate(strPathFileName)
    End Sub

    Private Sub btnInsAllegato_Click(sender As Object, e As EventArgs) Handles btnInsAllegato.Click
        SelezionaEInserisciAllegato()
    End Sub

    ''' <summary>
    ''' Lets the user pick one file, derives its folder, and copies it if needed. It then inserts a
    ''' TabFileAllegati row pointing at the final folder, reloads the grid and moves the cursor to
    ''' the last row.
    ''' </summary>
    Sub SelezionaEInserisciAllegato()

        'Imposto il tipo di file gestito
        With OpenFileDialog1
            .FileName = ""
            .Filter = "All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Seleziona File"
            'APRO IL DIALOG
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim PercorsoCartellaFile As String
                Dim NomeFile As String
                Try
                    'devo ricavarmi il percorso
                    Dim PercorsoNomeFile = OpenFileDialog1.FileName  ' = c:\temp\prova.doc
                    ' The folder is found by subtraction. For "c:\temp\prova.doc" (17 characters)
                    ' and "prova.doc" (9), StringaCtrl is 8. Remove(7, 10) drops the backslash and
                    ' the name, leaving "c:\temp"; a root file such as "c:\prova.doc" yields "c:".
                    Dim StringaCtrl1 As Integer = PercorsoNomeFile.Length
                    NomeFile = OpenFileDialog1.SafeFileName 'prova.doc
                    Dim StringaCtrl2 As Integer = NomeFile.Length
                    Dim StringaCtrl As Integer = StringaCtrl1 - StringaCtrl2
                    'ottengo il percorso (c:\temp)
                    PercorsoCartellaFile = OpenFileDialog1.FileName.Remove(StringaCtrl - 1, StringaCtrl2 + 1)
                    If PercorsoNomeFile = Nothing Then Exit Sub
                Catch ex As Exception
                    Throw ex
                End Try

                ' The destination depends on the owner form's name. A same-named file already in
                ' the folder is not overwritten: a file from another folder is copied under a free
                ' name, and the new row points at that copy.
                If Me.Owner.Name = "FrmAnagrafiche" Or Me.Owner.Name = "Form_SchedaVeicoloCliente" Then
                    'registro e COPIO il file nella cartella del cliente
                    Dim strCartellaCliente As String = _PathCartellaClienteLocale

                    'copio il file nella cartella
                    If Not Directory.Exists(strCartellaCliente) Then
                        Directory.CreateDirectory(strCartellaCliente)
                    End If
                    If Len2(PercorsoCartellaFile) <> 0 Then
                        NomeFile = CopiaAllegatoInCartella(PercorsoCartellaFile, strCartellaCliente, NomeFile)
                    End If
                    Sql_RegistraFileAllegato(strCartellaCliente, NomeFile, NomeTabella, intIDTabella, True)
                Else
                    ' "NoCopia" registers the file where it is, with no copy. "Locale" copies it
                    ' under the program folder's strCartellaArchivio\AllegatiDoc. "Personalizzato"
                    ' copies it to the folder from _pathAllegatoDocumenti. Any other value
                    ' registers nothing, yet the grid is still reloaded.
                    Select Case _tipologiaPathDocumenti()
                        Case "NoCopia"
                            Sql_RegistraFileAllegato(PercorsoCartellaFile, NomeFile, NomeTabella, intIDTabella, True)
                        Case "Locale"
                            Dim strCartellaAllegatiDoc As String = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiDoc"
                            If Not Directory.Exists(strCartellaAllegatiDoc) Then
                                Directory.CreateDirectory(strCartellaAllegatiDoc)
                            End If
                            If Len2(PercorsoCartellaFile) <> 0 Then
                                NomeFile = CopiaAllegatoInCartella(PercorsoCartellaFile, strCartellaAllegatiDoc, NomeFile)
                            End If
                            Sql_RegistraFileAllegato(strCartellaAllegatiDoc, NomeFile, NomeTabella, intIDTabella, True)
                        Case "Personalizzato"
                            Dim strCartellaAllegatiDoc As String = _pathAllegatoDocumenti()
                            If Not Directory.Exists(strCartellaAllegatiDoc) Then
                                Directory.CreateDirectory(strCartellaAllegatiDoc)
                            End If
                            If Len2(PercorsoCartellaFile) <> 0 Then
                                NomeFile = CopiaAllegatoInCartella(PercorsoCartellaFile, strCartellaAllegatiDoc, NomeFile)
                            End If
                            Sql_RegistraFileAllegato(strCartellaAllegatiDoc, NomeFile, NomeTabella, intIDTabella, True)
                    End Select

                End If

                'aggiorno la data grid
                PopolaDatagrid()
                ' Column 1 (col_Percorso) is used because column 0 is hidden, and WinForms refuses
                ' to make a hidden cell current.
                Dim CurrentRow = dgFileAllegati.RowCount - 1
                If CurrentRow >= 0 Then
                    dgFileAllegati.CurrentCell = dgFileAllegati.Item(1, CurrentRow)
                End If
            End If
        End With
    End Sub

    'INSERISCO NELLA TABELLA FILEALLEGATI QUELLO CHE MI HA PASSATO (FILE DI UNA DATA CARTELLA)
    Sub Sql_RegistraFileAllegato(strPercorso As String, strNomeFileOrigine As String, NomeTabella As String, intIDTabella As Integer, bitRxpInFattPA As Boolean)
        ' The insert is parameterised. The NomeTabella and intIDTabella parameters shadow the
        ' fields, and every caller passes the fields plus True, so new attachments always start
        ' flagged for export.
        Dim strSQL As String = "INSERT INTO TabFileAllegati " &
                                "([Percorso], [NomeFile], [NomeTabella], [IDTabella], [EsportaInFattPA]) " &
                                "VALUES (@Percorso, @NomeFile, @NomeTabella, @IDTabella, @EsportaInFattPA) "

        ' Using closes the connection even when ExecuteNonQuery throws. The affected-row count
        ' only goes to the console and is never checked.
        Using connection As New SqlConnection(GetConnectionString)

            Dim command As New SqlCommand(strSQL, connection)
            command.Parameters.AddWithValue("@Percorso", strPercorso)
            command.Parameters.AddWithValue("@NomeFile", strNomeFileOrigine)
            command.Parameters.AddWithValue("@NomeTabella", NomeTabella)
            command.Parameters.AddWithValue("@IDTabella", intIDTabella)
            command.Parameters.AddWithValue("@EsportaInFattPA", bitRxpInFattPA)

            connection.Open()

            Dim rowCount As Integer = command.ExecuteNonQuery
            Console.WriteLine("RowsAffected: {0}", rowCount)
            connection.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Clears and rebuilds the grid from the rows matching the current id and table name. Single
    ''' quotes in NomeTabella are doubled before being placed in the query text.
    ''' </summary>
    Sub PopolaDatagrid()
        dgFileAllegati.Rows.Clear()
        Dim i As Integer = 0
        Dim Tabella As DataSet = cl._DataSet("SELECT * FROM TabFileAllegati WHERE IDTabella = '" & intIDTabella & "' AND NomeTabella = '" & Replace(NomeTabella, "'", "''") & "'", "TabFileAllegati")
        For K = 0 To Tabella.Tables(0).Rows.Count - 1
            'TRASFERISCE I DATI DEL DATASET NELLE RIGHE DELLA DATA GRID
            Dim bitRxpInFattPA As Boolean
            Dim intIDallegato As Integer = Tabella.Tables(0).Rows(K).Item("IDallegato")
            Dim Percorso As String = Tabella.Tables(0).Rows(K).Item("Percorso").ToString
            Dim NomeFile As String = Tabella.Tables(0).Rows(K).Item("NomeFile").ToString
            ' These locals shadow the fields only inside the loop body, so the owner refresh after
            ' the loop still uses the field intIDTabella.
            Dim NomeTabella As String = Tabella.Tables(0).Rows(K).Item("NomeTabella").ToString
            Dim intIDTabella As Integer = Tabella.Tables(0).Rows(K).Item("IDTabella")
            ' A DBNull export flag is shown as unchecked, which keeps the Boolean read in
            ' CellClick valid.
            If Tabella.Tables(0).Rows(K).Item("EsportaInFattPA") Is DBNull.Value Then
                bitRxpInFattPA = False
            Else
                bitRxpInFattPA = Tabella.Tables(0).Rows(K).Item("EsportaInFattPA")
            End If

            ' The index is read from RowCount before Add, so it always addresses the row just
            ' added, whatever i held before.
            i = dgFileAllegati.RowCount
            dgFileAllegati.Rows.Add()
            dgFileAllegati.Item("col_IDallegato", i).Value = intIDallegato
            dgFileAllegati.Item("col_Percorso", i).Value = Percorso
            dgFileAllegati.Item("col_NomeFile", i).Value = NomeFile
            dgFileAllegati.Item("col_NomeTabella", i).Value = NomeTabella
            dgFileAllegati.Item("col_IDTabella", i).Value = intIDTabella
            dgFileAllegati.Item("col_ExpInFattPA", i).Value = bitRxpInFattPA
            i += 1
        Next
        ' When the owner is FrmModelliEmail, its attachment list is refreshed after every reload,
        ' including the first one on Load. Imports and deletions made here therefore appear there
        ' too.
        If Me.Owner.Name = "FrmModelliEmail" Then
            CType(Me.Owner, FrmModelliEmail).PopolaDatagridAllegatiEmail(intIDTabella)
        End If

    End Sub

    ''' <summary>
    ''' The preview is reset after deletion because the file shown may belong to a row that was
    ''' removed.
    ''' </summary>
    Private Sub btnDelAllegato_Click(sender As Object, e As EventArgs) Handles btnDelAllegato.Click
        ELimina()
        PictureBox1.Visible = False
        WebBrowser1.Visible = True
        WebBrowser1.Navigate("")
    End Sub

    'elimina allegato
    Sub ELimina()
        Dim intIDallegato As Integer
        Try

            ' Deletes only TabFileAllegati rows; files on disk are left untouched. Every path ends
            ' with the confirmation answer deciding whether anything is removed.
            If dgFileAllegati.RowCount = 0 Then Exit Sub

            collFileSelect.Clear()
            'CICLO PER SELEZIONARE TUTTE LE RIGHE DELLE FATTURE CHE HO VISUALMENTE SELEZIONATO
            For Each selectedRow As DataGridViewRow In dgFileAllegati.SelectedRows()
                ' Cells(0) is col_IDallegato only because it is first in the designer's AddRange
                ' order; reordering the columns would change which value is read.
                intIDallegato = selectedRow.Cells(0).Value

                'CON QUESTA ISTRUZIONE NELLA COLLECTION VADO AD INSERIRE TUTTI GLI ID DELLE RIGHE CHE HO SELEZIONATO!
                'C'è ANCHE LA RIGA NCQ SE PRESENTE!
                collFileSelect.Add(intIDallegato)
            Next

            ' With one row selected, intIDallegato still holds that row's id from the loop, so the
            ' single DELETE targets it.
            If collFileSelect.Count = 0 Then
                Exit Sub
            ElseIf collFileSelect.Count = 1 Then
                'CANCELLARE 1 RIGA SELEZIONATA
                Dim ris As DialogResult = MessageBox.Show("Confermi Eliminazione Allegato?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If ris = Windows.Forms.DialogResult.Yes Then
                    cl.UpdateQuery("DELETE FROM TabFileAllegati WHERE IDallegato ='" & intIDallegato & "'", Nothing)
                    PopolaDatagrid()
                Else
                    collFileSelect.Clear()
                    Exit Sub
                End If
            ElseIf collFileSelect.Count > 1 Then
                'CANCELLARE TUTTE LE RIGHE SELEZIONATE
                Dim ris As DialogResult = MessageBox.Show("Procedere con l'eliminazione delle " & collFileSelect.Count & " voci selezionate?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                ' Issues one DELETE per collected id, then reloads the grid once at the end.
                If ris = Windows.Forms.DialogResult.Yes Then
                    For Each element As Object In collFileSelect
                        cl.UpdateQuery("DELETE FROM TabFileAllegati WHERE IDallegato ='" & element & "'", Nothing)
                    Next
                    PopolaDatagrid()
                Else
                    collFileSelect.Clear()
                    Exit Sub
                End If
            End If

            collFileSelect.Clear()
        Catch ex As Exception
            ' Any failure during collection or deletion is reported here, and the grid is left as
            ' it was.
            MessageBox.Show("Errore in: Sub btnElimina_Click" & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Acts on the current row, not on the selection, so with several rows selected only the
    ''' current one is opened.
    ''' </summary>
    Private Sub btnApriAllegato_Click(sender As Object, e As EventArgs) Handles btnApriAllegato.Click
        If dgFileAllegati.Rows.Count = 0 Then Exit Sub
        Dim currentRowIndex As Integer = dgFileAllegati.CurrentRow.Index
        Dim strPercorso As String = dgFileAllegati.Item("col_Percorso", currentRowIndex).Value
        Dim NomeFileSel As String = dgFileAllegati.Item("col_NomeFile", currentRowIndex).Value
        Dim strPathNomeFIle As String = strPercorso & "\" & NomeFileSel
        ApriFileSelezionato(strPathNomeFIle)
    End Sub

    ''' <summary>
    ''' A missing file gets its own message. Otherwise Process.Start hands the path to the shell,
    ''' which opens it in the associated program; any exception is reported as no associated
    ''' application.
    ''' </summary>
    Public Sub ApriFileSelezionato(strPathFile As String)
        Try

            If Not File.Exists(strPathFile) Then
                MessageBox.Show("Il file nel percorso " & strPathFile & vbNewLine & "non esiste!")
                Exit Sub
            End If
            Process.Start(strPathFile)

        Catch ex As Exception
            MessageBox.Show("Nessuna applicazione associata al file specificato")
        End Try
    End Sub

    ''' <summary>
    ''' Passing a folder path to Process.Start opens it in Explorer. Errors such as a missing folder
    ''' are shown as a message.
    ''' </summary>
    Private Sub btnVIsPercorso_Click_1(sender As Object, e As EventArgs) Handles btnVIsPercorso.Click
        Try

            If dgFileAllegati.RowCount = 0 Then Exit Sub
            Dim currentCellColIndex As Integer = dgFileAllegati.CurrentCell.ColumnIndex
            Dim currentRowIndex As Integer = dgFileAllegati.CurrentRow.Index
            Process.Start(dgFileAllegati.Item("col_Percorso", currentRowIndex).Value.ToString)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Opens FormAggPath modally, owned by this form, for the folder named AllegatiDoc.
    ''' </summary>
    Private Sub lnk_visPathPredefinito_Click(sender As Object, e As EventArgs) Handles lnk_visPathPredefinito.Click
        Dim f As New FormAggPath
        f.Owner = Me
        f.NomeCartella = "AllegatiDoc"
        f.ShowDialog()
    End Sub

    Private Sub lnk_ApriCartellaPredef_Click(sender As Object, e As EventArgs) Handles lnk_ApriCartellaPredef.Click
        Try
            ' The folder opened is the one stored in TAB_PARAMETRI. It is created when the
            ' existence check fails, then opened, and any error is shown.
            Dim strPathCartellaAllegatiDoc As String = cl.sqlScalar_str("SELECT PathCartellaAllegatiDoc FROM TAB_PARAMETRI").ToString
            If Not Directory.Exists(strPathCartellaAllegatiDoc) Then
                Directory.CreateDirectory(strPathCartellaAllegatiDoc)
            End If
            Process.Start(strPathCartellaAllegatiDoc)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub btnAcquisisci_Click(sender As Object, e As EventArgs) Handles btnAcquisisci.Click
        Dim cliente_intIDtabella As Integer
        ' The customer id depends on FormPadre. From FrmAnagrafiche, intIDTabella is already the
        ' customer; from GenFatturaEletttronica, it is a document id whose IDAnagrafica is read
        ' from TabDocumenti. Any other caller leaves 0, and comparing an Integer to Nothing means
        ' comparing to 0, so the method exits.
        If FormPadre = "FrmAnagrafiche" Then
            cliente_intIDtabella = intIDTabella
        ElseIf FormPadre = "GenFatturaEletttronica" Then
            Dim intIDfatt As Integer = intIDTabella
            cliente_intIDtabella = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento='" & intIDfatt & "'", Nothing)
        End If
        If cliente_intIDtabella = Nothing Then Exit Sub
        ' frmScansiona receives this form's name, the customer folder, the resolved customer id
        ' and NomeTabella, and runs modally.
        Dim f As New frmScansiona
        f.Owner = Me
        f._NomeFormPadre = Me.Name

        f._strCartellaCLiente = _PathCartellaClienteLocale
        f._intIDTabella = cliente_intIDtabella
        f._NomeTabella = NomeTabella

        f.ShowDialog()
    End Sub

End Class
