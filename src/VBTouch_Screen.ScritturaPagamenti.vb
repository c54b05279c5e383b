Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the current instalment row and the document header and hands them to a modal
    ''' Form_Pagamento in "MODIFICA" mode. After the dialog closes it recalculates the totals. Any
    ''' exception becomes an error message and is not rethrown.
    ''' </summary>
    Public Sub ApriFormGestPagamento()
        Try
            ' An empty grid leaves nothing to edit, so the method returns silently.
            If Me.dgRatePagamenti.RowCount = 0 Then
                Exit Sub
            End If

            ' The current cell must exist and point to a real row, not the placeholder row for new
            ' entries; otherwise the method returns without opening anything.
            If Me.dgRatePagamenti.CurrentCell Is Nothing Then Exit Sub
            Dim numRiga As Integer = Me.dgRatePagamenti.CurrentCell.RowIndex
            If numRiga < 0 OrElse numRiga >= Me.dgRatePagamenti.Rows.Count Then Exit Sub
            If Me.dgRatePagamenti.Rows(numRiga).IsNewRow Then Exit Sub
            Dim oRow As DataGridViewRow = Me.dgRatePagamenti.Rows(numRiga)

            ' The dialog is owned by this screen and gets the row index as text in txtNumRiga.
            Using f As New Form_Pagamento
            f.Owner = Me

            ' Payment types are loaded first and the combo text is then cleared, so the dialog
            ' opens with no type chosen.
            f.PopolaTipoPagamentoFattPA()

            f.cmbTipoPagamento.Text = Nothing
            f.txtNumRiga.Text = numRiga.ToString()

            Dim IDCliente As Integer = DbInteger(Me.txtIDCliente.Text)
            ' The counterparty is always passed as a customer here; the supplier ID is fixed at 0.
            Dim IDFornitore As Integer = 0
            Dim strNomeCliente As String = SafeText(Me.txtCliente.Text).Trim()

            Dim IDDocumento As Integer = DbInteger(Me.txtIDFattura.Text)
            Dim IDTipoDocumento As Integer = Me.intTipoDocumento
            Dim IDTipoConto As Integer = DbInteger(GetGridCellValue(oRow, "dgTipoConto"))
            Dim dataDocumento As Date? = ToNullableDate(Me.DataDoc.Value)
            ' Without a valid document date the dialog is not opened. The description built below
            ' also needs this date.
            If Not dataDocumento.HasValue Then
                MessageBox.Show("La data del documento non è valida.", "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim strTipoPagamento As String = SafeText(GetGridCellValue(oRow, "dgTipoPagamento")).Trim()
            Dim dataRata As Date? = ToNullableDate(GetGridCellValue(oRow, "dgDataRata"))
            Dim dataPag As Date? = ToNullableDate(GetGridCellValue(oRow, "dgDataPagamento"))
            Dim DataAss As Date? = ToNullableDate(GetGridCellValue(oRow, "ColDataVersAssegni"))
            Dim ImportoRata As Decimal = DbDecimal(GetGridCellValue(oRow, "dgImportoRata"))
            Dim ImportoResiduo As Decimal = DbDecimal(GetGridCellValue(oRow, "dgImportoResiduo"))
            Dim ImportoSaldato As Decimal = DbDecimal(GetGridCellValue(oRow, "dgImportoSaldato"))
            Dim IDmodPagamento As Integer = DbInteger(GetGridCellValue(oRow, "dgIDModPagamento"))
            Dim strAccreditoInConto As String = SafeText(GetGridCellValue(oRow, "dgAccreditoInConto")).Trim()
            Dim strNote As String = SafeText(GetGridCellValue(oRow, "dgNote")).Trim()
            Dim bolSaldato As Boolean = DbBoolean(GetGridCellValue(oRow, "dgSaldato"))
            Dim bolEntrata As Boolean = DbBoolean(GetGridCellValue(oRow, "dgEntrata"))
            Dim bolUscita As Boolean = DbBoolean(GetGridCellValue(oRow, "dgUscita"))
            Dim bolAssegnoIncassato As Boolean = DbBoolean(GetGridCellValue(oRow, "ColAssegnoIncassato"))
            Dim bitAccont As Boolean = DbBoolean(GetGridCellValue(oRow, "dgAcconto"))

            ' The down-payment flag drives the dialog label: "Acconto" for a down payment,
            ' "Scadenza" for an ordinary due instalment.
            f.bitAcconto = bitAccont
            If bitAccont = False Then
                f.lblTipoPagamento.Text = "Scadenza"
            Else
                f.lblTipoPagamento.Text = "Acconto"
            End If

            Dim NumDocLetterale As String = ""
            ' The letter suffix from cmbNr2 is appended only when that label has text.
            If Len2(Me.cmbNr2.Text) <> 0 Then
                NumDocLetterale = SafeText(Me.cmbNr2.Text).Trim
            End If

            ' Two numbers are built: number plus letter here, and number plus year plus letter
            ' below. For example, "15", "24" and "B" give "15B" and "1524B".
            Dim NumeroDocSenzaAnno As String = SafeText(Me.txtNumDoc.Text).Trim & NumDocLetterale
            Dim AnnoDocumento As String = SafeText(Me.txtNumerazAnno.Text).Trim()
            Dim NumeroDocumento As String = SafeText(Me.txtNumDoc.Text).Trim & AnnoDocumento & NumDocLetterale

            ' Dialog heading, built like "Fattura N° 1524B (customer)  - del 05/03/2024", with the
            ' date in dd/MM/yyyy format.
            Dim DescrDocumento As String = SafeText(Me.strNomeDocumento).Trim & " N° " & NumeroDocumento & " (" & SafeText(Me.txtCliente.Text).Trim & ")  - del " & dataDocumento.Value.ToString("dd/MM/yyyy")

            Dim StatoDataAn As Nullable(Of Date) = Nothing
            If Not MaskedDateIsEmpty(Me.txtDataSaldoDoc) Then
                StatoDataAn = ToNullableDate(Me.txtDataSaldoDoc.Text)
            End If

            Dim IDBanca As Integer = 0

            ' A bank ID is passed only when the credit target is "Banca", compared
            ' case-insensitively. Otherwise IDBanca stays 0.
            If String.Compare(strAccreditoInConto, "Banca", True) = 0 Then
                IDBanca = DbInteger(GetGridCellValue(oRow, "dgIDBancaAzienda"))
            End If

            ' If the grid has no dgIDPagamento column, 0 is passed as the instalment ID.
            If Me.dgRatePagamenti.Columns.Contains("dgIDPagamento") Then
                f._IDPagamento = DbInteger(GetGridCellValue(oRow, "dgIDPagamento"))
            Else
                f._IDPagamento = 0
            End If
            f._IDDocumento = IDDocumento

            ' These are document-wide totals (total, settled, still to settle) read from the text
            ' boxes, not from the selected row.
            Dim importoTotDoc As Decimal = DbDecimal(Me.txtTotImportoPagamento.Text)
            Dim importoSaldatoDoc As Decimal = DbDecimal(Me.txtSaldato.Text)
            Dim importoDaSaldare As Decimal = DbDecimal(Me.txtDaSaldare.Text)


            f.VisualizzaDati(IDCliente, IDDocumento, IDTipoDocumento, strNomeCliente, DescrDocumento, dataDocumento, NumeroDocSenzaAnno,
                             dataRata, ImportoRata, IDmodPagamento, IDTipoConto, dataPag, strAccreditoInConto, bolSaldato, importoTotDoc,
                             "MODIFICA", importoSaldatoDoc, importoDaSaldare, IDFornitore, ImportoSaldato, bolEntrata, bolUscita, StatoDataAn, IDBanca, strNote, strTipoPagamento, DataAss, bolAssegnoIncassato, ImportoResiduo)
            ' The button text and yellow background mark the dialog as editing an existing
            ' instalment.
            f.btnConfermaPagato.Text = "Modifica"
            f.BackColor = System.Drawing.Color.LightYellow
            f.ShowDialog()
            End Using
            ' Runs after ShowDialog returns, whichever way the dialog was closed, so the totals
            ' reflect any change it made to the grid.
            Me.RicalcolaSaldoPagamenti()
        Catch ex As Exception
            ' A failure anywhere above, including inside the dialog, ends here and nothing is
            ' recalculated.
            MessageBox.Show("Errore durante l'apertura della gestione pagamento." & vbCrLf & ex.Message, "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Saves every grid row through SQL_RegistraPagamenti and writes the returned ID back into the
    ''' row. For settled rows it also adds an income or expense entry to the cash journal.
    ''' Exceptions are not caught here. Convert.ToInt32 throws on a non-numeric customer ID before
    ''' any row is saved.
    ''' </summary>
    Public Sub ScriviNeiPagamenti(intIDDoc As Integer, intIDTipoDoc As Integer, strDescrDoc As String)
        Dim IDCliente As Integer = Convert.ToInt32(txtIDCliente.Text)
        Dim DescrTipoContoRif As String
        Dim Note_ID As String
        Dim AccreditoBanca As String
        Dim IDTipoConto As Integer
        Dim DescrBanca1 As String
        Dim DescrBanca2 As String
        Dim IDBanca1 As Integer
        Dim IDBanca2 As Integer
        Dim Descrizionepagamento As String
        Dim bolSaldato As Boolean
        Dim bolBloccato As Boolean
        Dim ImportoSaldato As Decimal
        Dim ImportoResiduo As Decimal
        Dim ImportoRata As Decimal
        Dim IDmodPagamento As Integer
        Dim IDPagamento As Integer
        Dim dataRata As Nullable(Of Date)
        Dim DataPagam As Nullable(Of Date)
        Dim DataAssegno As Nullable(Of Date)
        Dim dtDataDocumento As Date
        Dim bolEntryPay As Boolean
        Dim bolUscita As Boolean
        Dim bolAssegnoIncassato As Boolean
        Dim bolRibaEmessa As Boolean
        Dim bitAcconto As Boolean
        Dim strTipoPagamento As String
        Dim RifPagTipoPagamento As Integer
        Dim NumRif As Integer
        Dim ImportoRif1 As Decimal = 0
        Dim ImportoRif2 As Decimal = 0

        Dim NumDocLettera As String = Trim(Me.cmbNr2.Text)
        ' An empty contact type becomes 0. Any other text is implicitly converted to Integer,
        ' which throws if it is not numeric.
        If Len2(Me.txtTipoContatto.Text) = 0 Then
            RifPagTipoPagamento = 0
        Else
            RifPagTipoPagamento = Me.txtTipoContatto.Text
        End If


        ' Rows are processed in grid order. A failure on one row leaves the earlier rows already
        ' saved and the later ones untouched.
        For rw As Integer = 0 To dgRatePagamenti.RowCount - 1
            ' A null ID is sent as 0, and the value returned below replaces it in the row.
            If Not IsDBNull(dgRatePagamenti.Item("dgIDPagamento", rw).Value) Then
                IDPagamento = CInt(dgRatePagamenti.Item("dgIDPagamento", rw).Value)
            Else
                IDPagamento = 0
            End If
            IDmodPagamento = Convert.ToInt32(dgRatePagamenti.Item("dgIDModPagamento", rw).Value)
            ' Unlike the bank descriptions, notes and flags handled below, these cells are
            ' assigned without a DBNull check, so they must hold values.
            ImportoRata = dgRatePagamenti.Item("dgImportoRata", rw).Value
            Descrizionepagamento = Convert.ToString(dgRatePagamenti.Item("dgDescrizionePagamento", rw).Value)
            bolSaldato = dgRatePagamenti.Item("dgSaldato", rw).Value
            bolEntryPay = dgRatePagamenti.Item("dgEntrata", rw).Value
            bolUscita = dgRatePagamenti.Item("dgUscita", rw).Value

            ' This updates the shared field. The payment record therefore gets this row's document
            ' type, while the journal entry gets the intIDTipoDoc parameter.
            intTipoDocumento = dgRatePagamenti.Item("dgTipoDocumento", rw).Value
            AccreditoBanca = dgRatePagamenti.Item("dgAccreditoInConto", rw).Value
            IDTipoConto = dgRatePagamenti.Item("dgTipoConto", rw).Value
            bolBloccato = dgRatePagamenti.Item("dgBloccato", rw).Value
            ImportoSaldato = dgRatePagamenti.Item("dgImportoSaldato", rw).Value
            ImportoResiduo = dgRatePagamenti.Item("dgImportoResiduo", rw).Value
            IDBanca1 = dgRatePagamenti.Item("dgIDBancaNominativo", rw).Value
            IDBanca2 = dgRatePagamenti.Item("dgIDBancaAzienda", rw).Value
            If Not IsDBNull(dgRatePagamenti.Item("dgDescrBancaAzienda", rw).Value) Then
                DescrBanca2 = dgRatePagamenti.Item("dgDescrBancaAzienda", rw).Value
            Else
                DescrBanca2 = ""
            End If
            If Not IsDBNull(dgRatePagamenti.Item("dgDescrbancaNominativo", rw).Value) Then
                DescrBanca1 = dgRatePagamenti.Item("dgDescrbancaNominativo", rw).Value
            Else
                DescrBanca1 = ""
            End If

            ' The grid's residual amount is discarded and recomputed. For example, an instalment
            ' of 100 with 40 settled stores a residual of 60.
            ImportoResiduo = ImportoRata - ImportoSaldato
            ' Despite its name, this value includes the year text, unlike the value of the same
            ' name in ApriFormGestPagamento.
            Dim NumeroDocSenzaAnno As String = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & NumDocLettera
            Dim DataDocumento As String = DataDoc.Text
            ' The same document total from the text box is stored on every instalment.
            Dim TotImportoPagam As Decimal = Convert.ToDecimal(Me.txtTotImportoPagamento.Text)
            Dim ClienteFornitore As String = Trim(txtCliente.Text)
            bitAcconto = dgRatePagamenti.Item("dgAcconto", rw).Value
            ' A null or empty notes cell is stored as an empty string.
            If Not IsDBNull(dgRatePagamenti.Item("dgNote", rw).Value) AndAlso dgRatePagamenti.Item("dgNote", rw).Value <> Nothing Then
                Note_ID = dgRatePagamenti.Item("dgNote", rw).Value
            Else
                Note_ID = ""
            End If
            ' A missing payment type is saved as "Non definito".
            If Not IsDBNull(dgRatePagamenti.Item("dgTipoPagamento", rw).Value) Then
                strTipoPagamento = dgRatePagamenti.Item("dgTipoPagamento", rw).Value
            Else
                strTipoPagamento = "Non definito"
            End If
            ' For down payments, "Acconto " (with its trailing space) is inserted into the journal
            ' description. Otherwise Nothing concatenates as empty text.
            If bitAcconto = True Then
                DescrTipoContoRif = "Acconto "
            Else
                DescrTipoContoRif = Nothing
            End If


            ' The time part is dropped, so only the calendar day of the picker is saved.
            dtDataDocumento = DataDoc.Value.Date
            dataRata = ToNullableDate(dgRatePagamenti.Item("dgDataRata", rw).Value)
            DataPagam = ToNullableDate(dgRatePagamenti.Item("dgDataPagamento", rw).Value)
            DataAssegno = ToNullableDate(Me.dgRatePagamenti.Item("ColDataVersAssegni", rw).Value)
            ' Cheque-cashed and receipt-issued flags default to False when their cells are null.
            If Not IsDBNull(dgRatePagamenti.Item("ColAssegnoIncassato", rw).Value) Then
                bolAssegnoIncassato = dgRatePagamenti.Item("ColAssegnoIncassato", rw).Value
            Else
                bolAssegnoIncassato = False
            End If
            If Not IsDBNull(Me.dgRatePagamenti.Item("colRibaEmessa", rw).Value) Then
                bolRibaEmessa = dgRatePagamenti.Item("colRibaEmessa", rw).Value
            Else
                bolRibaEmessa = False
            End If

            ' The existing ID, or 0, is passed last, and the call returns the ID under which the
            ' row was saved.
            Dim IDPagamentoRegistrato As Integer = ModSQL_TabPagamenti.SQL_RegistraPagamenti(IDmodPagamento, Descrizionepagamento, dataRata, ImportoRata, bolSaldato, bolEntryPay, bolUscita, Me.intTipoDocumento, strDescrDoc, intIDDoc, NumeroDocSenzaAnno,
                         dtDataDocumento, TotImportoPagam, IDCliente, ClienteFornitore, AccreditoBanca, DataPagam, ImportoResiduo, ImportoSaldato, IDTipoConto, bolBloccato, IDBanca2, IDBanca1, DescrBanca2, DescrBanca1,
                         RifPagTipoPagamento, bitAcconto, Note_ID, strTipoPagamento, DataAssegno, bolAssegnoIncassato, bolRibaEmessa, IDPagamento)
            ' A non-positive ID stops the whole save. The user sees the document ID and the
            ' 1-based row number. This row gets no journal entry and later rows are not saved.
            If IDPagamentoRegistrato <= 0 Then
                MessageBox.Show("Il pagamento non è stato registrato correttamente." & vbCrLf &
    "Documento ID: " & intIDDoc & vbCrLf &
    "Riga pagamento: " & (rw + 1).ToString(), "Registrazione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                ' Writing the ID back means a later save of the same grid passes this ID again
                ' instead of 0.
                dgRatePagamenti.Item("dgIDPagamento", rw).Value = IDPagamentoRegistrato
            End If


            ' REGISTRAZIONE
            If bolSaldato = True Then
                ' No reference number or reference amounts are used, so NumRif and both amounts
                ' stay 0.
                NumRif = 0
                Dim strTipoMovimento As String
                Dim strPrefissoDescrizione As String
                ' Only the income flag is checked: a row not marked as income is recorded as
                ' "Uscita" even if its expense flag is also False.
                If bolEntryPay Then
                    strTipoMovimento = "Entrata"
                    strPrefissoDescrizione = "Incasso - "
                Else
                    strTipoMovimento = "Uscita"
                    strPrefissoDescrizione = "Pagamento - "
                End If
                ' dataRata.Value needs a due date; a row settled without one throws here after its
                ' payment record has already been saved. The entry gets the document total as well
                ' as the settled amount, plus the connected user's ID. Its description reads like
                ' "Incasso - Acconto Fattura N° 1524B".
                ModSQL_TabPrimaNotaContabile.SQL_RegistraPrimaNOtaContabile(strTipoMovimento, dataRata.Value, strPrefissoDescrizione & DescrTipoContoRif & Me.strNomeDocumento & " N° " & NumeroDocSenzaAnno, Convert.ToDecimal(Me.txtTotImportoPagamento.Text), Descrizionepagamento,
                                                                            VariabiliGlobali.intIDUtenteConnesso, IDBanca2, DescrBanca2, Me.intAnnoDocumento,
                                                                            intIDDoc, AccreditoBanca, IDPagamentoRegistrato, intIDTipoDoc, Me.intIDCliente,
                                                                            Trim(Me.txtCliente.Text), IDTipoConto, ImportoSaldato, strTipoPagamento, Note_ID, NumRif, ImportoRif1, ImportoRif2, 0, 0D)
            End If
        Next

    End Sub


End Class
