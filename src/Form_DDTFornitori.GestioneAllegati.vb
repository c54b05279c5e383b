Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Math
Imports GalsaNor.VerificaLunghezzaNulla
Imports GalsaNor.VariabiliGlobali
Imports System.Globalization
Imports System.Text

Imports System.Linq
Imports ClosedXML.Excel

Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Double-click dispatcher for the detail grid. Each column block reads the row's hidden ID
    ''' cells, opens a modal dialog and passes it this form and the row index, so the dialog can
    ''' write its choice back into the same row. Once the dialog closes, control returns here, and
    ''' only the warehouse block does more work afterwards.
    ''' </summary>
    Private Sub dgDettagli_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellDoubleClick
        Try

            ' Header clicks arrive with row or column -1, and the new-row placeholder holds no
            ' data, so these guards stop the handler before any cell is read.
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            If dgDettagli Is Nothing OrElse dgDettagli.Rows.Count = 0 Then Exit Sub
            If dgDettagli.Rows(e.RowIndex).IsNewRow Then Exit Sub

            Dim ID_Articolo As Integer = 0
            Dim intIDTipologiaArt As Integer = 0
            Dim intTipoDoc As Integer = 0
            Dim intID_magazzino As Integer = 0
            'Cursore e posizione cella

            Dim IDColumn As Integer = e.ColumnIndex
            Dim IDRow As Integer = e.RowIndex

            ' Null, DBNull and non-numeric cell values all become 0, so every block below treats 0
            ' as "no value" instead of handling conversion errors. For example, an empty ID cell
            ' gives 0 and the article block opens nothing.
            Dim ToInt As Func(Of Object, Integer) =
    Function(valore)
        If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
        Try
            Return Convert.ToInt32(valore)
        Catch
            Return 0
        End Try
    End Function

            ' The text is parsed with the current culture, so under Italian settings "1,5" reads
            ' as 1.5. Any failure yields 0.
            Dim ToFloat As Func(Of Object, Single) =
    Function(valore)
        If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
        Try
            Return Convert.ToSingle(valore, System.Globalization.CultureInfo.CurrentCulture)
        Catch
            Return 0
        End Try
    End Function


            ' Empty cells give "" rather than Nothing, so the stock query below always receives
            ' strings for size, colour and serial.
            Dim ToStr As Func(Of Object, String) =
    Function(valore)
        If valore Is Nothing OrElse valore Is DBNull.Value Then Return ""
        Return Convert.ToString(valore).Trim()
    End Function


            ' Returns a date without its time part, or Nothing for empty cells, blank masked
            ' placeholders, unparseable text and years before 1753. That year is the lower bound
            ' of the SQL Server datetime type, so out-of-range values never reach the stock query.
            Dim ToDateN As Func(Of Object, Date?) =
    Function(valore)

        If valore Is Nothing OrElse valore Is DBNull.Value Then
            Return Nothing
        End If

        ' Tipi data nativi
        If TypeOf valore Is DateTime Then
            Dim d As DateTime = CDate(valore)
            ' A default DateTime (year 1) held in a cell is treated as "no date".
            If d.Year < 1753 Then Return Nothing
            Return d.Date
        End If

        Dim s As String = Convert.ToString(valore).Trim()

        ' These are the empty forms of a masked date input, which must count as no date rather
        ' than fail parsing.
        If s = "" OrElse s = "  /  /" OrElse s = "/  /" Then
            Return Nothing
        End If

        Dim out As DateTime

        ' Italian day-first layouts are tried first, along with ISO and compact year-first forms.
        ' Ambiguous text such as a day and month both below 13 is therefore read day-first.
        If DateTime.TryParseExact(s,
                              {"dd/MM/yyyy","d/M/yyyy","dd-MM-yyyy","d-M-yyyy","yyyy-MM-dd","yyyyMMdd"},
                              System.Globalization.CultureInfo.GetCultureInfo("it-IT"),
                              Globalization.DateTimeStyles.None,
                              out) Then

            If out.Year < 1753 Then Return Nothing
            Return out.Date
        End If

        ' The fallback accepts any other layout the current culture understands.
        If DateTime.TryParse(s, out) Then
            If out.Year < 1753 Then Return Nothing
            Return out.Date
        End If

        Return Nothing
    End Function

            ' This column's index is looked up by name on each click, while the other blocks
            ' compare against the form's nCol_/ncol_ index fields.
            Dim colModArticolo As Integer = GalsaNor.ModuloFunzioniVarie2.FnumCol(dgDettagli, "col_ModArticolo")
            If IDColumn = colModArticolo Then

                ID_Articolo = ToInt(dgDettagli(nCol_IDarticolo, IDRow).Value)

                If ID_Articolo <> 0 Then

                    Dim intRigaSelezionata As Integer = IDRow

                    'Controllo che l'articolo non sia stato eliminato
                    If GalsaNor.VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = " & ID_Articolo, Nothing) > 0 Then

                        ' If the privilege check with level 3 fails for the connected user, the
                        ' handler leaves silently.
                        If Not GalsaNor.Mod_SQL_UTENTI.verificaPrivilegi(3, GalsaNor.VariabiliGlobali.intIDUtenteConnesso) Then Exit Sub

                        Dim AnagrArticoli As New Form_Articoli
                        AnagrArticoli.Text = "Anagrafica Articoli" & " - " & My.Application.Info.Title
                        AnagrArticoli.Owner = Me
                        ' AttivaFiltroInCmb is 0 while the combos are filled and set to 1 before
                        ' the warehouse set-up and the filter on this article. Keep this sequence
                        ' when changing the calls.
                        AnagrArticoli.AttivaFiltroInCmb = 0
                        AnagrArticoli.PopolaComboBox()

                        AnagrArticoli.AttivaFiltroInCmb = 1
                        AnagrArticoli.ImpostazioniInizialiMagazzino(ID_Articolo)
                        AnagrArticoli.FIltraArticolo(ID_Articolo)

                        AnagrArticoli.MOdalitaMOdificaInDocumento()
                        AnagrArticoli.ShowDialog()

                        ' The row-edit flag is cleared once the article dialog closes. The Catch
                        ' block clears it as well.
                        bitmodificaInRiga = False
                    Else
                        MessageBoxAutoClose.Show("L'articolo non è più disponibile ", "Attenzione")
                        Exit Sub
                    End If
                    ' The row is selected again after the dialog closes. The bounds check covers
                    ' the grid having fewer rows by then.
                    If intRigaSelezionata >= 0 AndAlso intRigaSelezionata < dgDettagli.Rows.Count Then
                        If dgDettagli.Rows.Count > 0 Then dgDettagli.Rows(0).Selected = False
                        dgDettagli.Rows(intRigaSelezionata).Selected = True
                    End If
                End If
            End If

            If IDColumn = nCol_SerialeLotto Then

                Dim decQtaRiga As Single = 0
                ID_Articolo = ToInt(dgDettagli.Rows(IDRow).Cells(nCol_IDarticolo).Value)
                intIDTipologiaArt = ToInt(dgDettagli.Rows(IDRow).Cells(nCol_IDTipologiaArt).Value)
                intTipoDoc = intTipoDocumento
                intID_magazzino = ToInt(dgDettagli.Rows(IDRow).Cells("colIDMagazzino").Value)
                decQtaRiga = ToFloat(dgDettagli.Rows(IDRow).Cells("Quantità").Value)

                ' Only article types 2 and 3 open the serial/lot dialog; on other rows a
                ' double-click here does nothing.
                If intIDTipologiaArt = 2 OrElse intIDTipologiaArt = 3 Then
                    Dim AnagrSerialeLotto As New Form_CaricaSerialiLotti
                    AnagrSerialeLotto.Owner = Me
                    AnagrSerialeLotto.intID_Art = ID_Articolo
                    AnagrSerialeLotto.intID_TipoDoc = intTipoDoc
                    AnagrSerialeLotto.intID_TipologiaArt = intIDTipologiaArt
                    ' The dialog receives the row's warehouse and quantity, this form and
                    ' intIDBollaAcq. It is then told the row index before being shown.
                    AnagrSerialeLotto.InizializzaForm(intID_magazzino, decQtaRiga, Me, intIDBollaAcq)
                    AnagrSerialeLotto.IdentificaRigaDatagrid(IDRow)
                    AnagrSerialeLotto.ShowDialog()
                End If
            End If

            If IDColumn = nCol_AliquotaIVA Then
                ' The dialog opens only when the named cell is selected. The row's back colour is
                ' reset to white beforehand.
                If dgDettagli.Rows(IDRow).Cells("AliquotaIVA").Selected = True Then
                    Dim intIDAliquotaIVA As Integer = ToInt(dgDettagli(nCol_IDCodIva, IDRow).Value)
                    dgDettagli.Rows(IDRow).DefaultCellStyle.BackColor = Color.White

                    Dim frmModificaAliquote As New frmModAliquote
                    frmModificaAliquote.Owner = Me
                    frmModificaAliquote.Inizializza(Me, intIDAliquotaIVA, IDRow)
                    frmModificaAliquote.ShowDialog()
                End If
            End If


            If IDColumn = ncol_CentroDiCosto Then
                If dgDettagli.Rows(IDRow).Cells("CentroDiCosto").Selected = True Then
                    Dim intIDCentroDIcosto As Integer = ToInt(dgDettagli.Rows(IDRow).Cells(ncol_IDCentroDiCosto).Value)
                    ID_Articolo = ToInt(dgDettagli.Rows(IDRow).Cells(nCol_IDarticolo).Value)
                    intIDTipologiaArt = ToInt(dgDettagli.Rows(IDRow).Cells(nCol_IDTipologiaArt).Value)
                    dgDettagli.Rows(IDRow).DefaultCellStyle.BackColor = Color.White

                    ' Rows of article type 99 never open the cost-centre dialog.
                    If intIDTipologiaArt <> 99 Then

                        Dim frmModificaCdC As New frmModCntCosto
                        frmModificaCdC.Owner = Me
                        frmModificaCdC.Inizializza(Me, intIDCentroDIcosto, IDRow)
                        frmModificaCdC.ShowDialog()

                    Else
                        Exit Sub
                    End If
                End If
            End If

            If IDColumn = ncol_TipoConto Then
                If dgDettagli.Rows(IDRow).Cells("colTipoConto").Selected = True Then

                    Dim intIDTipoConto As Integer = ToInt(dgDettagli.Rows(IDRow).Cells(nCol_IDTipoConto).Value)
                    dgDettagli.Rows(IDRow).DefaultCellStyle.BackColor = Color.White

                    ' The account-type dialog opens only for rows that already carry a non-zero
                    ' IDTipoConto. It starts on the "Ricavo" type, and it receives this form and
                    ' the row index so the chosen account can be written back.
                    If intIDTipoConto <> 0 Then

                        Dim dlg As New DlgTipoConto
                        dlg.Owner = Me
                        dlg.VisualizzaDati(Nothing)
                        dlg.Text = My.Application.Info.Title & " - Contabilità - Tipologia Conto"
                        dlg.btnScegli.Visible = True
                        dlg.FormChiamante = Me
                        dlg.numRIgaDgFormChiamante = IDRow
                        dlg.cmbTipologia.Text = "Ricavo"
                        dlg.ShowDialog()
                    Else
                        Exit Sub
                    End If
                End If
            End If


            If IDColumn = nCol_StoricoPrz Then
                Dim intIDFornitore As Integer = 0
                ID_Articolo = ToInt(dgDettagli.Rows(IDRow).Cells(nCol_IDarticolo).Value)
                ' Price history needs both an article and a numeric supplier ID. Without either,
                ' the handler exits with no message.
                If ID_Articolo = 0 Then Exit Sub
                If VerificaLunghezzaNulla.Len2(txtIDFornitore.Text) = 0 Then Exit Sub

                If Integer.TryParse(txtIDFornitore.Text.Trim, intIDFornitore) = False Then Exit Sub

                Dim frmStorico As New frmStoricoPrzApplicati
                frmStorico.Owner = Me
                frmStorico.Inizializza(Me, ID_Articolo, intIDFornitore, IDRow, intTipoDocumento)
                frmStorico.ShowDialog()
            End If


            If IDColumn = nCol_Magazzino Then
                If dgDettagli.Rows(IDRow).Cells("Magazzino").Selected = True Then

                    Dim intIDmag As Integer = ToInt(dgDettagli("colIDMagazzino", IDRow).Value)
                    ID_Articolo = ToInt(dgDettagli.Rows(IDRow).Cells(nCol_IDarticolo).Value)

                    dgDettagli.Rows(IDRow).DefaultCellStyle.BackColor = Color.White

                    ' Rows without an article skip the warehouse dialog and the stock refresh.
                    If ID_Articolo <> 0 Then

                        Dim frmMod As New frmModMagazzini
                        frmMod.Owner = Me
                        frmMod.Inizializza(Me, intIDmag, IDRow)
                        frmMod.ShowDialog()

                        'Aggiornamento giacenza in riga
                        Dim taglia As String = ""
                        Dim colore As String = ""
                        Dim seriale As String = ""
                        Dim lotto_dataOraScadenza As Date? = Nothing
                        Dim lotto_dataOraProduzione As Date? = Nothing
                        Dim intIDDeposito As Integer = 0
                        Dim intIDMagazzino As Integer = 0

                        ' The row is read again after ShowDialog because frmModMagazzini was given
                        ' this row and may have changed its warehouse. Values read before the
                        ' dialog would compute stock for the old warehouse.
                        intIDMagazzino = ToInt(dgDettagli("colIDMagazzino", IDRow).Value)
                        ID_Articolo = ToInt(dgDettagli(nCol_IDarticolo, IDRow).Value)
                        intIDTipologiaArt = ToInt(dgDettagli(nCol_IDTipologiaArt, IDRow).Value)

                        'Ticket82633
                        taglia = ToStr(dgDettagli(ncol_Taglia, IDRow).Value)
                        colore = ToStr(dgDettagli(ncol_Colore, IDRow).Value)
                        seriale = ToStr(dgDettagli(nCol_SerialeLotto, IDRow).Value)

                        lotto_dataOraScadenza = ToDateN(dgDettagli(ncol_DataScadLotto, IDRow).Value)
                        lotto_dataOraProduzione = ToDateN(dgDettagli(nCol_DataProdLotto, IDRow).Value)

                        'Ticket83212
                        intIDDeposito = 0
                        dgDettagli("colIDMagazzino", IDRow).Value = intIDMagazzino

                        'bugFixing Ticket #81462 
                        dgDettagli(ncol_Giacenza, IDRow).Value = ModSQL_MOvimentazione.SQL_RicavaGiacenzaArticoloPerTipologiaArt(ID_Articolo, intIDMagazzino, intIDTipologiaArt, taglia, colore, seriale, lotto_dataOraScadenza, lotto_dataOraProduzione, intIDDeposito, 0)

                    End If

                End If
            End If


        Catch ex As Exception
            ' Any error from the dialogs or queries is shown, and the row-edit flag is cleared so
            ' the grid is not left in edit state.
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
            bitmodificaInRiga = False
            Exit Sub
        End Try
    End Sub

#Region "ALLEGATI"
    ''' <summary>
    ''' Rebuilds the attachments grid from TabFileAllegati rows with NomeTabella "TabDocumenti" and
    ''' IDTabella equal to the current document ID. Insert and delete call it again after changing
    ''' the table, and clearing the grid first keeps repeated calls from duplicating rows.
    ''' </summary>
    Public Sub Tab_FileAllegati()
        Dim IDtabella As Integer
        Dim j As Integer
        Dim dsAllegati As DataSet
        Dim strSql As String
        Dim indiceAll As Integer = 0
        Dim IDAll As Integer
        Dim Percorso As String
        Dim NomeFile As String
        Dim NomeTabella As String
        Dim IDtab As Integer
        Dim blnExpInFattPA As Boolean
        ' With no document ID in txtIDBolla, the grid is left as it is.
        If Len2(txtIDBolla.Text) = 0 Then Exit Sub

        ' Non-numeric text makes Convert.ToInt32 throw, and this method has no handler, so the
        ' error reaches its caller.
        IDtabella = System.Convert.ToInt32(txtIDBolla.Text)
        dgFileAllegati.Rows.Clear()
        indiceAll = 0

        strSql = ""
        strSql = "SELECT * FROM TabFileAllegati WHERE IDTabella = '" & IDtabella & "'" & " AND NomeTabella = '" & "TabDocumenti" & "'"


        dsAllegati = cl._DataSet(strSql, "TabFileAllegati")

        'Trovo l'indice a partire dal quale aggiungo le righe;
        For j = 0 To dsAllegati.Tables(0).Rows.Count - 1

            IDAll = dsAllegati.Tables(0).Rows(j)("IDallegato")
            Percorso = dsAllegati.Tables(0).Rows(j)("Percorso").ToString
            NomeFile = dsAllegati.Tables(0).Rows(j)("NomeFile").ToString
            NomeTabella = dsAllegati.Tables(0).Rows(j)("NomeTabella").ToString
            IDtab = dsAllegati.Tables(0).Rows(j)("IDTabella")


            ' A NULL export flag shows as an unticked box.
            If dsAllegati.Tables(0).Rows(j)("EsportaInFattPA") Is DBNull.Value Then
                blnExpInFattPA = False
            Else
                blnExpInFattPA = dsAllegati.Tables(0).Rows(j)("EsportaInFattPA")
            End If

            ' RowCount is read before Add, so it equals the index of the row about to be added.
            ' For example, with 2 rows the new row is index 2.
            indiceAll = dgFileAllegati.RowCount
            dgFileAllegati.Rows.Add()
            dgFileAllegati.Item("col_IDallegato", indiceAll).Value = IDAll
            dgFileAllegati.Item("col_Percorso", indiceAll).Value = Percorso
            dgFileAllegati.Item("col_NomeFile", indiceAll).Value = NomeFile
            dgFileAllegati.Item("col_NomeTabella", indiceAll).Value = NomeTabella
            dgFileAllegati.Item("col_IDTabella", indiceAll).Value = IDtab
            dgFileAllegati.Item("col_ExpInFattPA", indiceAll).Value = blnExpInFattPA
            indiceAll = indiceAll + 1


        Next
    End Sub
    ''' <summary>
    ''' Clicking the export column toggles that attachment's export flag. Clicking any other column
    ''' previews the file. Each click first restores the browser view with an empty page.
    ''' </summary>
    Private Sub dgFileAllegati_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgFileAllegati.CellClick
        Try
            PictureBox1.Visible = False
            WebBrowser1.Visible = True
            WebBrowser1.Navigate("")
            ' An empty grid has no row to read, so the handler stops here.
            If dgFileAllegati.RowCount = 0 Then Exit Sub
            Dim dgcolumn As Integer = dgFileAllegati.CurrentCell.ColumnIndex

            Dim PathFileName As String
            Dim Path As String
            Dim NomeFile As String
            Dim colExpInFattPA As Integer
            Dim blnExpInFattura As Boolean
            Dim IDallegato As Integer

            colExpInFattPA = ModuloFunzioniVarie2.FnumCol(dgFileAllegati, "col_ExpInFattPA")

            ' Flag and ID are read before the branch. Any exception on a data row ends this handler
            ' with a message.
            blnExpInFattura = dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value
            IDallegato = dgFileAllegati.Item("col_IDallegato", e.RowIndex).Value

            ' The grid cell is flipped after the table row is updated. The table row is updated
            ' only when Registra is False; when it is True, the change lives only in the grid.
            ' Insert and delete follow the same Registra rule.
            If dgcolumn = colExpInFattPA Then
                Dim intRiga As Integer = dgFileAllegati.CurrentRow.Index

                If blnExpInFattura = False Then
                    If Not Registra Then
                        cl.UpdateQuery("UPDATE TabFileAllegati SET [EsportaInFattPA] = 'True' WHERE IDallegato = '" & IDallegato & "'", Nothing)
                    End If
                    dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value = True
                Else
                    If Not Registra Then
                        cl.UpdateQuery("UPDATE TabFileAllegati SET [EsportaInFattPA] = 'False' WHERE IDallegato = '" & IDallegato & "'", Nothing)
                    End If
                    dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value = False
                End If

            Else
                Path = dgFileAllegati.Item("col_Percorso", e.RowIndex).Value
                NomeFile = dgFileAllegati.Item("col_NomeFile", e.RowIndex).Value
                ' Folder and file name are joined with a backslash. The same join is used by the
                ' open button.
                PathFileName = Path & "\" & NomeFile
                Dim estensione As String
                ' The extension is taken from the full path, stripped of its dot and lowercased,
                ' so "Scan.PDF" gives "pdf".
                estensione = ModuloFunzioniVarie2.RicavaEstensioneFileDaPATH_NomeFile(Path & "\" & NomeFile)
                estensione = estensione.Replace(".", "")
                estensione = estensione.ToLower
                ' PDF, text, JPEG, GIF and PNG files are shown in the WebBrowser.
                If estensione = "pdf" Or estensione = "txt" Or estensione = "jpg" Or estensione = "gif" Then
                    AnteprimaFIle(PathFileName)

                ElseIf estensione = "png" Then
                    AnteprimaFIle(PathFileName)

                ElseIf estensione = "docx" Or estensione = "doc" Then

                    ' Word files and every other extension get no preview: the picture box
                    ' replaces the browser, which is blanked.
                    PictureBox1.Visible = True
                    WebBrowser1.Visible = False
                    WebBrowser1.Navigate("about:blank")

                Else


                    PictureBox1.Visible = True
                    WebBrowser1.Visible = False
                    WebBrowser1.Navigate("about:blank")

                End If

            End If
        Catch ex As Exception
            If e.RowIndex >= 0 Then MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try
    End Sub
    ''' <summary>
    ''' Previews a file by navigating the WebBrowser to its path. An empty path or empty grid does
    ''' nothing, and any navigation error switches to the picture box.
    ''' </summary>
    Public Sub AnteprimaFIle(ByVal strPathFileName As String)
        Try
            If strPathFileName.Length = 0 Then Exit Sub
            If dgFileAllegati.Rows.Count = 0 Then Exit Sub
            WebBrowser1.Navigate(strPathFileName)
        Catch ex As Exception
            PictureBox1.Visible = True 'Immagine
            WebBrowser1.Visible = False 'Document
            WebBrowser1.Navigate("")
        End Try
    End Sub
    Private Sub btnApriAllegato_Click(sender As Object, e As EventArgs) Handles btnApriAllegato.Click
        If dgFileAllegati.Rows.Count = 0 Then Exit Sub
        ' The file opened is the grid's current row, not necessarily the last clicked one.
        Dim intRiga As Integer = dgFileAllegati.CurrentRow.Index

        Dim Path As String = dgFileAllegati.Item("col_Percorso", intRiga).Value
        Dim NomeFile As String = dgFileAllegati.Item("col_NomeFile", intRiga).Value
        Dim PathFileName As String

        PathFileName = Path & "\" & NomeFile
        ApriFileSelezionato(PathFileName)

    End Sub

    ''' <summary>
    ''' The existence check comes first, so a missing file is reported with its full path.
    ''' Process.Start then opens it with the program Windows associates with its type, and any
    ''' failure there is reported as having no associated application.
    ''' </summary>
    Public Sub ApriFileSelezionato(ByVal strPathFile As String)
        Try
            If Not System.IO.File.Exists(strPathFile) Then
                MessageBoxAutoClose.Show("Il file nel percorso " & strPathFile & vbCrLf & "non esiste!", "Attenzione")
                Exit Sub
            End If
            Process.Start(strPathFile)
        Catch ex As Exception
            MessageBoxAutoClose.Show("Nessuna applicazione associata al file specificato", "Attenzione")
        End Try
    End Sub

    Private Sub btnInsAllegato_Click(sender As Object, e As EventArgs) Handles btnInsAllegato.Click
        SelezionaEInserisciAllegato()

    End Sub

    ''' <summary>
    ''' Picks a file and splits its path into folder and name. When Registra is False, the file is
    ''' copied (or not) according to the configured path type, recorded in TabFileAllegati and the
    ''' grid reloaded. When Registra is True, only an unsaved grid row is added.
    ''' </summary>
    Public Sub SelezionaEInserisciAllegato()
        ' Outside Registra mode the document ID is converted before the dialog opens, so a
        ' non-numeric txtIDBolla raises an error even before a file is chosen.
        Dim IDBolla As Integer = If(Registra, 0, System.Convert.ToInt32(txtIDBolla.Text))


        With OpenFileDialog1
            .FileName = ""
            .Filter = "All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Seleziona File"
        End With


        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim strPathFileName As String
            Dim strPath As String
            Dim strFileName As String
            Dim lngLunghFile As Integer
            Dim lngLunghPath As Integer

            Try
                strPathFileName = OpenFileDialog1.FileName
                strFileName = OpenFileDialog1.SafeFileName
                Dim lnngLunghStrToAllegati As Integer = strPathFileName.Length
                lngLunghFile = strFileName.Length

                ' The folder length is the full length minus the name length. For example,
                ' "C:\Doc\a.pdf" (12 chars) and "a.pdf" (5) give 7. Remove(6, 6) then drops
                ' "\a.pdf", leaving "C:\Doc" without its trailing backslash.
                lngLunghPath = lnngLunghStrToAllegati - lngLunghFile

                strPath = OpenFileDialog1.FileName.Remove(lngLunghPath - 1, lngLunghFile + 1)

                If strPathFileName = Nothing Then
                    Exit Sub
                End If


            Catch ex As Exception
                ' Errors while splitting the path are passed up to the button handler.
                Throw ex
            End Try


            Dim indRiga As Integer

            If Not Registra Then

                Dim strSorgentePath As String
                ' "NoCopia" registers the file where it already is. "Locale" and "Personalizzato"
                ' first copy it into an archive folder and register that folder. Any other value
                ' registers nothing, though the grid is still reloaded.
                Dim tipologiaPath As String = _tipologiaPathDocumenti()

                If tipologiaPath <> "NoCopia" Then
                    If tipologiaPath = "Locale" Then

                        'Costruisce il percorso locale degli allegati
                        strSorgentePath = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\" & "AllegatiDoc"

                        'Se il percorso impostato non esiste, lo crea
                        If Not System.IO.Directory.Exists(strSorgentePath) Then
                            System.IO.Directory.CreateDirectory(strSorgentePath)
                        End If

                        'Se il percorso del file non è vuoto e il file non esiste nella sottocartella Locale
                        If Not Len2(strPath) = 0 Then
                            ' A file of the same name already in the archive is not replaced. A file
                            ' from another folder is copied under a free name, which is then
                            ' registered; one picked in the archive folder is registered as it is.
                            strFileName = CopiaAllegatoInCartella(strPath, strSorgentePath, strFileName)
                        End If

                        'Registra Allegato 
                        Sql_RegistraFileAllegato(strSorgentePath, strFileName, "TabDocumenti", IDBolla, False)

                    ElseIf tipologiaPath = "Personalizzato" Then

                        ' The destination folder comes from _pathAllegatoDocumenti and is created
                        ' if missing, as in the local case.
                        strSorgentePath = _pathAllegatoDocumenti()

                        'Se il percorso impostato non esiste, lo crea
                        If Not System.IO.Directory.Exists(strSorgentePath) Then
                            System.IO.Directory.CreateDirectory(strSorgentePath)
                        End If

                        'Se il percorso del file non è vuoto e il file non esiste nella cartella di destinazione
                        If Not Len2(strPath) = 0 Then
                            strFileName = CopiaAllegatoInCartella(strPath, strSorgentePath, strFileName)
                        End If

                        'Registra Allegato 
                        Sql_RegistraFileAllegato(strSorgentePath, strFileName, "TabDocumenti", IDBolla, False)
                    End If

                Else
                    'Registra Allegato 
                    Sql_RegistraFileAllegato(strPath, strFileName, "TabDocumenti", IDBolla, False)
                End If

                Me.Tab_FileAllegati()
                ' After the reload, the last grid row, column 1, becomes current.
                indRiga = dgFileAllegati.RowCount - 1
                dgFileAllegati.CurrentCell = dgFileAllegati.Item(1, indRiga)
            Else

                ' The unsaved row gets IDallegato 0 and IDTabella 0 and keeps the original folder.
                ' Nothing is copied or written to the database here.
                Dim IndexRiga As Integer = dgFileAllegati.RowCount
                dgFileAllegati.Rows.Add()
                dgFileAllegati.Item("col_IDallegato", IndexRiga).Value = 0
                dgFileAllegati.Item("col_Percorso", IndexRiga).Value = strPath
                dgFileAllegati.Item("col_NomeFile", IndexRiga).Value = strFileName
                dgFileAllegati.Item("col_NomeTabella", IndexRiga).Value = "TabDocumenti"
                dgFileAllegati.Item("col_IDTabella", IndexRiga).Value = 0
                dgFileAllegati.Item("col_ExpInFattPA", IndexRiga).Value = False
                IndexRiga = IndexRiga + 1
            End If
        End If
    End Sub


    Private Sub btnDelAllegato_Click(sender As Object, e As EventArgs) Handles btnDelAllegato.Click
        ' After deleting, the preview returns to the empty browser view.
        ELiminaAllegatoInTab()
        PictureBox1.Visible = False
        WebBrowser1.Visible = True
        WebBrowser1.Navigate("")
    End Sub
    ''' <summary>
    ''' Deletes the selected attachments after one confirmation. When Registra is False, rows are
    ''' deleted from TabFileAllegati by IDallegato and the grid reloaded; otherwise only grid rows
    ''' are removed. Any error is shown in a message.
    ''' </summary>
    Public Sub ELiminaAllegatoInTab()
        Try


            If dgFileAllegati.RowCount = 0 Then Exit Sub
            Dim IDtabella As Integer = 0
            Integer.TryParse(txtIDBolla.Text, IDtabella)
            Dim intRiga As Integer
            'gestione righe selezionate
            Dim RigaSel As New Collection

            Dim IDarti As Integer


            RigaSel.Clear()


            ' The collection holds grid indexes only; the attachment IDs are read later from these
            ' rows.
            For Each ri As DataGridViewRow In dgFileAllegati.SelectedRows
                intRiga = ri.Index
                RigaSel.Add(intRiga)
            Next

            If RigaSel.Count = 0 Then Exit Sub

            ' With one selected row, intRiga still holds that row's index from the loop.
            If RigaSel.Count = 1 Then

                If MessageBox.Show("Confermi Eliminazione Allegato?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    If Not Registra Then
                        IDarti = dgFileAllegati.Item("col_IDallegato", intRiga).Value
                        cl.UpdateQuery("DELETE FROM TabFileAllegati WHERE IDallegato =" & "'" & IDarti & "'", Nothing)
                        Me.Tab_FileAllegati()
                    Else
                        dgFileAllegati.Rows.RemoveAt(intRiga)
                    End If

                Else
                    RigaSel.Clear()
                    Exit Sub

                End If
            Else
                ' Indexes are sorted and processed from highest to lowest. Removing a grid row
                ' shifts every row below it up by one, so removing rows 1 then 3 in ascending
                ' order would hit what used to be row 4.
                If MessageBox.Show("Procedere con l'eliminazione delle " & RigaSel.Count & " voci selezionate?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    'ciclo elimina righe selezionate, dall'ultima alla prima
                    Dim indiciSelezionati As New List(Of Integer)
                    For Each indice As Object In RigaSel
                        indiciSelezionati.Add(CInt(indice))
                    Next
                    indiciSelezionati.Sort()
                    indiciSelezionati.Reverse()

                    For Each indice As Integer In indiciSelezionati

                        If Not Registra Then
                            IDarti = dgFileAllegati.Item("col_IDallegato", indice).Value
                            cl.UpdateQuery("DELETE FROM TabFileAllegati WHERE IDallegato =" & "'" & IDarti & "'", Nothing)
                        Else
                            dgFileAllegati.Rows.RemoveAt(indice)
                        End If

                    Next

                    ' In the database case the grid is reloaded once, after all deletes, so the
                    ' indexes stay valid throughout the loop.
                    If Not Registra Then Me.Tab_FileAllegati()

                Else
                    RigaSel.Clear()
                    Exit Sub
                End If
            End If

            RigaSel.Clear()
        Catch ex As Exception
            MessageBoxAutoClose.Show("Errore in: Sub btnElimina_Click" & vbCrLf & ex.Message, "Attenzione")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Opens the current row's folder (col_Percorso) with Process.Start, which shows it in the
    ''' Windows file explorer. Errors are shown in a message.
    ''' </summary>
    Private Sub btnVIsPercorso_Click(sender As Object, e As EventArgs) Handles btnVIsPercorso.Click
        Try
            If dgFileAllegati.RowCount = 0 Then Exit Sub

            Dim dgcolumn As Integer = dgFileAllegati.CurrentCell.ColumnIndex
            Dim intRiga As Integer = dgFileAllegati.CurrentRow.Index

            Process.Start(dgFileAllegati.Item("col_Percorso", intRiga).Value.ToString)
        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
            Exit Sub
        End Try
    End Sub
#End Region

End Class
