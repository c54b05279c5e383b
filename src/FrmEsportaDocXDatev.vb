Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports System.IO

''' <summary>
''' Lists TabDocumenti rows for the current company and writes the chosen ones to two
''' semicolon-separated files. The filters come from the Tipo Documento combo, a period option, the
''' per-type export options and the exported-state checkboxes. FiltraRecord drives every refresh by
''' calling DSDocExportDatev, which also stores the filter text in strCondizWhereFiltrati. The two
''' export buttons copy either that text or a per-user selection condition into strCondizWhere, and
''' EsportaDocPerDatev, EsportaAnagrafiche, EsportaDocumenti and ImpostaEsportatoATrue all read that
''' shared field. ApriTipoArchivio sets the defaults and loads the first list.
''' </summary>
Public Class FrmEsportaDocXDatev

    ''' <summary>
    ''' intIDDoc follows the row the user is on: it is set when a row is entered and when a document
    ''' is opened. intTipoDocumento keeps the type value FiltraRecord last used.
    ''' </summary>
    Dim intIDDoc As Integer, intIDCliente As Integer, intTipoDocumento As Integer
    ''' <summary>
    ''' The DataSet last bound to dgElenco. Its table is named TabDocumenti so that the grid's
    ''' DataMember can find it.
    ''' </summary>
    Dim DSElencoDocumenti As DataSet
    Dim strDescrizioneDoc As String
    ''' <summary>
    ''' Condition tails appended after the company test. Selezionati is built by
    ''' MnuEsportaSelezionati_Click and Filtrati by every DSDocExportDatev call. strCondizWhere
    ''' holds whichever of the two the last export button chose, and the export and marking routines
    ''' read only strCondizWhere.
    ''' </summary>
    Dim strCondizWhereSelezionati As String
    Dim strCondizWhereFiltrati As String
    Dim strCondizWhere As String

    ''' <summary>
    ''' Day, month and year are read once, when the form instance is created. The GiornoCorr and
    ''' MeseCorr filters compare against these, so a form left open past midnight keeps filtering on
    ''' the day it was opened.
    ''' </summary>
    Dim giornoCorr As Integer = CInt(DataNow.Day)

    Dim intMeseCorr As Integer = DataNow.Month
    Dim intAnnoCorr As Integer = DataNow.Year
    ''' <summary>
    ''' Grid column positions cached by ValorizzaNcol so that VisualizzaDoc and EliminaDoc can read
    ''' cells by index. They must be filled before either of those runs.
    ''' </summary>
    Dim nCol_StatoDocumento As Integer
    Dim nCol_IDDocumento As Integer
    Dim nCol_TipoDocumento As Integer
    Dim nCol_IDAnagrafica As Integer
    Dim nCol_Ora As Integer
    Dim nCol_CodDoc As Integer
    Dim ncol_IDCassa As String
    ''' <summary>
    ''' Emptied when the form closes.
    ''' </summary>
    Dim CollectionDocSelect As New Collection

    Private Sub FrmEsportaDocXDatev_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Icon = IconaProgramma()


    End Sub

    ''' <summary>
    ''' Caches column positions by name through FnumCol and resets the four export options to match
    ''' the Tipo Documento combo. Because DSDocExportDatev reads these checkboxes directly, running
    ''' this before FiltraRecord makes the first list in each mode include every type that mode can
    ''' export.
    ''' </summary>
    Public Sub ValorizzaNcol()
        nCol_StatoDocumento = FnumCol(dgElenco, "StatoDocumento")
        nCol_IDDocumento = FnumCol(dgElenco, "IDDocumento")
        nCol_TipoDocumento = FnumCol(dgElenco, "TipoDocumento")
        nCol_IDAnagrafica = FnumCol(dgElenco, "IDAnagrafica")
        nCol_Ora = FnumCol(dgElenco, "Ora")
        nCol_CodDoc = FnumCol(dgElenco, "CodDocumento")
        ncol_IDCassa = FnumCol(dgElenco, "IDCassa")
        ' Compares against the combo's item text. Any other text, including an empty one, takes
        ' the received-documents branch, where only the options tied to type codes 3/10 and 13 are
        ' enabled and ticked.
        If cmbTipoDoc.Text = "Documenti Emessi" Then
            opzEsportafattImmAcc.Enabled = True
            opzEsportaNC.Enabled = True
            opzEsportaRegFattcaricoMag.Enabled = False
            opzEsportaRegNC.Enabled = False
            opzEsportafattImmAcc.Checked = True
            opzEsportaNC.Checked = True
            opzEsportaRegFattcaricoMag.Checked = False
            opzEsportaRegNC.Checked = False
        Else
            opzEsportafattImmAcc.Enabled = False
            opzEsportaNC.Enabled = False
            opzEsportaRegFattcaricoMag.Enabled = True
            opzEsportaRegNC.Enabled = True
            opzEsportafattImmAcc.Checked = False
            opzEsportaNC.Checked = False
            opzEsportaRegFattcaricoMag.Checked = True
            opzEsportaRegNC.Checked = True
        End If
        ' ContaRecordSelezionati yields 0 for an empty grid, so the label always shows a number.
        lblNumArtSel.Text = "N° Tot. Doc selezionati : " & ContaRecordSelezionati()

    End Sub

    ''' <summary>
    ''' Opens the form in a known state: caches columns, selects "Documenti Emessi", orders by date,
    ''' picks the current-day period, resets the period colours and loads the list. Setting
    ''' cmbTipoDoc.Text selects the matching item. When that changes the selection, the combo's
    ''' handlers run ValorizzaNcol and FiltraRecord once more before the explicit FiltraRecord at
    ''' the end.
    ''' </summary>
    Public Sub ApriTipoArchivio(ByVal intIDTipoDoc As Integer)

        ValorizzaNcol()

        cmbTipoDoc.Text = "Documenti Emessi"
        cmbOrdinaPer.SelectedIndex = 0
        opzGiornoCorr.Checked = True
        ' cmbAnno1 is an editable combo, so the year is set even while it is hidden. FiltraRecord
        ' turns its text into intAnnoDoc.
        cmbAnno1.Text = CStr(DataNow.Year)


        'azzeramento pulsanti per date
        opzGiornoCorr.BackColor = Color.FromArgb(44, 149, 207)
        opzGiornoCorr.ForeColor = Color.White

        opzAdOggi.BackColor = System.Drawing.Color.Transparent
        opzAdOggi.ForeColor = System.Drawing.Color.Black
        opzMeseCorrente.BackColor = System.Drawing.Color.Transparent
        opzMeseCorrente.ForeColor = System.Drawing.Color.Black
        opzAnno.BackColor = System.Drawing.Color.Transparent
        opzAnno.ForeColor = System.Drawing.Color.Black
        cmbAnno1.Visible = False
        opzDate.BackColor = System.Drawing.Color.Transparent
        opzDate.ForeColor = System.Drawing.Color.Black
        panDateRicerca.Visible = False

        opzGiornoCorr.Focus()
        FiltraRecord()

    End Sub

    ''' <summary>
    ''' Clears the shared CollectionDocDaEsportare and this form's CollectionDocSelect so no
    ''' document IDs remain in them after the form is gone.
    ''' </summary>
    Private Sub ArchivioDocumenti_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CollectionDocDaEsportare.Clear()
        CollectionDocSelect.Clear()
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Period handlers share one pattern: highlight the clicked option, reset the others, show
    ''' cmbAnno1 only for Per Anno and the date panel only for the two range options, then reload.
    ''' "Fino ad Oggi" leaves quanteDate as Nothing in FiltraRecord, so no date clause is added and
    ''' every date is listed.
    ''' </summary>
    Private Sub opzAdOggi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opzAdOggi.Click

        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzAdOggi.ForeColor = Color.White

        opzGiornoCorr.BackColor = System.Drawing.Color.Transparent
        opzGiornoCorr.ForeColor = System.Drawing.Color.Black

        opzMeseCorrente.BackColor = System.Drawing.Color.Transparent
        opzMeseCorrente.ForeColor = System.Drawing.Color.Black
        opzAnno.BackColor = System.Drawing.Color.Transparent
        opzAnno.ForeColor = System.Drawing.Color.Black
        cmbAnno1.Visible = False
        opzDate.BackColor = System.Drawing.Color.Transparent
        opzDate.ForeColor = System.Drawing.Color.Black
        opzDataFattFornitore.BackColor = System.Drawing.Color.Transparent
        opzDataFattFornitore.ForeColor = System.Drawing.Color.Black
        panDateRicerca.Visible = False
        FiltraRecord()
    End Sub

    Private Sub opzGiornoCorr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opzGiornoCorr.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black

        opzGiornoCorr.BackColor = Color.FromArgb(44, 149, 207)
        opzGiornoCorr.ForeColor = Color.White


        opzMeseCorrente.BackColor = System.Drawing.Color.Transparent
        opzMeseCorrente.ForeColor = System.Drawing.Color.Black
        opzAnno.BackColor = System.Drawing.Color.Transparent
        opzAnno.ForeColor = System.Drawing.Color.Black
        cmbAnno1.Visible = False
        opzDate.BackColor = System.Drawing.Color.Transparent
        opzDate.ForeColor = System.Drawing.Color.Black
        opzDataFattFornitore.BackColor = System.Drawing.Color.Transparent
        opzDataFattFornitore.ForeColor = System.Drawing.Color.Black
        panDateRicerca.Visible = False
        FiltraRecord()
    End Sub


    Private Sub opzMeseCorrente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opzMeseCorrente.Click
        opzAdOggi.BackColor = System.Drawing.Color.Transparent
        opzAdOggi.ForeColor = System.Drawing.Color.Black

        opzGiornoCorr.BackColor = System.Drawing.Color.Transparent
        opzGiornoCorr.ForeColor = System.Drawing.Color.Black


        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = Color.White

        opzAnno.BackColor = System.Drawing.Color.Transparent
        opzAnno.ForeColor = System.Drawing.Color.Black
        cmbAnno1.Visible = False
        opzDate.BackColor = System.Drawing.Color.Transparent
        opzDate.ForeColor = System.Drawing.Color.Black
        opzDataFattFornitore.BackColor = System.Drawing.Color.Transparent
        opzDataFattFornitore.ForeColor = System.Drawing.Color.Black
        panDateRicerca.Visible = False
        FiltraRecord()

    End Sub

    ''' <summary>
    ''' Shows the year combo beside the option and reloads at once. The list reloads again whenever
    ''' a year is picked or Enter is pressed in the combo.
    ''' </summary>
    Private Sub opzAnno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opzAnno.Click
        opzAdOggi.BackColor = System.Drawing.Color.Transparent
        opzAdOggi.ForeColor = System.Drawing.Color.Black

        opzGiornoCorr.BackColor = System.Drawing.Color.Transparent
        opzGiornoCorr.ForeColor = System.Drawing.Color.Black


        opzMeseCorrente.BackColor = System.Drawing.Color.Transparent
        opzMeseCorrente.ForeColor = System.Drawing.Color.Black

        opzAnno.BackColor = Color.FromArgb(44, 149, 207)
        opzAnno.ForeColor = Color.White
        cmbAnno1.Visible = True
        opzDate.BackColor = System.Drawing.Color.Transparent
        opzDate.ForeColor = System.Drawing.Color.Black
        opzDataFattFornitore.BackColor = System.Drawing.Color.Transparent
        opzDataFattFornitore.ForeColor = System.Drawing.Color.Black
        panDateRicerca.Visible = False
        FiltraRecord()

    End Sub

    ''' <summary>
    ''' Does not reload. The range picked in panDateRicerca takes effect when either date picker
    ''' changes, through SelezionaRicercaDate; until then the grid keeps the previous period's rows.
    ''' </summary>
    Private Sub opzDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opzDate.Click
        opzAdOggi.BackColor = System.Drawing.Color.Transparent
        opzAdOggi.ForeColor = System.Drawing.Color.Black

        opzGiornoCorr.BackColor = System.Drawing.Color.Transparent
        opzGiornoCorr.ForeColor = System.Drawing.Color.Black


        opzMeseCorrente.BackColor = System.Drawing.Color.Transparent
        opzMeseCorrente.ForeColor = System.Drawing.Color.Black

        opzAnno.BackColor = System.Drawing.Color.Transparent
        opzAnno.ForeColor = System.Drawing.Color.Black
        cmbAnno1.Visible = False
        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White
        opzDataFattFornitore.BackColor = System.Drawing.Color.Transparent
        opzDataFattFornitore.ForeColor = System.Drawing.Color.Black
        panDateRicerca.Visible = True
    End Sub

    ''' <summary>
    ''' Same as opzDate_Click, except that FiltraRecord then compares the range with
    ''' DataFattFornitore instead of DataDocumento.
    ''' </summary>
    Private Sub opzDataFattFornitore_Click(sender As Object, e As EventArgs) Handles opzDataFattFornitore.Click
        opzAdOggi.BackColor = System.Drawing.Color.Transparent
        opzAdOggi.ForeColor = System.Drawing.Color.Black

        opzGiornoCorr.BackColor = System.Drawing.Color.Transparent
        opzGiornoCorr.ForeColor = System.Drawing.Color.Black


        opzMeseCorrente.BackColor = System.Drawing.Color.Transparent
        opzMeseCorrente.ForeColor = System.Drawing.Color.Black

        opzAnno.BackColor = System.Drawing.Color.Transparent
        opzAnno.ForeColor = System.Drawing.Color.Black
        cmbAnno1.Visible = False
        opzDate.BackColor = System.Drawing.Color.Transparent
        opzDate.ForeColor = System.Drawing.Color.Black
        opzDataFattFornitore.BackColor = Color.FromArgb(44, 149, 207)
        opzDataFattFornitore.ForeColor = Color.White
        panDateRicerca.Visible = True
    End Sub

    Private Sub dteDataInizio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteDataInizio.ValueChanged
        SelezionaRicercaDate()
    End Sub

    Private Sub dteDataFine_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteDataFine.ValueChanged
        SelezionaRicercaDate()
    End Sub


    ''' <summary>
    ''' Copies both pickers into the shared DataInizio and DataFine that FiltraRecord passes to
    ''' DSDocExportDatev, then reloads. The pickers also fire while a non-range period is active; in
    ''' that case the reload ignores the dates, because only PerDate and PerDateFattFornitore read
    ''' them.
    ''' </summary>
    Sub SelezionaRicercaDate()

        DataInizio = CDate(dteDataInizio.Text)
        DataFine = CDate(dteDataFine.Text)

        ' Returns early only when both values equal the default Date value.
        If (DataInizio = Nothing And DataFine = Nothing) Then
            Exit Sub
        End If

        FiltraRecord()
    End Sub


    ''' <summary>
    ''' Keeps intIDDoc in step with the entered row by reading the first grid column, which the
    ''' designer binds to IDDocumento. Conversion errors are ignored, leaving the previous value in
    ''' place.
    ''' </summary>
    Private Sub dgElenco_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgElenco.RowEnter

        Try
            If dgElenco.RowCount = 0 Then Exit Sub

            intIDDoc = CInt(dgElenco(0, e.RowIndex).Value)
        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Opens the document under the cursor and reloads the list once the open call returns, so the
    ''' grid is read again from the database.
    ''' </summary>
    Private Sub dgElenco_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgElenco.CellDoubleClick
        VisualizzaDoc()
        FiltraRecord()


    End Sub
    ''' <summary>
    ''' Opens the current row's document with the editor that matches its type code. If the clicked
    ''' cell is in the StatoDocumento column, it opens instead the document generated from this one,
    ''' as reported by SQL_RicavaIDDocGenerato, and dispatches on that document's type. A generated
    ''' ID of 0 opens nothing. Afterwards the selection goes back to the row that was current.
    ''' </summary>
    Sub VisualizzaDoc()
        Dim intindex As Integer
        Dim intCOlonna As Integer
        Dim intIDdocgen As Integer
        Dim strTipofatt As String
        Dim intTipoDocCorrelato As Integer
        Dim intTipoDc As Integer
        If dgElenco.RowCount = 0 Then
            MessageBox.Show("Nessun documento da modificare!")
            Exit Sub
        End If
        intCOlonna = dgElenco.CurrentCell.ColumnIndex
        intindex = dgElenco.CurrentRow.Index '' spostiamo proprietà indice corrente
        intIDDoc = CInt(dgElenco(nCol_IDDocumento, intindex).Value)
        intTipoDc = CInt(dgElenco(nCol_TipoDocumento, intindex).Value)
        strTipofatt = Nothing
        ' Stops on ID 0 before the wait window is shown or any form is opened.
        If intIDDoc = 0 Then
            MessageBox.Show("Selezionare un documento!")
            Exit Sub
        End If
        Dim currenting As Integer = dgElenco.CurrentRow.Index
        Cursor = Cursors.WaitCursor
        Attendere.Show()
        If intCOlonna = nCol_StatoDocumento Then
            intIDdocgen = SQL_RicavaIDDocGenerato(intIDDoc)
            If intIDdocgen <> 0 Then
                ''RICAVIAMO IL TIPODOC DEL DOC GENERATO
                intTipoDocCorrelato = SQL_RicavaIDTipoDocGenerato(intIDDoc)
                Select Case intTipoDocCorrelato
                    Case 12
                        ApriDocumentoDiVendita(Me, intIDdocgen, intTipoDocCorrelato, Nothing)
                    Case 2
                        ' Type 2 needs the extra text from SQL_RicavaTipoFatt passed to
                        ' ApriDocumentoDiVendita; the other types pass Nothing.
                        strTipofatt = SQL_RicavaTipoFatt(intIDdocgen)
                        ApriDocumentoDiVendita(Me, intIDdocgen, intTipoDocCorrelato, strTipofatt)
                    Case 8
                        ApriVenditaBanco(Me, intIDdocgen)
                    Case 10
                        ApriRegFattCarico(Me, intIDdocgen, intTipoDocCorrelato)
                    Case 11
                        ApriDDTDaFornitore(Me, intIDdocgen)
                    Case Else
                        ApriDocumentoDiVendita(Me, intIDdocgen, intTipoDocCorrelato, Nothing)
                End Select
            End If
        Else
            ' Codes 3 and 13 have their own openers only in this branch. In the generated-document
            ' branch above they fall to Case Else.
            Select Case intTipoDc
                Case 12
                    ApriDocumentoDiVendita(Me, intIDDoc, intTipoDc, Nothing)
                Case 2
                    strTipofatt = SQL_RicavaTipoFatt(intIDDoc)
                    ApriDocumentoDiVendita(Me, intIDDoc, intTipoDc, strTipofatt)
                Case 8
                    ApriVenditaBanco(Me, intIDDoc)
                Case 10
                    ApriRegFattCarico(Me, intIDDoc, intTipoDc)
                Case 11
                    ApriDDTDaFornitore(Me, intIDDoc)
                Case 3
                    ApriFatturaFornitore(Me, intIDDoc)
                Case 13
                    ApriRegNotaAccFornitore(Me, intIDDoc)
                Case Else
                    ApriDocumentoDiVendita(Me, intIDDoc, intTipoDc, Nothing)

            End Select
        End If
        Cursor = Cursors.Default
        Attendere.Close()
        ' Clears row 0 and reselects the row that was current. This assumes the grid still has at
        ' least currenting+1 rows.
        dgElenco.Rows(0).Selected = False
        dgElenco.Rows(currenting).Selected = True

    End Sub

    ''' <summary>
    ''' Deletes through SQL_ProcEliminazioneDocumento using the type code of the current row, not of
    ''' the row holding intIDDoc. Callers must therefore pass the ID of the current row. The list is
    ''' reloaded afterwards.
    ''' </summary>
    Sub EliminaDoc(ByVal intIDDoc As Integer)
        Dim intindex As Integer, intTD As Integer
        intindex = dgElenco.CurrentRow.Index
        intTD = CInt(dgElenco(nCol_TipoDocumento, intindex).Value)
        SQL_ProcEliminazioneDocumento(intIDDoc, intTD)
        FiltraRecord()
    End Sub

    Private Sub cmbCliente_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FiltraRecord()

    End Sub

    Private Sub cmbCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FiltraRecord()
    End Sub

    Private Sub cmbAnno1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnno1.GotFocus
        YellowColor(cmbAnno1)
    End Sub

    Private Sub cmbAnno1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnno1.LostFocus
        WhiteColor(cmbAnno1)
    End Sub

    Private Sub cmbAnno1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnno1.TextChanged

    End Sub

    Private Sub txtNumDoc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Return Then
            FiltraRecord()

        End If
    End Sub

    Private Sub cmbAnno1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAnno1.KeyDown
        If e.KeyCode = Keys.Return Then
            FiltraRecord()
        End If
    End Sub

    ''' <summary>
    ''' Picking a year reloads the list. Typing in the editable combo reloads only on Enter, because
    ''' its TextChanged handler does nothing.
    ''' </summary>
    Private Sub cmbAnno1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnno1.SelectedIndexChanged
        FiltraRecord()
    End Sub

    Private Sub cmbNumSec_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        FiltraRecord()
    End Sub
    Private Sub txtNumDoc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FiltraRecord()
    End Sub

    Private Sub txtPostazioneVendita_TextChanged(sender As Object, e As EventArgs)
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' One selection can raise both the text and the index events, and each reloads the list. Only
    ''' the index handler also re-runs ValorizzaNcol to reset the export options.
    ''' </summary>
    Private Sub cmbTipoDoc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipoDoc.TextChanged
        FiltraRecord()
    End Sub
    Private Sub cmbTipoDoc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipoDoc.SelectedIndexChanged
        ValorizzaNcol()
        FiltraRecord()
    End Sub
    Private Sub cmbOrdinaPer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOrdinaPer.SelectedIndexChanged
        FiltraRecord()
    End Sub
    ''' <summary>
    ''' Reads the period option, year and ordering from the controls, loads the list through
    ''' DSDocExportDatev and binds it to dgElenco. AutoGenerateColumns is off, so only the
    ''' designer's columns, matched by DataPropertyName, are shown. It then refreshes the three
    ''' total labels and the filtered-count label. Any exception is swallowed, leaving the grid
    ''' bound to the previous DataSet.
    ''' </summary>
    Sub FiltraRecord()

        Dim strRagSoc As String, strNUmDoc As String, strNumDocRic As String, strData As String, strNumSec As String, intIDOR As Integer
        Dim intTipoContattoSelez As Integer = 0
        Dim strGenerico1 As String, strGenerico2 As String
        Dim quanteDate As String, strNote As String, strOperatore As String
        Dim strStato As String
        Dim intAnnoDoc As Integer
        Dim strIDUtilizzo As String
        Dim intIDOrdinamento As Integer
        Dim strFattFornitore As String
        Dim strDataFattFornitore As String
        Dim strDataDDT As String, strDataDocFornitore As String
        Dim strIDAnagrafica As String
        Dim strNumDocFornitore As String, strNUmDocDDT As String
        Dim strDocNonGenerato As String, strIDSedeSpediz As String, strIDSedeFattur As String
        Dim strIDCliente As String
        Dim strIDFatturaGenerata As String, strNumFattPA As String, strDataFatturaPA As String, strIDDDTFatturatoInFATTPA As String
        Dim strIDCantiere As String
        Dim strIDUtente As String, strIDCassa As String
        Dim IDTasso As Integer
        Dim strNumeroCassa As String, strNumRegCassa As String, strNUmFattGenerata As String, StrDdtDaFatturareInFatt As String, StrNumFatturatoInDDTDaFornitore As String
        Dim strNumeroDocumento As String
        Dim strSedeLegale As String
        Dim FrazDoc As Integer
        Dim strIDFattFoglio As String

        Try
            ' Nothing is loaded while the combo has no text, which is the case before
            ' ApriTipoArchivio selects an item.
            If Len(cmbTipoDoc.Text) = 0 Then Exit Sub
            Dim SQL As New System.Text.StringBuilder

            Dim intTipoDoc As Integer = CInt(cmbTipoDoc.SelectedValue)

            intTipoDocumento = intTipoDoc

            Dim intGiornoCorrente As Integer = CInt(DataNow.Day)

            Dim intMeseCorrente As Integer = DataNow.Month
            Dim intAnnoCorrente As Integer = DataNow.Year
            strData = CStr(intAnnoCorrente) & "/" & CStr(intMeseCorrente) & "/" & CStr(intGiornoCorrente)
            strData = CDate(strData)


            If Len2(cmbAnno1.Text) Then
                intAnnoDoc = CInt(cmbAnno1.Text)
            Else
                intAnnoDoc = 0
            End If
            intIDOrdinamento = cmbOrdinaPer.SelectedIndex
            strDescrizioneDoc = DSFiltraDescrDocumento(intTipoDoc)
            ' The title shows the current year whatever period is chosen.
            Me.Text = "Archivio Documenti " & strDescrizioneDoc & " - Anno:" & CStr(CInt(DataNow.Year))

            ' Each period option maps to a keyword that DSDocExportDatev switches on. The checks
            ' run in order, so the last checked option would win, but the radio buttons share
            ' Panel6 and only one is checked at a time.
            If opzGiornoCorr.Checked Then
                quanteDate = "GiornoCorr"
            End If
            If opzMeseCorrente.Checked Then
                quanteDate = "MeseCorr"
            End If
            If opzAnno.Checked Then
                quanteDate = "PerAnno"
            End If
            If opzDate.Checked Then
                quanteDate = "PerDate"
            End If
            If opzDataFattFornitore.Checked Then
                quanteDate = "PerDateFattFornitore"
            End If
            If opzAdOggi.Checked Then
                quanteDate = Nothing
            End If

            If Len2(cmbAnno1.Text) Then
                intAnnoDoc = CInt(cmbAnno1.Text)
            Else
                intAnnoDoc = 0
            End If



            ' DataInizio and DataFine are the shared values last set by SelezionaRicercaDate. This
            ' call also overwrites strCondizWhereFiltrati, which is what Esporta Filtrati later
            ' exports.
            DSElencoDocumenti = DSDocExportDatev(intTipoDoc, quanteDate, strRagSoc, strNUmDoc, strData, DataInizio, DataFine, intAnnoDoc, intIDOrdinamento, Nothing, strIDAnagrafica, strNumDocRic, strIDUtente, strIDCassa)
            dgElenco.AutoGenerateColumns = False
            dgElenco.DataSource = DSElencoDocumenti
            dgElenco.DataMember = "TabDocumenti"

            CalcoloTotali(DSElencoDocumenti)
            lblTotDoc.Text = "N° Tot. Doc Filtrati: " & dgElenco.RowCount
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Builds the WHERE tail for the list from three parts: a period clause, an optional Esportato
    ''' clause from the two checkboxes, and a TipoDocumento clause from the export options. It then
    ''' loads SELECT * from TabDocumenti for the current company with the chosen ORDER BY, and
    ''' stores the tail, without the ORDER BY, in strCondizWhereFiltrati. Of its parameters only
    ''' StrPeriodo, the two dates and intIDOrdinamento affect the query; everything else comes from
    ''' the form's controls.
    ''' </summary>
    Public Function DSDocExportDatev(ByVal intIDTipoDoc As Integer, ByVal StrPeriodo As String, ByVal strNominativo As String, ByVal strNumDoc As String,
                              ByVal strData As String, ByVal Data_Inizio As Date, ByVal Data_fine As Date, ByVal intAnnoDoc As Integer,
                              ByVal intIDOrdinamento As Integer, ByVal strDocNonGenerato As String, ByVal strIDAnagrafica As String, ByVal strNumDocRicevuto As String,
                              ByVal strIDUtente As String, strIDCassa As String) As DataSet

        Dim SQL As New System.Text.StringBuilder
        Dim StrDataSQL As String
        Dim strCondizWhere As String

        ' A Nothing or unknown keyword adds no date clause. DATEPART values are written as quoted
        ' text for SQL Server to compare with the integer result. Both range cases include both
        ' ends and format the dates through FormattaDataISO.
        Select Case StrPeriodo

            Case "GiornoCorr"
                SQL.Append(" AND DATEPART(DAY, DataDocumento) = '" & CStr(giornoCorr) & "' AND DATEPART(MONTH, DataDocumento) = '" & CStr(intMeseCorr) & "' AND DATEPART(YEAR, DataDocumento) = '" & CStr(intAnnoCorr) & "'")

            Case "MeseCorr"
                SQL.Append(" AND DATEPART(month, DataDocumento) = '" & CStr(intMeseCorr) & "' AND DATEPART(YEAR, DataDocumento) = '" & CStr(intAnnoCorr) & "'")

            Case "PerAnno"
                SQL.Append(" AND DATEPART(YEAR, DataDocumento) = '" & CStr(intAnnoDoc) & "'")

            Case "PerDate"
                SQL.Append(" AND DataDocumento >= '" & FormattaDataISO(Data_Inizio) & "' AND DataDocumento <= '" & FormattaDataISO(Data_fine) & "'")

            Case "PerDateFattFornitore"
                SQL.Append(" AND DataFattFornitore >= '" & FormattaDataISO(Data_Inizio) & "' AND DataFattFornitore <= '" & FormattaDataISO(Data_fine) & "'")

        End Select
        ' Maps the cmbOrdinaPer index: 0 orders by date, 1 by NumeroDocumento, 2 by
        ' RagSociale_Nominativo. With no selection (-1) there is no ORDER BY.
        Select Case intIDOrdinamento
            Case 0
                StrDataSQL = " ORDER BY DataDocumento"
            Case 1
                StrDataSQL = " ORDER BY NumeroDocumento"
            Case 2
                StrDataSQL = " ORDER BY RagSociale_Nominativo"
            Case Else
                StrDataSQL = Nothing
        End Select
        Dim Paramvisesportati As String
        ' Only one ticked box gives a filter; both or neither show every document. Example:
        ' ticking only visNonEsportati gives "NonEsportati", which appends Esportato = 'False'.
        If visNonEsportati.Checked = True And opzVisEsportati.Checked = False Then
            Paramvisesportati = "NonEsportati"
        ElseIf visNonEsportati.Checked = False And opzVisEsportati.Checked = True Then
            Paramvisesportati = "SoloEsportati"
        Else
            Paramvisesportati = Nothing
        End If
        Dim boolValueEsportato As Boolean
        If Paramvisesportati = "SoloEsportati" Then
            boolValueEsportato = True
            ' CStr of a Boolean yields "True" or "False", which SQL Server converts to bit 1 or 0.
            SQL.Append(" AND Esportato = '" & CStr(boolValueEsportato) & "'")
        ElseIf Paramvisesportati = "NonEsportati" Then
            boolValueEsportato = False
            SQL.Append(" AND Esportato = '" & CStr(boolValueEsportato) & "'")
        End If

        ' Issued documents use type codes 2 (opzEsportafattImmAcc) and 12 (opzEsportaNC). Received
        ' ones use 3 and 10 (opzEsportaRegFattcaricoMag) and 13 (opzEsportaRegNC). With both boxes
        ' off, TipoDocumento '0' is requested. Alternatives joined by OR are enclosed in
        ' parentheses, so the company, period and export tests apply to each of them.
        If cmbTipoDoc.Text = "Documenti Emessi" Then

            If opzEsportafattImmAcc.Checked = True And opzEsportaNC.Checked = True Then
                ' Example: Giorno corrente with only visNonEsportati ticked and both boxes on
                ' gives "<day, month and year clauses> AND Esportato = 'False' AND (TipoDocumento =
                ' '2' OR TipoDocumento = '12')".
                strCondizWhere = SQL.ToString.Substring(0) & " AND (TipoDocumento = '2' " & " OR TipoDocumento = '12') "
            ElseIf opzEsportafattImmAcc.Checked = True And opzEsportaNC.Checked = False Then
                strCondizWhere = SQL.ToString.Substring(0) & " AND TipoDocumento = '2' "
            ElseIf opzEsportafattImmAcc.Checked = False And opzEsportaNC.Checked = True Then
                strCondizWhere = SQL.ToString.Substring(0) & " AND TipoDocumento = '12' "
            ElseIf opzEsportafattImmAcc.Checked = False And opzEsportaNC.Checked = False Then
                strCondizWhere = SQL.ToString.Substring(0) & " AND TipoDocumento = '0' "
            End If
        Else
            If opzEsportaRegFattcaricoMag.Checked = True And opzEsportaRegNC.Checked = True Then
                strCondizWhere = SQL.ToString.Substring(0) & " AND (TipoDocumento = '3' " & " OR TipoDocumento = '10' " & " OR TipoDocumento = '13') "
            ElseIf opzEsportaRegFattcaricoMag.Checked = True And opzEsportaRegNC.Checked = False Then
                strCondizWhere = SQL.ToString.Substring(0) & " AND (TipoDocumento = '3' " & " OR TipoDocumento = '10') "
            ElseIf opzEsportaRegFattcaricoMag.Checked = False And opzEsportaRegNC.Checked = True Then
                strCondizWhere = SQL.ToString.Substring(0) & " AND TipoDocumento = '13' "
            ElseIf opzEsportaRegFattcaricoMag.Checked = False And opzEsportaRegNC.Checked = False Then
                strCondizWhere = SQL.ToString.Substring(0) & "AND TipoDocumento = '0' "
            End If
        End If
        ' Stored before the ORDER BY is added, so the export queries can append their own ordering
        ' or none.
        strCondizWhereFiltrati = strCondizWhere

        Dim strSQLDoc As String = "SELECT * FROM TabDocumenti WHERE IDAzienda = " & "'" & intIDAziendaCorrente & "'" & strCondizWhere & StrDataSQL
        Dim cnArch As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim daCliForn As New SqlClient.SqlDataAdapter(strSQLDoc, cnArch)
        Dim dsArchivioAnag As New DataSet
        cnArch.Open()
        daCliForn.Fill(dsArchivioAnag, "TabDocumenti")
        cnArch.Close()

        Return dsArchivioAnag
    End Function
    ''sOMMA IMPONIBILI E TOTALE FATTURE DEL PERIODO
    Sub CalcoloTotali(ByVal DSArchivioDoc As DataSet)
        ' Sums TotaleImponibile and TotaleIVA over the bound table and shows their sum as the
        ' invoice total. Example: rows 100+22 and 50+11 give 150, 33 and 183, formatted with
        ' "{0:N}" in the current culture with two decimals. A NULL in either column makes the
        ' addition throw, and the catch leaves the labels at their previous values.
        Dim imptot As Decimal, ivatot As Decimal, totfatt As Decimal
        Try
            For i = 0 To DSArchivioDoc.Tables(0).Rows.Count - 1
                imptot += DSArchivioDoc.Tables(0).Rows(i)("TotaleImponibile")
                ivatot += DSArchivioDoc.Tables(0).Rows(i)("TotaleIVA")
            Next i
            totfatt = imptot + ivatot
            lblTotImponibile.Text = String.Format("{0:N}", imptot)
            lblTotIVA.Text = String.Format("{0:N}", ivatot)
            lblTotaleFatt.Text = String.Format("{0:N}", totfatt)
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Sums Quantità over the document's detail rows from SQL_DSTabDocumentoDettaglio, ordered by
    ''' IDRiga. A document with no detail rows returns 0.
    ''' </summary>
    Public Function TotQtaArticoliPerVendita(ByVal intIDDoc As Integer) As Single
        Dim dsCarrello As DataSet
        Dim totartacquistati As Single

        dsCarrello = SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = " & "'" & intIDDoc & "'", "IDRiga")
        For i = 0 To dsCarrello.Tables(0).Rows.Count - 1
            totartacquistati = totartacquistati + dsCarrello.Tables(0).Rows(i)("Quantità")
        Next
        Return totartacquistati
    End Function

    Private Sub txtNumDocRicevuto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FiltraRecord()
    End Sub

    Private Sub cmbOperatore_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Each export option reloads at once because DSDocExportDatev reads the checkboxes directly.
    ''' </summary>
    Private Sub opzEsportafattImmAcc_Click(sender As Object, e As EventArgs) Handles opzEsportafattImmAcc.Click
        FiltraRecord()
    End Sub

    Private Sub opzEsportaNC_Click(sender As Object, e As EventArgs) Handles opzEsportaNC.Click
        FiltraRecord()
    End Sub

    Private Sub opzEsportaRegFattcaricoMag_Click(sender As Object, e As EventArgs) Handles opzEsportaRegFattcaricoMag.Click
        FiltraRecord()
    End Sub

    Private Sub opzEsportaRegNC_Click(sender As Object, e As EventArgs) Handles opzEsportaRegNC.Click
        FiltraRecord()
    End Sub

    Private Sub btnToolChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Ticking this together with visNonEsportati removes the Esportato filter and shows every
    ''' document.
    ''' </summary>
    Private Sub opzVisEsportati_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opzVisEsportati.CheckedChanged
        ''Paramvisesportati = True : visualizza solo quelle esportate. Per cui le esportate sono con = 1 (true)
        ''                                Paramvisesportati= False: visualizza solo quelle NON esportate. Per cui le non esportate sono con = 0 (false)
        ''
        FiltraRecord()
    End Sub

    Private Sub visNonEsportati_CheckedChanged(sender As Object, e As EventArgs) Handles visNonEsportati.CheckedChanged
        FiltraRecord()
    End Sub


    ''' <summary>
    ''' Applies to every selected row, reading IDDocumento from cell 0 and running one UPDATE per
    ''' row, then reloads. The designer starts both reset links hidden.
    ''' </summary>
    Private Sub lnkreimpostaesportatoANo_Click(sender As Object, e As EventArgs) Handles lnkreimpostaesportatoANo.Click

        If dgElenco.RowCount = 0 Then Exit Sub

        For Each drv As DataGridViewRow In dgElenco.SelectedRows
            Dim intiDD As Integer = CInt(drv.Cells(0).Value) ''intID del docX
            Call ImpostaEsportatoAFalse(intiDD, False)
        Next
        FiltraRecord()

    End Sub

    Private Sub lnkreimpostaesportatoASI_Click(sender As Object, e As EventArgs) Handles lnkreimpostaesportatoASI.Click
        If dgElenco.RowCount = 0 Then Exit Sub

        For Each drv As DataGridViewRow In dgElenco.SelectedRows
            Dim intiDD As Integer = CInt(drv.Cells(0).Value) ''intID del docX
            Call ImpostaEsportatoAFalse(intiDD, True)
        Next
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Despite its name, writes whatever bitEsportato holds to TabDocumenti.Esportato for one
    ''' document. The IF EXISTS guard makes it do nothing on a database without that column. Each
    ''' call opens its own connection, so marking n rows takes n round trips.
    ''' </summary>
    Sub ImpostaEsportatoAFalse(ByVal intiD As Integer, ByVal bitEsportato As Boolean)
        Dim cnDoc As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cnDoc.Open()
        Dim strNomeTab As String = "TabDocumenti"
        Dim intIDUtente As String = CStr(intIDUtenteConnesso)
        Dim ComandoSQL As String = "IF EXISTS " &
                   "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '" & strNomeTab & "' AND COLUMN_NAME = '" & "Esportato" & "') " &
                   "UPDATE " & strNomeTab & " SET " & "Esportato" & "  = " & "'" & CStr(bitEsportato) & "'" &
                   "WHERE TabDocumenti.IDDocumento = " & "'" & intiD & "'"
        Dim cmdDoc As New SqlClient.SqlCommand(ComandoSQL, cnDoc)


        ' The batch runs when ExecuteReader is called. Closing the connection afterwards also
        ' releases the reader it returned.
        cmdDoc.ExecuteReader()
        cnDoc.Close()
    End Sub

    ''' <summary>
    ''' Counts dgElenco.SelectedRows one by one, so the result equals SelectedRows.Count. An empty
    ''' grid returns Nothing, which as an Integer is 0.
    ''' </summary>
    Function ContaRecordSelezionati() As Integer
        Dim intConta As Integer, totlineeselez As Integer
        If dgElenco.RowCount = 0 Then
            Return Nothing
        Else
            For Each drv As DataGridViewRow In dgElenco.SelectedRows
                intConta = intConta + 1
                totlineeselez = intConta
            Next
            Return totlineeselez
        End If

    End Function


    ''' <summary>
    ''' Exports only the highlighted rows by flagging them in the database. The per-user bit column
    ''' select&lt;ID&gt; is dropped and re-created, so every document starts as NULL. The selected
    ''' IDs are then set to 'True', and the condition on select&lt;ID&gt; becomes strCondizWhere.
    ''' Example: if user 7 selects documents 15 and 18, column select7 is 1 on those two rows only,
    ''' and every export query filters on it. A column per connected user keeps different users'
    ''' selections apart in the same table.
    ''' </summary>
    Private Sub MnuEsportaSelezionati_Click(sender As Object, e As EventArgs) Handles MnuEsportaSelezionati.Click

        If dgElenco.RowCount = 0 Then
            Exit Sub
        End If

        ' The drop must come first. The add is guarded by IF NOT EXISTS, so without the drop the
        ' flags from the previous run would remain and those documents would be exported again.
        EliminaColonnaSelect_TabDocumenti()
        AddColonnaSelect_TabDocumenti()

        For Each drv As DataGridViewRow In dgElenco.SelectedRows
            Dim intiDD As Integer = CInt(drv.Cells(0).Value) ''intID del docX
            ImpostaTrueInSelect_TabDocumenti(intiDD)
        Next
        Dim strIDUtente = CStr(intIDUtenteConnesso)
        Dim boolValore = True

        ' boolValore concatenates as "True". The column must exist by this point, because the
        ' export queries reference it without any guard.
        strCondizWhereSelezionati = " AND TabDocumenti.select" & strIDUtente & "  = " & "'" & boolValore & "'"
        strCondizWhere = strCondizWhereSelezionati

        Dim intTotRecSelezionati = dgElenco.SelectedRows.Count

        EsportaDocPerDatev()

    End Sub

    ''' <summary>
    ''' Exports exactly the rows matching the filter text of the last refresh. If the controls
    ''' changed without a reload, for instance opzDate ticked but no date changed yet, their new
    ''' state is not included.
    ''' </summary>
    Private Sub MnuEsportaFiltrati_Click(sender As Object, e As EventArgs) Handles MnuEsportaFiltrati.Click

        If dgElenco.RowCount = 0 Then Exit Sub

        Dim intTotRecFiltrati = dgElenco.RowCount

        strCondizWhere = strCondizWhereFiltrati
        EsportaDocPerDatev()
    End Sub

    ''' <summary>
    ''' Drops this user's selection column if it exists, which requires ALTER rights on
    ''' TabDocumenti.
    ''' </summary>
    Sub EliminaColonnaSelect_TabDocumenti()
        Dim cnDoc As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cnDoc.Open()
        Dim strNomeTab As String = "TabDocumenti"
        Dim intIDUtente As String = CStr(intIDUtenteConnesso)
        Dim ComandoSQL As String = "IF EXISTS " &
                   "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '" & strNomeTab & "' AND COLUMN_NAME = '" & "select" & intIDUtente & "') " &
                   "ALTER TABLE " & strNomeTab & " DROP COLUMN " & "select" & intIDUtente

        Dim cmdDoc As New SqlClient.SqlCommand(ComandoSQL, cnDoc)
        cmdDoc.ExecuteReader()
        cnDoc.Close()
    End Sub
    ''' <summary>
    ''' Adds select&lt;ID&gt; as a nullable bit when it is missing. Existing rows then hold NULL,
    ''' which never matches = 'True'.
    ''' </summary>
    Sub AddColonnaSelect_TabDocumenti()
        Dim cnDoc As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cnDoc.Open()
        Dim strNomeTab As String = "TabDocumenti"
        Dim intIDUtente As String = CStr(intIDUtenteConnesso)
        Dim ComandoSQL As String = "IF NOT EXISTS " &
                   "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '" & strNomeTab & "' AND COLUMN_NAME = '" & "select" & intIDUtente & "') " &
                   "ALTER TABLE " & strNomeTab & " ADD select" & intIDUtente & " bit "

        Dim cmdDoc As New SqlClient.SqlCommand(ComandoSQL, cnDoc)
        cmdDoc.ExecuteReader()
        cnDoc.Close()
    End Sub

    ''' <summary>
    ''' Sets the current user's selection flag to 1 on one document. The IF EXISTS guard means
    ''' nothing happens if AddColonnaSelect_TabDocumenti has not created the column.
    ''' </summary>
    Sub ImpostaTrueInSelect_TabDocumenti(ByVal intID As Integer)
        'Viene eseguito alla selezione di ogni record
        Dim cnDoc As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cnDoc.Open()
        Dim strNomeTab As String = "TabDocumenti"
        Dim intIDUtente As String = CStr(intIDUtenteConnesso)

        Dim boolValore = True
        Dim ComandoSQL As String = "IF " &
                  "EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '" & strNomeTab & "' AND COLUMN_NAME = '" & "select" & intIDUtente & "') " &
                  "UPDATE " & strNomeTab & " SET " & "[select" & intIDUtente & "]  = " & "'" & boolValore & "' " &
                  "WHERE IDDocumento =" & "'" & intID & "'"
        Dim cmdDoc As New SqlClient.SqlCommand(ComandoSQL, cnDoc)
        cmdDoc.ExecuteReader()
        cnDoc.Close()
    End Sub

    ''' <summary>
    ''' Loads the documents matching a condition tail for the current company, ordered by date. The
    ''' parameter shadows the strCondizWhere field, so callers pass the text explicitly.
    ''' </summary>
    Function DSTabDocumenti_DaEsportare(ByVal strCondizWhere As String) As DataSet

        Dim intIDUtente As String = CStr(intIDUtenteConnesso)


        ' The condition must begin with " AND", because it follows the company test directly.
        Dim strSQLDoc As String = "SELECT * FROM TabDocumenti WHERE IDAzienda = " & "'" & intIDAziendaCorrente & "' " & strCondizWhere & " " & "ORDER BY DataDocumento"
        Dim cnCliForn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim daCliForn As New SqlClient.SqlDataAdapter(strSQLDoc, cnCliForn)
        Dim dsDocumenti As New DataSet
        cnCliForn.Open()
        daCliForn.Fill(dsDocumenti, "TabDocumenti")
        cnCliForn.Close()

        Return dsDocumenti

    End Function


    ''' <summary>
    ''' Needs a current row: with none, CurrentRow is Nothing and the exception is swallowed. After
    ''' the reload it reselects the same row index, which may hold a different document if the
    ''' reload changed the order or the count.
    ''' </summary>
    Private Sub btnVisualizza_Click(sender As Object, e As EventArgs) Handles btnVisualizza.Click
        Try
            Dim intindex As Integer = dgElenco.CurrentRow.Index
            VisualizzaDoc()
            FiltraRecord()
            dgElenco.Rows(0).Selected = False
            dgElenco.Rows(intindex).Selected = True
        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnChiudi_Click_1(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the selected-count label in step with each selection change. ValorizzaNcol also sets
    ''' it after a mode change.
    ''' </summary>
    Private Sub dgElenco_SelectionChanged(sender As Object, e As EventArgs) Handles dgElenco.SelectionChanged
        lblNumArtSel.Text = "N° Tot. Doc selezionati : " & ContaRecordSelezionati()
    End Sub
    ''' <summary>
    ''' Asks for the registry file name, then writes two files side by side. The registry file is
    ''' the chosen name plus "_&lt;date&gt;"; the entries file adds "_DocEmessi_&lt;date&gt;" or
    ''' "_DocRicevuti_&lt;date&gt;". Both files are written, then ImpostaEsportatoATrue marks the
    ''' documents using the same strCondizWhere, and only then does FiltraRecord reload. If marking
    ''' came first, a condition containing Esportato = 'False' would stop matching and the files
    ''' would be empty.
    ''' </summary>
    Sub EsportaDocPerDatev()
        Dim strPercorsoeNomeFile As String
        Dim percorsofile As String
        ' _PathFilePDF is the shared base folder. When it is blank, no InitialDirectory is set and
        ' the dialog opens in its default location.
        Dim strPercorso As String = Trim(_PathFilePDF)
        Dim strTipoFIle As String
        If cmbTipoDoc.Text = "Documenti Emessi" Then
            strTipoFIle = "DocEmessi"
        Else
            strTipoFIle = "DocRicevuti"
        End If

        Dim DataOdeirna As Date = Date.Now
        Dim strDataStampa As String = DataOdeirna.ToShortDateString()

        ' A short date shaped like dd/MM/yyyy becomes dd-MM-yyyy, so it can be used in folder and
        ' file names. Separators other than "/" are kept as they are.
        strDataStampa = strDataStampa.ToString.Replace("/", "-")

        percorsofile = "\EsportazioneDATEV_" & strDataStampa

        With SaveFileDialog1
            '' Sets the current file name filter string, which determines 
            ' which files are displayed in the Save dialog box.
            .FileName = "ANAGRAFICA"
            .Filter = "csv files (*.csv)|*.csv"
            .FilterIndex = 1
            .Title = "Salva il file in: "

            If Len2(strPercorso) Then
                ' Creates EsportazioneDATEV_<date> under the base folder on the first export of a
                ' day; later exports that day reuse it. Both branches end with the same path.
                If Not System.IO.Directory.Exists(strPercorso & percorsofile) Then
                    System.IO.Directory.CreateDirectory(strPercorso & percorsofile)
                    strPercorso = strPercorso & percorsofile
                Else
                    strPercorso = strPercorso & percorsofile
                End If

                .InitialDirectory = strPercorso
            End If
        End With


        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            SaveFileDialog1.InitialDirectory = strPercorso
            strPercorsoeNomeFile = SaveFileDialog1.FileName
            ' Replace swaps every ".csv" occurrence. Choosing "ANAGRAFICA.csv" gives
            ' "ANAGRAFICA_<date>.csv" here and "ANAGRAFICA_DocEmessi_<date>.csv" on the next
            ' lines.
            strPercorsoeNomeFile = strPercorsoeNomeFile.ToString.Replace(".csv", "_" & strDataStampa & ".csv")
            Dim strPercorsoeNomeFileDoc = SaveFileDialog1.FileName
            strPercorsoeNomeFileDoc = strPercorsoeNomeFileDoc.ToString.Replace(".csv", "_" & strTipoFIle & "_" & strDataStampa & ".csv")
            EsportaAnagrafiche(strPercorsoeNomeFile)
            EsportaDocumenti(strPercorsoeNomeFileDoc)
            ImpostaEsportatoATrue()
            FiltraRecord()
            MessageBox.Show("Esportazione Dati completata!", Application.ProductName, MessageBoxButtons.OK)
        Else
            MessageBox.Show("Esportazione Dati  annullata!", Application.ProductName, MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Writes one line per distinct counterparty in the exported documents. The join with
    ''' ANAGRAFICA is grouped by every selected column, so two documents for the same IDAnagrafica
    ''' produce a single line. Using the same strCondizWhere as the entries file keeps the two files
    ''' consistent. ProgressBar1 advances one step per line.
    ''' </summary>
    Public Sub EsportaAnagrafiche(ByVal strPercorsoeNomeFile As String)
        Dim strSQL As String = "SELECT TabDocumenti.IDAnagrafica, ANAGRAFICA.Codice, ANAGRAFICA.CodiceFiscale, ANAGRAFICA.IDTipologia, ANAGRAFICA.IDNaturaGiuridica, ANAGRAFICA.DescrizioneNominativo, ANAGRAFICA.Cognome, ANAGRAFICA.Nome, ANAGRAFICA.Piva, ANAGRAFICA.Indirizzo, ANAGRAFICA.Città, ANAGRAFICA.Provincia, ANAGRAFICA.Cap, ANAGRAFICA.Nazione " &
                  "FROM  TabDocumenti INNER JOIN  ANAGRAFICA ON TabDocumenti.IDAnagrafica = ANAGRAFICA.IDAnagrafica  " &
                  "WHERE  (TabDocumenti.IDAzienda = " & "'" & intIDAziendaCorrente & "'" & strCondizWhere & ") GROUP BY TabDocumenti.IDAnagrafica, ANAGRAFICA.Codice, ANAGRAFICA.CodiceFiscale, ANAGRAFICA.IDTipologia, ANAGRAFICA.IDNaturaGiuridica, ANAGRAFICA.DescrizioneNominativo, ANAGRAFICA.Cognome, ANAGRAFICA.Nome, ANAGRAFICA.Piva, ANAGRAFICA.Indirizzo, ANAGRAFICA.Città, ANAGRAFICA.Provincia, ANAGRAFICA.Cap, ANAGRAFICA.Nazione "

        Dim cnAna2Exp As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        ''usare adapter o datareader è uguale
        Dim daana2Exp As New SqlClient.SqlDataAdapter(strSQL, cnAna2Exp)
        Dim ds2Exp As New DataSet
        cnAna2Exp.Open()
        daana2Exp.Fill(ds2Exp, "TabDocumenti")
        Dim totrec As Integer = ds2Exp.Tables(0).Rows.Count
        cnAna2Exp.Close()
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = ProgressBar1.Minimum
        ProgressBar1.Maximum = totrec
        Dim z As Integer

        ' StreamWriter with only a path overwrites any existing file and writes UTF-8 without a
        ' byte order mark.
        Dim objwriter As New System.IO.StreamWriter(strPercorsoeNomeFile)
        Try
        objwriter.WriteLine("Codice;Codice fiscale;Tipologia;Natura Giuridica;Denominazione;Cognome;Nome;Partita IVA;Indirizzo residenza;Comune residenza;Prov. residenza;Cap residenza;Nazione;Nazione residenza estera;Localita res. estera;Indirizzo res. estera;Zip res. estera")

        For i = 0 To ds2Exp.Tables(0).Rows.Count - 1

            Dim strCodiceGestDatev As String = ds2Exp.Tables(0).Rows(i)("Codice")
            Dim strCodiceFiscale As String = ds2Exp.Tables(0).Rows(i)("CodiceFiscale")
            Dim IntTipoContatto As Integer = ds2Exp.Tables(0).Rows(i)("IDTipologia")
            Dim intIDNAturaGiuridica As Integer = ds2Exp.Tables(0).Rows(i)("IDNaturaGiuridica")
            Dim strDenominazione As String
            ' Only IDTipologia 1 fills Denominazione. Other types leave it empty and rely on
            ' Cognome and Nome.
            If IntTipoContatto = 1 Then 'azienda
                strDenominazione = ds2Exp.Tables(0).Rows(i)("DescrizioneNominativo")
            Else
                strDenominazione = ""
            End If

            Dim strCognome As String = ds2Exp.Tables(0).Rows(i)("Cognome").ToString()
            Dim strNome As String = ds2Exp.Tables(0).Rows(i)("Nome").ToString()
            Dim strPIva As String = ds2Exp.Tables(0).Rows(i)("Piva").ToString()
            Dim strIndirizzoResidenza As String = ds2Exp.Tables(0).Rows(i)("Indirizzo").ToString()
            Dim strComuneResidenza As String = ds2Exp.Tables(0).Rows(i)("Città").ToString()
            Dim strProvResidenza As String = ds2Exp.Tables(0).Rows(i)("Provincia").ToString()
            Dim StrCapResidenza As String = ds2Exp.Tables(0).Rows(i)("Cap").ToString()
            Dim strNazziosneResidenza As String = ds2Exp.Tables(0).Rows(i)("Nazione").ToString()
            ' The four foreign-residence columns are always written empty.
            Dim strNazioneResEst As String = ""
            Dim strLocalitaResEst As String = ""
            Dim strIndirizzoResEst As String = ""
            Dim strCapResEst As String = ""
            Dim intNaturaGiuridica As Integer = 0
            ' The third CSV column is a code derived from IDTipologia (1→9, 2→3, 13→1); the fourth
            ' is the stored IDNaturaGiuridica unchanged.
            Select Case IntTipoContatto
                Case 1
                    intNaturaGiuridica = 9
                Case 2
                    intNaturaGiuridica = 3
                Case 13
                    intNaturaGiuridica = 1
            End Select
            ''intTipoContatto(0or1or2) ; strCodiceFornitore; Tipologia;Natura Giuridica; Denominazione;Cognome;Nome;PartitaIva;IndirizzoRes;Citta;Prov,Cap;Nazione;NazioneResEst;LocalitaResEst; IndirizzoResEst;CapResEst
            objwriter.WriteLine(strCodiceGestDatev & ";" & strCodiceFiscale & ";" & CStr(intNaturaGiuridica) & ";" & CStr(intIDNAturaGiuridica) & ";" & strDenominazione & ";" & strCognome & ";" & strNome & ";" & strPIva & ";" & strIndirizzoResidenza & ";" & strComuneResidenza & ";" & strProvResidenza & ";" & StrCapResidenza & ";" & strNazziosneResidenza & ";" & strNazioneResEst & ";" & strLocalitaResEst & ";" & strIndirizzoResEst & ";" & strCapResEst & ";")
            z = z + 1
            ProgressBar1.Increment(1)
        Next

        Finally
            objwriter.Close()
        End Try
    End Sub
    Public Sub EsportaDocumenti(ByVal strPercorsoeNomeFile As String)
        ''aGGIORNO CAMPI DI CAUSALE E REG. IVA
        AggiornaTabParametri()
        Dim strCodregivaCessCompens As String

        Dim strRegIva As String
        ' AggiornaTabParametri must run first: it adds CodRegIvaCessCompens to TAB_PARAMETRI when
        ' missing, so this scalar query cannot fail on an older schema. The value fills the last
        ' column of every header line.
        strCodregivaCessCompens = VariabiliGlobali.cl.sqlScalar_str("SELECT CodRegIvaCessCompens FROM TAB_PARAMETRI")

        Dim objwriter As New System.IO.StreamWriter(strPercorsoeNomeFile)
        Try
        objwriter.WriteLine("Num.movimento;Num.riga movim.;ragione sociale cli-for;data registrazione;data documento;Num.Doc;codice causale;indicatore esigibilità differita;Tipo pagamento;Mod. pagamento;Codice registro IVA;Protocollo iva;Importo ritenuta;Importo enasarco;Tipo Riga;Codice del conto;Codice fiscale del nominativo cli-for;Importo da imputare al conto;Importo IVA corrispondente;Codice norma IVA;Centro di costo;Cod. Registro Iva CES.COMP")
        Dim intProgressivoMovimento As Integer = 0

        ' This is the same condition used for the registry file and later by
        ' ImpostaEsportatoATrue. There is no ORDER BY, so lines follow the order SQL Server
        ' returns.
        Dim strCondWhereDocum As String = strCondizWhere
        Dim strSQL As String = "SELECT * " &
                                                "FROM TabDocumenti" &
                                                " WHERE IDAzienda = " & "'" & intIDAziendaCorrente & "'" & strCondWhereDocum

        Dim cnArch2Exp As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)

        ''usare adapter o datareader è uguale
        Dim daArch2Exp As New SqlClient.SqlDataAdapter(strSQL, cnArch2Exp)
        Dim dsArchivio2Exp As New DataSet
        Dim intTiPoContatto As Integer
        cnArch2Exp.Open()
        daArch2Exp.Fill(dsArchivio2Exp, "TabDocumenti")
        cnArch2Exp.Close()
        Dim intTotRecord As Integer = dsArchivio2Exp.Tables(0).Rows.Count
        Dim strCodicecausale As String
        Dim intIDDocExp As Integer
        Dim strRagSoc As String
        Dim intIDModPagamento As Integer
        Dim strModPagamento As String
        Dim decTotImp As Decimal
        Dim strNumSec As String = ""
        Dim strTipoPagamento As String
        Dim strCodCliAzie As String
        Dim dataDoc As Date
        Dim dataDocumeantoInStr As String
        Dim strPartitaIva As String
        Dim decRitAcconto As Single
        Dim decriportoAcconto As Single
        Dim DateFattFor As Date
        Dim DateFattForStr As String
        Dim strTipoContatto As String = ""
        Dim decNettoApagare As Decimal
        Dim intIDCentroDiCosto As Integer
        Dim decAliquotaIVA As Decimal
        Dim strCodiceFiscaleCliFor As String
        Dim strContoGiroInterno As String = ""
        Dim strcolonnaVuotafilecsv As String = ""

        For i = 0 To dsArchivio2Exp.Tables(0).Rows.Count - 1
            intProgressivoMovimento = intProgressivoMovimento + 1
            Dim intProgrParzialeRigaMovimento As Integer = 1
            intIDDocExp = dsArchivio2Exp.Tables(0).Rows(i)("IDDocumento")
            intTiPoContatto = dsArchivio2Exp.Tables(0).Rows(i)("TipoContatto")
            Dim intTipoDoc As Integer = CInt(dsArchivio2Exp.Tables(0).Rows(i)("TipoDocumento"))
            Dim intIDanagrafica As Integer = dsArchivio2Exp.Tables(0).Rows(i)("IDAnagrafica")
            intIDModPagamento = dsArchivio2Exp.Tables(0).Rows(i)("IDModPagamento")
            strRagSoc = dsArchivio2Exp.Tables(0).Rows(i)("RagSociale_Nominativo")
            ''Mi servono codice e fiscale cliente 
            strCodiceFiscaleCliFor = SqlRecuperaDatiinAnagrafica(intIDanagrafica, "CodiceFiscale")
            strPartitaIva = SqlRecuperaDatiinAnagrafica(intIDanagrafica, "Piva")
            decTotImp = dsArchivio2Exp.Tables(0).Rows(i)("TotaleImponibile")
            decNettoApagare = dsArchivio2Exp.Tables(0).Rows(i)("NettoAPagare")
            ' A NULL cost centre becomes 0, which is later looked up in TabRifCodici by ID.
            If dsArchivio2Exp.Tables(0).Rows(i)("IDCentroDiCosto") Is DBNull.Value Then
                intIDCentroDiCosto = 0
            Else
                intIDCentroDiCosto = dsArchivio2Exp.Tables(0).Rows(i)("IDCentroDiCosto")
            End If

            strRegIva = RecuperaCodiciRegIva(intIDDocExp)

            Dim dataCassa As String
            ''seleziona codice per tipodoc
            If intTipoDoc = 2 Or intTipoDoc = 12 Then
                dataDoc = dsArchivio2Exp.Tables(0).Rows(i)("DataDocumento")

                dataDocumeantoInStr = dataDoc.ToShortDateString()
                dataCassa = dataDocumeantoInStr
                strNumSec = dsArchivio2Exp.Tables(0).Rows(i)("Numerazione")

            ElseIf intTipoDoc = 3 Or intTipoDoc = 10 Or intTipoDoc = 13 Then
                dataDoc = dsArchivio2Exp.Tables(0).Rows(i)("DataDocumento")
                dataDocumeantoInStr = dataDoc.ToShortDateString()


                DateFattFor = dsArchivio2Exp.Tables(0).Rows(i)("DataFattFornitore")
                DateFattForStr = DateFattFor.ToShortDateString()
                dataCassa = DateFattForStr
                strNumSec = dsArchivio2Exp.Tables(0).Rows(i)("NumFattFornitore")

            End If

            If dsArchivio2Exp.Tables(0).Rows(i)("RitAcconto") Is DBNull.Value Then
                decRitAcconto = CSng(0)
            Else
                decRitAcconto = CSng(dsArchivio2Exp.Tables(0).Rows(i)("RitAcconto"))
            End If


            ' Goes into the Codice del conto column of the header line: "cli" for TipoContatto 1,
            ' "for" for 2.
            If intTiPoContatto = 1 Then
                strTipoContatto = "cli"
            ElseIf intTiPoContatto = 2 Then
                strTipoContatto = "for"

            End If

            Dim strFrazDoc As String = "0"
            ' The payment type text from TabModalitaPagamento is translated into the DATEV code
            ' through TabRifCodici. Quotes inside the value are doubled so it stays a valid SQL
            ' literal.
            strModPagamento = VariabiliGlobali.cl.sqlScalar_str("SELECT TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento = " & "'" & intIDModPagamento & "'")

            strTipoPagamento = RecuperaCodiciRIferimento("WHERE Riferimento = 'DATEV' AND UgualeA= " & "'" & Replace(strModPagamento, "'", "''") & "'" & " AND Oggetto = 'TipoPagamento'")

            ''recupero dati iva per fattura  
            Dim DatiIVA As DataSet = SQL_DSSAliquotaIVA(intIDDocExp)

            Dim intIvaSospesa As Boolean

            ' A NULL IvaSospesa counts as not suspended.
            If dsArchivio2Exp.Tables(0).Rows(i)("IvaSospesa") Is DBNull.Value Then
                intIvaSospesa = False
            Else
                intIvaSospesa = CBool(dsArchivio2Exp.Tables(0).Rows(i)("IvaSospesa"))
            End If

            ' For codes 2 and 12, the Oggetto picks CodCausaleFA or CodCausaleNC, or the _IvaSosp
            ' variant when IvaSospesa is set. Received types look up by UgualeA alone and take the
            ' first Codice found.
            If intTipoDoc = 2 Or intTipoDoc = 12 Then
                If intIvaSospesa = False Then
                    If intTipoDoc = 2 Then
                        strCodicecausale = RecuperaCodiciRIferimento("WHERE Riferimento = 'DATEV' AND UgualeA= " & "'" & intTipoDoc & "'" & " AND Oggetto = 'CodCausaleFA'")
                    ElseIf intTipoDoc = 12 Then
                        strCodicecausale = RecuperaCodiciRIferimento("WHERE Riferimento = 'DATEV' AND UgualeA= " & "'" & intTipoDoc & "'" & " AND Oggetto = 'CodCausaleNC'")
                    End If
                Else
                    If intTipoDoc = 2 Then
                        strCodicecausale = RecuperaCodiciRIferimento("WHERE Riferimento = 'DATEV' AND UgualeA= " & "'" & intTipoDoc & "'" & " AND Oggetto = 'CodCausaleFA_IvaSosp'")
                    ElseIf intTipoDoc = 12 Then
                        strCodicecausale = RecuperaCodiciRIferimento("WHERE Riferimento = 'DATEV' AND UgualeA= " & "'" & intTipoDoc & "'" & " AND Oggetto = 'CodCausaleNC_IvaSosp'")
                    End If

                End If
            Else
                strCodicecausale = RecuperaCodiciRIferimento("WHERE Riferimento = 'DATEV' AND UgualeA= " & "'" & intTipoDoc & "'")

            End If

            Dim strIdentificativoPagamento As String = ""
            Dim decImportoIva As Decimal = 0
            Dim strCodCausNarrat As String = ""
            Dim strCentroDiCosto As String = ""

            Dim strIvaPerCassa As String
            Dim strIvaPerCassaboolean As Boolean

            ' IvaPerCassa fills the "indicatore esigibilità differita" column as lowercase true or
            ' false. NULL counts as false.
            If dsArchivio2Exp.Tables(0).Rows(i)("IvaPerCassa") Is DBNull.Value Then
                strIvaPerCassaboolean = False
            Else
                strIvaPerCassaboolean = CBool(dsArchivio2Exp.Tables(0).Rows(i)("IvaPerCassa"))
            End If

            If strIvaPerCassaboolean = True Then
                strIvaPerCassa = "true"
            Else
                strIvaPerCassa = "false"
            End If
            ' In the header line, the ritenuta comes from RitAcconto (NULL becomes 0), the importo
            ' column holds NettoAPagare, and the IVA column stays at the 0 assigned to
            ' decImportoIva above.
            objwriter.WriteLine(CStr(intProgressivoMovimento) & ";" & CStr(intProgrParzialeRigaMovimento) & ";" & strRagSoc & ";" & dataCassa & ";" & dataDocumeantoInStr & ";" & strNumSec & ";" & strCodicecausale & ";" & strIvaPerCassa & ";" & strTipoPagamento & ";" & strIdentificativoPagamento & ";" & strRegIva & ";" & strcolonnaVuotafilecsv & ";" & CStr(decRitAcconto) & ";" & CStr(decriportoAcconto) & ";" & strFrazDoc & ";" & strTipoContatto & ";" & strCodiceFiscaleCliFor & ";" & CStr(decNettoApagare) & ";" & CStr(decImportoIva) & ";" & strCodCausNarrat & ";" & strCentroDiCosto & ";" & strCodregivaCessCompens)
            intProgrParzialeRigaMovimento = intProgrParzialeRigaMovimento + 1
            ' One line per group of rate, IVA code and account type. A document whose detail lines
            ' all have IDCodiceIva 0 gets only its header line.
            For f = 0 To DatiIVA.Tables(0).Rows.Count - 1
                ''Calcolo decImporto
                Dim dectotImporto As Decimal = Math.Round(CDec(DatiIVA.Tables(0).Rows(f)("TotaleImponibile")), 2, MidpointRounding.AwayFromZero)
                Dim decImpostaRiga As Decimal = Math.Round(CDec(DatiIVA.Tables(0).Rows(f)("TotaleImposta")), 2, MidpointRounding.AwayFromZero)
                decAliquotaIVA = DatiIVA.Tables(0).Rows(f)("AliquotaIVA")
                Dim intIDCodiceIva As Integer = DatiIVA.Tables(0).Rows(f)("IDCodiceIva")
                ' The account code comes from the row's IDTipoConto through
                ' SQL_RicavaCodContropartita, and the norm code from IDCodiceIva through
                ' SQL_RicavaCodiceIva.
                strContoGiroInterno = SQL_RicavaCodContropartita(DatiIVA.Tables(0).Rows(f)("IDTipoConto"))
                strCodCausNarrat = SQL_RicavaCodiceIva(intIDCodiceIva)


                ' Cost centre code looked up in TabRifCodici by the document's IDCentroDiCosto. It
                ' is the same for every VAT line of the document.
                strCentroDiCosto = Trim(RecuperaCodiciRIferimento("WHERE Riferimento = 'DATEV' AND ID = " & "'" & intIDCentroDiCosto & "'")).ToString()
                strCodCliAzie = ""


                strFrazDoc = "2"

                ' A VAT line leaves columns 3 to 14 and column 17 empty. It carries Tipo Riga "2",
                ' account, imponibile, imposta, norm code, cost centre and an empty final column.
                objwriter.WriteLine(CStr(intProgressivoMovimento) & ";" & CStr(intProgrParzialeRigaMovimento) & ";" & strcolonnaVuotafilecsv & ";" & strcolonnaVuotafilecsv & ";" & strcolonnaVuotafilecsv & ";" & strcolonnaVuotafilecsv & ";" & strcolonnaVuotafilecsv & ";" & strcolonnaVuotafilecsv & ";" & strcolonnaVuotafilecsv & ";" & strcolonnaVuotafilecsv & ";" & strcolonnaVuotafilecsv & ";" & strcolonnaVuotafilecsv & ";" & strcolonnaVuotafilecsv & ";" & strcolonnaVuotafilecsv & ";" & strFrazDoc & ";" & strContoGiroInterno & ";" & strcolonnaVuotafilecsv & ";" & CStr(dectotImporto) & ";" & CStr(decImpostaRiga) & ";" & strCodCausNarrat & ";" & strCentroDiCosto & ";" & strCodCliAzie)
                intProgrParzialeRigaMovimento = intProgrParzialeRigaMovimento + 1
            Next
        Next

        Finally
            objwriter.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the trimmed Codice of the first TabRifCodici row matching the WHERE text, or "" when
    ''' none matches; the query runs a second time to read the value. If opening or querying fails,
    ''' the connection is closed, the error is swallowed and Nothing is returned, which concatenates
    ''' as empty text in the CSV.
    ''' The WHERE text is inserted as given, so values inside it must already be quoted.
    ''' </summary>
    Public Function RecuperaCodiciRIferimento(ByVal Where As String) As String
        Dim strValue As String
        Dim Str As String
        Dim cnRif As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim cmdRif As New SqlClient.SqlCommand("SELECT Codice FROM TabRifCodici " & Where, cnRif)
        Try
            cnRif.Open()

            If (cmdRif.ExecuteScalar = Nothing) Then
                Str = ""
            Else
                Str = Trim(cmdRif.ExecuteScalar.ToString())
            End If
            strValue = Str
        Catch ex As Exception

        Finally
            cnRif.Close()
        End Try

        Return strValue
    End Function


    ''' <summary>
    ''' Reads the document's NumSec through DSTabDocumenti. NULL or empty gives "v1", otherwise its
    ''' trimmed value. With no row found it returns Nothing, which is written as an empty column.
    ''' </summary>
    Function RecuperaCodiciRegIva(ByVal intIDDoc As Integer) As String
        Dim strCodiciRegIvaStr As String
        Dim rsDoc As DataSet = DSTabDocumenti(intIDDoc)
        For i = 0 To rsDoc.Tables(0).Rows.Count - 1
            If rsDoc.Tables(0).Rows(i)("NumSec") Is DBNull.Value Then
                strCodiciRegIvaStr = "v1"
            Else
                If Len2(rsDoc.Tables(0).Rows(i)("NumSec")) = 0 Then
                    strCodiciRegIvaStr = "v1"
                Else
                    strCodiciRegIvaStr = Trim(rsDoc.Tables(0).Rows(i)("NumSec"))
                End If

            End If
        Next

        Return strCodiciRegIvaStr
    End Function
    ''' <summary>
    ''' Groups the detail lines by rate, IVA code and account type, sums tax and taxable amount,
    ''' drops lines with IDCodiceIva 0 and lists the highest rate first. Example: lines at 22% of
    ''' 100 and 50 plus one at 10% of 200, sharing code and account within each rate, give two rows:
    ''' 22% with 150 and 33, then 10% with 200 and 20.
    ''' </summary>
    Function SQL_DSSAliquotaIVA(ByVal intIDDocumento As Integer) As DataSet

        Dim strCondizToTImp As String = ""
        Dim SQL As New System.Text.StringBuilder
        Dim strSQLDoc As String = "SELECT TOP (100) PERCENT IDDocumento, AliquotaIVA, SUM(TotaleImposta) AS TotaleImposta, SUM(TotaleImponibile) AS TotaleImponibile, IDCodiceIva, IDTipoConto " &
                                  "FROM  TabDocumenti_Dettaglio GROUP BY IDDocumento, AliquotaIVA, IDCodiceIva, IDTipoConto " &
                                  "HAVING  (IDDocumento = " & "'" & intIDDocumento & "') AND (IDCodiceIva <> 0) ORDER BY AliquotaIVA DESC"
        Dim cnArch As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim daArch As New SqlClient.SqlDataAdapter(strSQLDoc, cnArch)
        Dim dsCarrello As New DataSet
        cnArch.Open()
        daArch.Fill(dsCarrello, "TabDocumenti_Dettaglio")
        cnArch.Close()
        Return dsCarrello
    End Function

    ''' <summary>
    ''' Opens frmImpostaExpDatev modeless and owned by this form, passing the current
    ''' strCondizWhere. That value is Nothing until an export button has run.
    ''' </summary>
    Private Sub lblIMpostaCodiciEsportazione_Click(sender As Object, e As EventArgs) Handles lblIMpostaCodiciEsportazione.Click
        Dim FrmImpCodiciEsport As New frmImpostaExpDatev With {
            .Owner = Me
        }
        FrmImpCodiciEsport.Inizializza(Me, strCondizWhere)
        FrmImpCodiciEsport.Show()
    End Sub
    ''' <summary>
    ''' Adds CodCausale, CodRegIva and CodRegIvaCessCompens to TAB_PARAMETRI as nvarchar(30) when
    ''' they are missing. All three guarded ALTERs run in one batch, so repeated runs change nothing
    ''' once the columns exist.
    ''' </summary>
    Public Sub AggiornaTabParametri()

        Using cnAlt As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cnAlt.Open()
        Dim ComandoSQL As String = "IF NOT EXISTS " &
                                 "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '" & "TAB_PARAMETRI" & "' AND COLUMN_NAME = '" & "CodCausale" & "') " &
                                 "ALTER TABLE " & "TAB_PARAMETRI" & " ADD CodCausale" & " nvarchar(30) " &
                                 "IF NOT EXISTS " &
                                 "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '" & "TAB_PARAMETRI" & "' AND COLUMN_NAME = '" & "CodRegIva" & "') " &
                                 "ALTER TABLE " & "TAB_PARAMETRI" & " ADD CodRegIva" & " nvarchar(30) " &
                                 "IF NOT EXISTS " &
                                 "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '" & "TAB_PARAMETRI" & "' AND COLUMN_NAME = '" & "CodRegIvaCessCompens" & "') " &
                                 "ALTER TABLE " & "TAB_PARAMETRI" & " ADD CodRegIvaCessCompens" & " nvarchar(30) "

        Dim Cmd As New SqlClient.SqlCommand(ComandoSQL, cnAlt)
        Cmd.ExecuteReader()
        cnAlt.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Reads one ANAGRAFICA field by ID. Only "CodiceFiscale" and "Piva" are handled: any other
    ''' name, or an unknown ID, returns Nothing, and a NULL returns "". strNomecampo is placed in
    ''' the SELECT as a column name, so callers pass only these fixed names.
    ''' </summary>
    Public Function SqlRecuperaDatiinAnagrafica(ByVal intIDanagrafica As Integer, ByVal strNomecampo As String) As String
        Dim strDatoddRicevere As String
        Dim str As String = "SELECT " & strNomecampo & " FROM ANAGRAFICA WHERE IDAnagrafica = " & "'" & intIDanagrafica & "'"

        Dim connesseranag As SqlClient.SqlConnection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim cmd As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(str, connesseranag)
        Dim ds As New DataSet

        ''apro connessione con database
        connesseranag.Open()
        cmd.Fill(ds, "ANAGRAFICA")
        connesseranag.Close()

        For i = 0 To ds.Tables(0).Rows.Count - 1
            If strNomecampo = "CodiceFiscale" Then
                If ds.Tables(0).Rows(i)("CodiceFiscale") Is DBNull.Value Then
                    strDatoddRicevere = ""
                Else
                    strDatoddRicevere = ds.Tables(0).Rows(i)("CodiceFiscale")
                End If
            ElseIf strNomecampo = "Piva" Then
                If ds.Tables(0).Rows(i)("Piva") Is DBNull.Value Then
                    strDatoddRicevere = ""
                Else
                    strDatoddRicevere = ds.Tables(0).Rows(i)("Piva")
                End If
            End If
        Next
        Return strDatoddRicevere
    End Function
    ''' <summary>
    ''' Sets Esportato to true on every company document matching strCondizWhere, the same condition
    ''' both files were built from. Run right after them, it marks exactly the exported set.
    ''' </summary>
    Sub ImpostaEsportatoATrue()
        Dim cnDoc As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cnDoc.Open()
        Dim strNomeTab As String = "TabDocumenti"
        Dim intIDUtente As String = CStr(intIDUtenteConnesso)

        Dim boolValue = True
        Dim ComandoSQL As String = "IF EXISTS " &
                   "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '" & strNomeTab & "' AND COLUMN_NAME = '" & "Esportato" & "') " &
                   "UPDATE " & strNomeTab & " SET " & "Esportato" & "  = " & "'" & CStr(boolValue) & "'" &
                   "WHERE TabDocumenti.IDAzienda = " & "'" & intIDAziendaCorrente & "' " & strCondizWhere
        Dim cmdDoc As New SqlClient.SqlCommand(ComandoSQL, cnDoc)

        cmdDoc.ExecuteReader()
        cnDoc.Close()
    End Sub


    Private Sub dgElenco_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElenco.CellContentClick

    End Sub
End Class
