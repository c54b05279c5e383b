Imports System.IO
Imports System.Data.SqlClient
Imports System.Globalization
Imports ClosedXML.Excel
Imports System.Data.Odbc
Imports System.Text
Imports System.Web.Services.Description

Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Files a purchase invoice's attachments, edits its detail rows and prints barcode labels for
    ''' the items on it. Attachment rows in dgFileAllegati are copied or left in place depending on
    ''' the mode from _tipologiaPathDocumenti, then each is inserted into TabFileAllegati against
    ''' the ID in txtIDFattura, and Tab_FileAllegati reloads the grid afterwards. Detail-row edits
    ''' write a display text plus a hidden ID into dgDettagli and recompute stock on hand through
    ''' SQL_RicavaGiacenzaArticoloPerTipologiaArt, while buttons move rows or insert blank rows
    ''' tagged with type 99. Label printing either feeds every article row to StampaEtichettePOS or
    ''' builds a DataTable of distinct barcodes, using the shared _ArrayBarcode list as its
    ''' duplicate filter, so that list must be cleared before each build. Changes to the supplier
    ''' invoice number or the date re-run SQL_VerifEsistFatturaFornitore and recolour
    ''' lblNumFattForn.
    ''' </summary>
    Public Sub LeggiFileAllegatiInDgERegistra()
        ' Returns before any database work, so the attachment grid is not reloaded either.
        If dgFileAllegati.Rows.Count = 0 Then Exit Sub
        Dim strPathCartellaDefault As String = cl.sqlScalar_str("SELECT PathCartellaAllegatiDoc FROM TAB_PARAMETRI").ToString
        Dim strPercorso As String
        Dim strNomeFileOrigine As String
        Dim strNomeTabella As String
        Dim bitExportaInFattPA As Boolean
        Dim newPathCartellaAllegati As String
        ' Convert.ToInt32 throws a FormatException when txtIDFattura is empty or not numeric, so
        ' the document needs an ID before attachments can be filed. Every attachment row is
        ' registered against this one ID.
        Dim intIDDoc As Integer = Convert.ToInt32(txtIDFattura.Text)

        For i As Integer = 0 To dgFileAllegati.RowCount - 1
            strPercorso = dgFileAllegati.Item("col_Percorso", i).Value.ToString
            strNomeFileOrigine = dgFileAllegati.Item("col_NomeFile", i).Value.ToString
            strNomeTabella = dgFileAllegati.Item("col_NomeTabella", i).Value.ToString
            bitExportaInFattPA = dgFileAllegati.Item("col_ExpInFattPA", i).Value

            ' NoCopia registers the file's original folder. Locale and Personalizzato copy the
            ' file into a target folder and register that folder instead. Any other value matches
            ' no case, so the row is neither copied nor registered.
            Select Case _tipologiaPathDocumenti()
                Case "NoCopia"
                    Sql_RegistraFileAllegato(strPercorso, strNomeFileOrigine, strNomeTabella, intIDDoc, bitExportaInFattPA)
                Case "Locale"
                    'ripristino il pathdefault ogni volta che passa in questo ciclo
                    newPathCartellaAllegati = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiDoc"
                    If Not System.IO.Directory.Exists(newPathCartellaAllegati) Then
                        System.IO.Directory.CreateDirectory(newPathCartellaAllegati)
                    End If

                    'COPIO IL FILE SELEZIONATO NELLA NUOVA CARTELLA e registro il documento nel db
                    If Len2(strPercorso) <> 0 Then
                        'prima di registrare verifico che il file non sia già stato copiato nel percorso
                        strNomeFileOrigine = CopiaAllegatoInCartella(strPercorso, newPathCartellaAllegati, strNomeFileOrigine)
                    End If
                    Sql_RegistraFileAllegato(newPathCartellaAllegati, strNomeFileOrigine, strNomeTabella, intIDDoc, bitExportaInFattPA)
                Case "Personalizzato"
                    'recupro il percorso allegati
                    newPathCartellaAllegati = _pathAllegatoDocumenti()

                    If Not System.IO.Directory.Exists(newPathCartellaAllegati) Then
                        System.IO.Directory.CreateDirectory(newPathCartellaAllegati)
                    End If

                    'COPIO IL FILE SELEZIONATO NELLA NUOVA CARTELLA e registro il documento nel db
                    If Len2(strPercorso) <> 0 Then
                        'prima di registrare verifico che il file non sia già stato copiato nel percorso
                        strNomeFileOrigine = CopiaAllegatoInCartella(strPercorso, newPathCartellaAllegati, strNomeFileOrigine)
                    End If
                    Sql_RegistraFileAllegato(newPathCartellaAllegati, strNomeFileOrigine, strNomeTabella, intIDDoc, bitExportaInFattPA)
            End Select
        Next

        'UPDATE DATA GRID FILE ALLEGATI
        Tab_FileAllegati()
    End Sub

    ''' <summary>
    ''' Inserts one TabFileAllegati row that links a folder and file name to the record IDTabella of
    ''' table NomeTabella, with its e-invoice export flag. The values are passed as parameters, so
    ''' quotes in paths or names need no escaping. Each call opens its own connection, and the Using
    ''' block disposes it even when ExecuteNonQuery throws.
    ''' </summary>
    Public Sub Sql_RegistraFileAllegato(ByVal strPercorso As String, ByVal strNomeFileOrigine As String, ByVal NomeTabella As String, ByVal intIDDoc As Integer, ByVal bitRxpInFattPA As Boolean)
        Dim strSQL As String

        strSQL = "INSERT INTO TabFileAllegati ([Percorso], [NomeFile], [NomeTabella], [IDTabella], [EsportaInFattPA]) VALUES (@Percorso, @NomeFile, @NomeTabella, @IDTabella, @EsportaInFattPA) "

        Using connection As New SqlConnection(DB_connessione.GetConnectionString())

            Dim command As New SqlCommand(strSQL, connection)
            command.Parameters.AddWithValue("@Percorso", strPercorso)
            command.Parameters.AddWithValue("@NomeFile", strNomeFileOrigine)
            command.Parameters.AddWithValue("@NomeTabella", NomeTabella)
            command.Parameters.AddWithValue("@IDTabella", intIDDoc)
            command.Parameters.AddWithValue("@EsportaInFattPA", bitRxpInFattPA)

            connection.Open()
            Dim rowsAffected As Integer = command.ExecuteNonQuery()
            ' The affected-row count only goes to the console and is not returned, so callers
            ' learn of a failure only through an exception.
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            connection.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Opens FormAggPath modally, owned by this form, with the folder name "AllegatiDoc".
    ''' </summary>
    Private Sub lnk_visPathPredefinito_Click(sender As Object, e As EventArgs) Handles lnk_visPathPredefinito.Click
        Dim frm As New FormAggPath
        frm.Owner = Me
        frm.NomeCartella = "AllegatiDoc"
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the attachment folder with Process.Start, which hands a directory path to the shell.
    ''' The folder is created first so a fresh archive still opens.
    ''' </summary>
    Private Sub lnk_ApriCartellaPredef_Click(sender As Object, e As EventArgs) Handles lnk_ApriCartellaPredef.Click
        Dim path As String

        Try
            'gestione acquisizione dati in basea tipo di archivio Locale o Personalizzato
            Select Case _tipologiaPathDocumenti()
                Case "Locale"
                    path = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiDoc"
                Case "Personalizzato"
                    ' In Personalizzato mode the folder is read straight from
                    ' TAB_PARAMETRI.PathCartellaAllegatiDoc, while the registration loop takes it
                    ' from _pathAllegatoDocumenti.
                    path = cl.sqlScalar_str("SELECT PathCartellaAllegatiDoc FROM TAB_PARAMETRI").ToString
            End Select


            If Not System.IO.Directory.Exists(path) Then
                System.IO.Directory.CreateDirectory(path)
            End If

            Process.Start(path)

        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try

    End Sub

    ''' <summary>
    ''' Returns False after a warning when no payment method is chosen, or when the first instalment
    ''' row has no method and is not a down payment. Callers can use the result to stop further
    ''' processing.
    ''' </summary>
    Function TipologiaPagamenti_Inserita() As Boolean
        If Len2(cmbPagamento.Text) = 0 Then
            MessageBoxAutoClose.Show("Attenzione!! Non è stata scelta la modalità di pagamento!" & vbCrLf &
                                     "Selezionarla dal menù a tendina e rigenerare i pagamenti " &
                                     "nella scheda: Scadenze Pagamenti", "Attenzione")
            Return False
        Else

            ' Only the first instalment row is checked, and an empty schedule passes.
            If dgRatePagamenti.RowCount <> 0 Then
                ' Example: method ID 0 with dgAcconto False gives the warning, while method ID 0
                ' with dgAcconto True passes. And evaluates both cells in every case.
                If dgRatePagamenti.Item("dgIDModPagamento", 0).Value = 0 And dgRatePagamenti.Item("dgAcconto", 0).Value = False Then
                    MessageBoxAutoClose.Show("Attenzione!! Non è stata scelta la modalità di pagamento!" & vbCrLf &
                                     "Selezionarla dal menù a tendina " & vbCrLf &
                                     "e rigenerare i pagamenti nella scheda: Scadenze Pagamenti.", "Attenzione")
                    Return False
                End If
            End If

            Return True
        End If
    End Function

    ''' <summary>
    ''' Sets the warehouse of detail row numRiga, then recalculates that row's stock on hand for the
    ''' new warehouse. Indexes outside the grid and the new-row placeholder are ignored, and any
    ''' error is shown in a message instead of reaching the caller.
    ''' </summary>
    Public Sub ModificaMagazzinoInDg(ByVal intIDMag As Integer, ByVal Descriz As String, ByVal numRiga As Integer)
        Try
            If numRiga < 0 OrElse numRiga >= dgDettagli.Rows.Count Then Return
            If dgDettagli.Rows(numRiga).IsNewRow Then Return

            Dim intIDTipologia As Integer = 0
            Dim intIDVar As Integer = 0
            Dim intIDArt As Integer = 0
            Dim strTaglia As String = ""
            Dim strColore As String = ""
            Dim strLotto As String = ""
            Dim ddtScad As Date? = Nothing
            Dim ddtProd As Date? = Nothing

            ' Helper locali per leggere valori da DBNull
            Dim NzInt As Func(Of Object, Integer) = Function(valore)
                Dim intVal As Integer
                If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
                Try
                    intVal = System.Convert.ToInt32(valore)
                Catch
                    intVal = 0
                End Try
                Return intVal
            End Function
            Dim NzStr As Func(Of Object, String) = Function(valore)
                Dim r As String
                If valore Is Nothing OrElse valore Is DBNull.Value Then Return ""
                ' Trimmed so that " M " matches the same size as "M".
                r = (System.Convert.ToString(valore)).Trim()
                Return r
            End Function
            ' NzDate returns Nothing for blank input, for unparsable text and for any date before
            ' year 1753. Otherwise it keeps only the date part, dropping the time.
            Dim NzDate As Func(Of Object, Date?) = Function(valore)
                                                       ' 1) Già Date
                                                       If valore Is Nothing OrElse valore Is DBNull.Value Then Return Nothing
                                                       If TypeOf valore Is DateTime Then
                                                           Dim dtSafe As DateTime = CType(valore, DateTime)
                                                           If dtSafe.Year < 1753 Then Return Nothing
                                                           Return dtSafe.Date
                                                       End If
                                                       ' 2) Testuale: normalizza e prova formati
                                                       Dim nwStr As String = (System.Convert.ToString(valore)).Trim()
                                                       ' Blank text and the separator-only patterns listed
                                                       ' count as no date, before any parsing is tried.
                                                       If nwStr = "" OrElse nwStr = "  /  /" OrElse nwStr = "/  /" Then Return Nothing
                                                       ' 2a) Try Exact
                                                       Dim dt As DateTime
                                                       ' Exact formats are tried first under the it-IT
                                                       ' culture, day first, so "05/03" reads as 5 March
                                                       ' and not 3 May.
                                                       If DateTime.TryParseExact(nwStr, {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "d-M-yyyy", "yyyy-MM-dd", "yyyyMMdd"}, CultureInfo.GetCultureInfo("it-IT"), DateTimeStyles.None, dt) Then
                                                           If dt.Year < 1753 Then Return Nothing
                                                           Return dt.Date
                                                       End If
                                                       ' 2b) Fallback Parse cultura corrente
                                                       If DateTime.TryParse(nwStr, dt) Then
                                                           If dt.Year < 1753 Then Return Nothing
                                                           Return dt.Date
                                                       End If
                                                       Return Nothing
                                                   End Function

            ' --- Aggiorna cella visibile ---
            ' aggiorno la combo nella dgDettagli
            If intIDMag = 0 Then
                dgDettagli.Item(nCol_Magazzino, numRiga).Value = "Magazzino  (Apri...)"
            Else
                dgDettagli.Item(nCol_Magazzino, numRiga).Value = Descriz & "  (Apri...)"
            End If

            ' The stock query below uses this hidden ID, not the display text.
            dgDettagli.Item("colIDMagazzino", numRiga).Value = intIDMag

            ' --- Legge i campi chiave una sola volta ---
            intIDTipologia = NzInt(dgDettagli.Item(nCol_IDTipologiaArt, numRiga).Value)
            ' The variant ID is fixed at 0 on this path, so the stock lookup gets no variant from
            ' the row.
            intIDVar = 0
            intIDArt = NzInt(dgDettagli.Item(nCol_IDarticolo, numRiga).Value)
            strTaglia = NzStr(dgDettagli.Item(ncol_Taglia, numRiga).Value)
            strColore = NzStr(dgDettagli.Item(ncol_Colore, numRiga).Value)
            strLotto = NzStr(dgDettagli.Item(nCol_SerialeLotto, numRiga).Value)
            ddtScad = NzDate(dgDettagli.Item(ncol_DataScadLotto, numRiga).Value)
            ddtProd = NzDate(dgDettagli.Item(nCol_DataProdLotto, numRiga).Value)
            ' --- Giacenza disponibile (nuova firma con data produzione) ---

            ' --- Aggiorna cella grid ---

            dgDettagli(ncol_Giacenza, numRiga).Value = SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDArt,
                        intIDMag, intIDTipologia, strTaglia, strColore, strLotto, ddtScad, ddtProd, intIDVar, 0)

        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try
    End Sub
    ''' <summary>
    ''' Same display-and-ID pattern for the account type, but without a bounds check, so an invalid
    ''' numRiga throws to the caller.
    ''' </summary>
    Public Sub ModificaTipoContoInDg(ByVal intID As Integer, ByVal Descriz As String, ByVal numRiga As Integer)
        If intID = 0 Then
            dgDettagli.Item(ncol_TipoConto, numRiga).Value = "Tipo di Conto  (Apri...)"
        Else
            dgDettagli.Item(ncol_TipoConto, numRiga).Value = Descriz & "  (Apri...)"
        End If
        dgDettagli.Item(nCol_IDTipoConto, numRiga).Value = intID
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Moves the current row up by removing the DataGridViewRow object and inserting the same
    ''' object one index higher. The Remove and Insert calls raise RowsRemoved and RowsAdded, so the
    ''' row counter is refreshed on each move.
    ''' </summary>
    Private Sub btnSpostaRigaSu_Click(sender As Object, e As EventArgs) Handles btnSpostaRigaSu.Click

        ' Nothing is moved without rows or without a selected cell. The first row cannot move up.
        If dgDettagli.Rows.Count = 0 Then Exit Sub

        If dgDettagli.SelectedCells.Count = 0 Then
            MessageBoxAutoClose.Show("Selezionare la riga da spostare", "Attenzione")
            Exit Sub
        End If
        Dim currentRowIndex As Integer = dgDettagli.CurrentCell.RowIndex

        If currentRowIndex > 0 Then
            ' Full-row selection is turned on only while the moved row is highlighted, then set
            ' back to RowHeaderSelect.
            dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Dim selectedRow As DataGridViewRow = dgDettagli.Rows(currentRowIndex)

            ' Sposta la riga verso l'alto
            dgDettagli.Rows.Remove(selectedRow)
            dgDettagli.Rows.Insert(currentRowIndex - 1, selectedRow)

            ' Seleziona la riga spostata
            dgDettagli.Rows(currentRowIndex - 1).Selected = True

            ' The Descrizione column index is looked up by name, so reordering the columns does
            ' not change which cell gets selected.
            dgDettagli.CurrentCell = dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, currentRowIndex - 1)
            dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, currentRowIndex - 1).Selected = True
            currentRowIndex = currentRowIndex - 1
            dgDettagli.Refresh()
            dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            'deseleziono tutte le righe e seleziono solo quella nuova
            dgDettagli.CurrentRow.Selected = True

        End If
    End Sub

    ''' <summary>
    ''' Mirror of the move-up handler, shifting the current row down by one.
    ''' </summary>
    Private Sub btnSpostaRigaGiù_Click(sender As Object, e As EventArgs) Handles btnSpostaRigaGiù.Click

        If dgDettagli.Rows.Count = 0 Then Exit Sub

        If dgDettagli.SelectedCells.Count = 0 Then
            MessageBoxAutoClose.Show("Selezionare la riga da spostare", "Attenzione")
            Exit Sub
        End If
        Dim currentRowIndex As Integer = dgDettagli.CurrentCell.RowIndex

        ' Example with 5 rows: current index 2 moves to 3, while index 4, the last row, stays
        ' where it is.
        If currentRowIndex < dgDettagli.Rows.Count - 1 Then
            dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Dim selectedRow As DataGridViewRow = dgDettagli.Rows(currentRowIndex)

            ' Sposta la riga verso il basso
            dgDettagli.Rows.Remove(selectedRow)
            dgDettagli.Rows.Insert(currentRowIndex + 1, selectedRow)

            ' Seleziona la riga spostata
            dgDettagli.Rows(currentRowIndex + 1).Selected = True

            dgDettagli.CurrentCell = dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, currentRowIndex + 1)
            dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, currentRowIndex + 1).Selected = True
            currentRowIndex = currentRowIndex + 1
            dgDettagli.Refresh()
            dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            'deseleziono tutte le righe e seleziono solo quella nuova
            dgDettagli.CurrentRow.Selected = True

        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless VerificaInserimentoFornitore returns True. Every blank row it inserts
    ''' gets IDTipologiaArt 99.
    ''' </summary>
    Private Sub btnInsRigaVuota_Click(sender As Object, e As EventArgs) Handles btnInsRigaVuota.Click
        If VerificaInserimentoFornitore() = True Then

            Dim nn As Integer
            'se non ci sono righe nella griglia inserisce la prima
            If dgDettagli.Rows.Count = 0 Then
                dgDettagli.Rows.Insert(0)
                dgDettagli.Item(nCol_IDTipologiaArt, 0).Value = 99
                Exit Sub
            End If
            ' With no selection the current cell moves to the last row, so the blank row is
            ' appended. With 3 rows the current row is 2 and the new row lands at 3.
            If dgDettagli.SelectedCells.Count = 0 Then
                Dim nRighe As Integer = dgDettagli.RowCount - 1
                dgDettagli.CurrentCell = dgDettagli.Item("Descrizione", nRighe)
            End If

            nn = Convert.ToInt32(dgDettagli.CurrentRow.Index)
            ' The blank row goes right after the current row, so a current row of 1 puts it at 2
            ' and shifts the later rows down.
            dgDettagli.Rows.Insert(nn + 1)
            dgDettagli.Item(nCol_IDTipologiaArt, nn + 1).Value = 99
            dgDettagli.CurrentCell = dgDettagli.Item("Descrizione", nn + 1)
            dgDettagli.Rows(nn + 1).Selected = True

        End If
    End Sub


    ''' <summary>
    ''' Blocked while Registra is True or while the grid has no rows. Otherwise it opens the label
    ''' menu that leads to MnuStampA4 or MnuStampPerEtichette.
    ''' </summary>
    Private Sub btnEtichette_Click(sender As Object, e As EventArgs) Handles btnEtichette.Click

        If Registra = True Then
            MessageBoxAutoClose.Show("Registrare prima il documento!", "Attenzione")
            Exit Sub
        End If

        If dgDettagli.RowCount = 0 Then
            MessageBoxAutoClose.Show("Nessun articolo inserito", "Attenzione")
            Exit Sub
        End If

        ' The menu opens under the button strip: X is the button's X, and Y is Panel3's Y plus the
        ' button height, so Panel3 at 40 with a 30-pixel button gives 70.
        Dim posX As Integer = btnEtichette.Location.X
        Dim PosY As Integer = Panel3.Location.Y
        Dim altezza As Integer = btnEtichette.Height
        PosY = PosY + altezza

        ContextMenuStampaEtichette.Show(Me, posX, PosY)


    End Sub
    ''' <summary>
    ''' Sends every detail row whose IDarticolo is not 0 to StampaEtichettePOS with its quantity,
    ''' size, colour and type, then shows that form. Any exception resets the cursor and shows its
    ''' message.
    ''' </summary>
    Private Sub MnuStampA4_Click(sender As Object, e As EventArgs) Handles MnuStampA4.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim intIDMagazzino As Integer
            Dim intQuantita As Integer
            ' The date text is converted to Date implicitly. If the conversion fails, the handler
            ' ends in the Catch, which shows the error.
            Dim dataFatt As Date = dteDataFattura.Text
            If Len2(txtIDFattura.Text) <> 0 Then
                ' intIDFattura is a form-level field refreshed here from the text box, with an
                ' empty box giving 0.
                intIDFattura = txtIDFattura.Text
            Else
                intIDFattura = 0
            End If

            Dim VisEtic As New StampaEtichettePOS
            VisEtic.Owner = Me
            VisEtic._DataFattura = dataFatt
            VisEtic._IDFornitore = intIDFornitore
            VisEtic._intIDDoc = intIDFattura


            ' Called before any AggiungiEtichetta call, and the labels are added before
            ' ShowDialog.
            VisEtic.InizializzaParametriStampa()
            Dim row As DataGridViewRow
            Dim strTaglia As String
            Dim strColore As String
            Dim strTaglia_id As String
            Dim strColore_id As String
            Dim strTipoArt As String
            For i As Integer = 0 To dgDettagli.RowCount - 1
                ' Despite its name, intIDMagazzino holds the article ID read from the IDarticolo
                ' column.
                intIDMagazzino = dgDettagli.Item("IDarticolo", i).Value
                intQuantita = dgDettagli.Item("Quantità", i).Value
                strTaglia = dgDettagli.Item("Taglia", i).Value
                strColore = dgDettagli.Item("Colore", i).Value
                strTaglia_id = dgDettagli.Item("IDTaglia", i).Value
                strColore_id = dgDettagli.Item("IDColore", i).Value
                strTipoArt = dgDettagli.Item("IDTipologiaArt", i).Value

                If intIDMagazzino <> 0 Then
                    'prezzo da mettere: prezzo di vendita ifvato
                    VisEtic.AggiungiEtichetta(intIDMagazzino, Nothing, intQuantita, strTaglia, strColore, strTaglia_id, strColore_id, strTipoArt)
                End If
            Next

            Me.Cursor = Cursors.Default
            VisEtic.ShowDialog()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try
    End Sub
    ''' <summary>
    ''' Linear scan of _ArrayBarcode using an exact, case-sensitive string comparison. It keeps
    ''' scanning after a match, and an empty list gives False.
    ''' </summary>
    Public Function VerificaBarcodeInserito(strCOdiceABarre As String) As Boolean
        Dim strBarcodeinserito As String

        VerificaBarcodeInserito = False
        For Each strBarcodeinserito In _ArrayBarcode

            If strCOdiceABarre = strBarcodeinserito Then
                VerificaBarcodeInserito = True
            End If

        Next
    End Function
    ''' <summary>
    ''' Shared between VerificaBarcodeInserito and the label builder. It keeps its contents between
    ''' calls, so the builder clears it first.
    ''' </summary>
    Public _ArrayBarcode As New ArrayList
    ''' <summary>
    ''' Builds one DataTable row per distinct barcode: the article's own barcode and, for rows with
    ''' IDTipologiaArt 4, the size and colour variant barcode. nEticDaStampare copies the row
    ''' quantity. A barcode seen again is skipped, so the same article on two rows with quantities 3
    ''' and 2 gives a single entry with 3.
    ''' </summary>
    Private Sub MnuStampPerEtichette_Click(sender As Object, e As EventArgs) Handles MnuStampPerEtichette.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dsNew As New DataSet()
        Dim dt As New DataTable()

        Dim col As System.Data.DataColumn

        ' Auto-incrementing, unique and non-null, so each label row gets its own key.
        col = dt.Columns.Add("ID", System.Type.GetType("System.Int32"))
        col.AllowDBNull = False
        col.Unique = True
        col.AutoIncrement = True

        dt.Columns.Add(New DataColumn("IDArticolo", GetType(System.Int32)))
        dt.Columns.Add(New DataColumn("SelezionatoPerStampa", GetType(System.Boolean)))
        dt.Columns.Add(New DataColumn("nEticDaStampare", GetType(System.Int32)))
        dt.Columns.Add(New DataColumn("CodiceArticolo", GetType(System.String)))
        dt.Columns.Add(New DataColumn("Descrizione", GetType(System.String)))
        dt.Columns.Add(New DataColumn("Barcode", GetType(System.String)))
        dt.Columns.Add(New DataColumn("PrezzoUnitario", GetType(System.Decimal)))
        dt.Columns.Add(New DataColumn("Taglia", GetType(System.String)))
        dt.Columns.Add(New DataColumn("Colore", GetType(System.String)))
        dt.Columns.Add(New DataColumn("IDTaglia", GetType(System.String)))
        dt.Columns.Add(New DataColumn("IDColore", GetType(System.String)))
        dt.Columns.Add(New DataColumn("PrezzoAcquisto", GetType(System.Decimal)))
        Dim intIDMagazzino As Integer
        Dim intIDArticolo As String
        Dim decPrezzoUnitarioIvato As Decimal
        Dim decPrezzoAcquisto As Decimal
        Dim strArt_Codice As String
        Dim strArt_Desc As String
        Dim strArt_Barcode As String
        Dim nEticDastampare As Integer
        Dim strTaglia As String
        Dim strColore As String
        Dim strTaglia_id As Integer
        Dim strColore_id As Integer
        Dim strTipoArt As Integer
        Dim conta As Integer = 1

        'svuoto pr precauzione l'array che conterrà tutti i barcode dell'articolo da stampare
        _ArrayBarcode.Clear()

        For i As Integer = 0 To dgDettagli.RowCount - 1
            intIDMagazzino = dgDettagli.Item("IDarticolo", i).Value
            nEticDastampare = dgDettagli.Item("Quantità", i).Value

            If intIDMagazzino <> 0 Then

                ' recupero l'articolo relativo all'Id  e lo memorizzo(se il Barcode non è vuoto) nella datatable
                strTipoArt = dgDettagli.Item("IDTipologiaArt", i).Value
                strArt_Codice = dgDettagli.Item("CodArticolo", i).Value
                strArt_Desc = dgDettagli.Item("Descrizione", i).Value

                ' conta is passed in as it stands and stays 1 throughout the loop.
                decPrezzoUnitarioIvato = SQL_RicavaPrzListinoIvato(intIDMagazzino, conta)

                decPrezzoAcquisto = dgDettagli.Item("PrzUnit4dec", i).Value
                'qui ho il prezzo d'acquisto senza iva

                'aggiungo ogni volta al datatable un istanza dello stesso articolo in base alla quantità
                strTaglia = ""
                strColore = ""
                strTaglia_id = 0
                strColore_id = 0

                'verifico se il barcode negli articoli non è vuoto e lo inserico se è la volta corretta
                Dim dtScalPack As DataRow
                Dim dsScalPack As DataSet
                Dim strSQL As String
                ' Returns the rows for this article's ID, with blank size and colour columns so
                ' every entry has the same shape.
                strSQL = "SELECT IDArticolo, Barcode,'' AS Taglia, '' AS Colore, Descrizione, '' AS IDTaglia, '' AS IDColore FROM ARTICOLI WHERE IDArticolo = '" & intIDMagazzino & "'"
                dsScalPack = New DataSet
                dsScalPack = cl._DataSet(strSQL, "ARTICOLI")
                'verifico se il barcode è inserito
                For k As Integer = 0 To dsScalPack.Tables(0).Rows.Count - 1

                    strArt_Barcode = dsScalPack.Tables(0).Rows(k).Item("Barcode").ToString
                    Dim IsBarcodeInserito As Boolean = VerificaBarcodeInserito(strArt_Barcode)

                    ' Entries whose barcode is empty by Len2, or already listed in _ArrayBarcode,
                    ' are skipped.
                    If Len2(strArt_Barcode) <> 0 And IsBarcodeInserito = False Then
                        dtScalPack = dt.NewRow()

                        dtScalPack("IDArticolo") = intIDMagazzino
                        dtScalPack("SelezionatoPerStampa") = True
                        dtScalPack("nEticDaStampare") = nEticDastampare
                        dtScalPack("CodiceArticolo") = strArt_Codice
                        dtScalPack("Descrizione") = strArt_Desc
                        dtScalPack("Barcode") = strArt_Barcode
                        dtScalPack("PrezzoUnitario") = decPrezzoUnitarioIvato
                        dtScalPack("Taglia") = strTaglia
                        dtScalPack("Colore") = strColore
                        dtScalPack("IDTaglia") = strTaglia_id
                        dtScalPack("IDColore") = strColore_id
                        dtScalPack("PrezzoAcquisto") = decPrezzoAcquisto
                        ' Recording the barcode right away stops a later detail row from adding
                        ' the same barcode again.
                        _ArrayBarcode.Add(strArt_Barcode)

                        dt.Rows.Add(dtScalPack)
                    End If
                Next
                'i gestisco i casi di taglia/colore dove lì prendo dalla griglia emntre per il resto (dispositivi in pack) dal db
                If strTipoArt = 4 Then
                    strTaglia = dgDettagli.Item("Taglia", i).Value
                    strColore = dgDettagli.Item("Colore", i).Value
                    strTaglia_id = dgDettagli.Item("IDTaglia", i).Value
                    strColore_id = dgDettagli.Item("IDColore", i).Value
                    ' Text values go through Apici before they are put into the SQL string, and
                    ' the barcode returned is trimmed.
                    strArt_Barcode = Trim(cl.sqlScalar_str("SELECT Barcode FROM BARCODE_VARIANTI WHERE IDArticolo = '" & intIDMagazzino & "' AND Taglia ='" & Apici(strTaglia) & "' AND Colore= '" & Apici(strColore) & "' AND IDTaglia ='" & strTaglia_id & "'"))
                    Dim bitIsBarcodeInserito As Boolean = VerificaBarcodeInserito(strArt_Barcode)
                    If Len2(strArt_Barcode) <> 0 And bitIsBarcodeInserito = False Then
                        dtScalPack = dt.NewRow()

                        dtScalPack("IDArticolo") = intIDMagazzino
                        dtScalPack("SelezionatoPerStampa") = True
                        dtScalPack("nEticDaStampare") = nEticDastampare
                        dtScalPack("CodiceArticolo") = strArt_Codice
                        dtScalPack("Descrizione") = strArt_Desc
                        dtScalPack("Barcode") = strArt_Barcode
                        dtScalPack("PrezzoUnitario") = decPrezzoUnitarioIvato
                        dtScalPack("Taglia") = strTaglia
                        dtScalPack("Colore") = strColore
                        dtScalPack("IDTaglia") = strTaglia_id
                        dtScalPack("IDColore") = strColore_id
                        dtScalPack("PrezzoAcquisto") = decPrezzoAcquisto

                        dt.Rows.Add(dtScalPack)
                        _ArrayBarcode.Add(strArt_Barcode)
                    End If
                End If


            End If
        Next

        dsNew.Tables.Add(dt)
        Me.Cursor = Cursors.Default
        ' When no barcode was found at all, the user gets a message and nothing is printed. The
        ' cursor has already been reset.
        If dsNew.Tables(0).Rows.Count = 0 Then
            MessageBoxAutoClose.Show("Nessun Barcode associato all'articolo", "Attenzione")
            Exit Sub
        End If

        Dim dataFatt As Date = dteDataFattura.Text
        If Len2(txtIDFattura.Text) <> 0 Then
            intIDFattura = txtIDFattura.Text
        Else
            intIDFattura = 0
        End If

        ' The DataSet and its table are handed over together with the invoice date, the supplier
        ' and the document ID.
        visCreaEtichetteDaCaricoMag_CodAcquisto(Me, dsNew, dt, dataFatt, intIDFornitore, intIDFattura)


    End Sub


    ''' <summary>
    ''' RowCount includes the blank new-row placeholder when the grid allows users to add rows.
    ''' </summary>
    Public Sub TotRigheInDatagrid()
        lblNumRighe.Text = "N.voci: " & dgDettagli.RowCount
    End Sub
    ''' <summary>
    ''' Called on RowsAdded and RowsRemoved, so code-driven inserts and moves also keep the counter
    ''' up to date.
    ''' </summary>
    Private Sub dgDettagli_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles dgDettagli.RowsAdded
        Call TotRigheInDatagrid()
    End Sub

    Private Sub dgDettagli_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles dgDettagli.RowsRemoved
        Call TotRigheInDatagrid()
    End Sub
    ''' <summary>
    ''' Runs only while bitAvviaFiltro is True, and skips document type 15. A match turns the label
    ''' dark red with the "already exists" text, and no match restores the plain label.
    ''' </summary>
    Private Sub txtNumFatt_TextChanged(sender As Object, e As EventArgs) Handles txtNumFatt.TextChanged
        If bitAvviaFiltro = True Then
            If intTipoDocumento <> Enumeratore.CaricoNonFiscale Then
                Dim trovata As Boolean
                trovata = SQL_VerifEsistFatturaFornitore(False)
                If trovata = True Then
                    lblNumFattForn.Text = "N° Fatt. Esistente!"
                    lblNumFattForn.BackColor = Color.DarkRed
                Else
                    lblNumFattForn.Text = "N° Fatt. Fornitore"
                    lblNumFattForn.BackColor = Color.Transparent
                End If
            End If
        End If
    End Sub

    Private Sub lblNumFattForn_Click(sender As Object, e As EventArgs) Handles lblNumFattForn.Click

    End Sub

    ''' <summary>
    ''' Runs the same check when the date changes, but without the bitAvviaFiltro guard.
    ''' </summary>
    Private Sub dteDataFattura_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFattura.ValueChanged
        If intTipoDocumento <> Enumeratore.CaricoNonFiscale Then
            Dim trovata As Boolean
            trovata = SQL_VerifEsistFatturaFornitore(False)
            If trovata = True Then
                lblNumFattForn.Text = "N° Fatt. Esistente!"
                lblNumFattForn.BackColor = Color.DarkRed
            Else
                lblNumFattForn.Text = "N° Fatt. Fornitore"
                lblNumFattForn.BackColor = Color.Transparent
            End If
        End If
    End Sub

    ''' <summary>
    ''' The row tools are shown only on the tab named TabDettagliDocumento and hidden on every other
    ''' tab. The match is on the tab's Name, and the handler runs on the tab control's Click event.
    ''' </summary>
    Private Sub TabControl1_Click(sender As Object, e As EventArgs) Handles TabControl1.Click
        Dim strNomeControltabCorrente = TabControl1.SelectedTab.Name
        Select Case strNomeControltabCorrente
            Case "TabDettagliDocumento"
                btnColonne.Visible = True
                btnSpostaRigaSu.Visible = True
                btnSpostaRigaGiù.Visible = True
                btnInsRigaVuota.Visible = True
                btnEtichette.Visible = True
                btnElimina.Visible = True
            Case Else
                btnColonne.Visible = False
                btnSpostaRigaSu.Visible = False
                btnSpostaRigaGiù.Visible = False
                btnInsRigaVuota.Visible = False
                btnEtichette.Visible = False
                btnElimina.Visible = False
        End Select
    End Sub

End Class
