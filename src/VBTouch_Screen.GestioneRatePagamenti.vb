Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    ' -------------------------------------------------------------------------
    ' Funzione unificata (VBTouch) - scrive direttamente nel datagrid dei pagamenti
    Public Sub InserisciRateInDataGrid(ByVal numRiga As Integer,
                                       ByVal intIDmodPagamento As Integer,
                                       ByVal DataRata As Date,
                                       ByVal valImportoRata As Decimal,
                                       ByVal strDescrPagamento As String,
                                       ByVal strDescrizioneDocumento As String,
                                       ByVal valTotImportoDoc As Decimal,
                                       ByVal strAccreditoIn As String,
                                       ByVal intIDTipoConto As Integer)
        ' Fills one payment-grid row with a rate. It reuses row numRiga when that is a real row
        ' and otherwise appends a row. It then derives the settled and remaining amounts from the
        ' payment mode, stamps document, customer and bank data, and finally calls
        ' RicalcolaSaldoPagamenti so the totals panel matches the grid. Any exception is shown in
        ' a message box and swallowed, so a row may be left partly filled.
        Try
            ' A negative index is ignored silently: nothing is added and totals are not
            ' recalculated.
            If numRiga < 0 Then Exit Sub

            ' An index past the end, or one pointing at the grid's placeholder new row, makes the
            ' method append a row and write into that one instead. For example, with 3 real rows
            ' plus the new row, numRiga 5 and numRiga 3 both end up writing into the row returned
            ' by Rows.Add.
            If numRiga >= dgRatePagamenti.Rows.Count OrElse dgRatePagamenti.Rows(numRiga).IsNewRow Then
                numRiga = dgRatePagamenti.Rows.Add()
            End If

            ' Text inputs are normalised and trimmed before being stored, so the grid never
            ' receives leading or trailing spaces from callers.
            strDescrPagamento = Mod_SqlDataHelper.SafeText(strDescrPagamento).Trim()
            strDescrizioneDocumento = Mod_SqlDataHelper.SafeText(strDescrizioneDocumento).Trim()
            strAccreditoIn = Mod_SqlDataHelper.SafeText(strAccreditoIn).Trim()

            ' The defaults describe an unsettled incoming rate; the document type and payment mode
            ' change them below.
            Dim bitsaldato As Boolean = False
            Dim valimportoSaldato As Decimal = 0D
            Dim valImportoResiduo As Decimal = 0D
            Dim bitEntrata As Boolean = True
            Dim bitUscita As Boolean = False

            ' Document type 12 flips the direction flags so the row counts as outgoing;
            ' RicalcolaSaldoPagamenti uses dgEntrata and dgUscita to pick which totals the row
            ' feeds.
            If intTipoDocumento = 12 Then
                bitEntrata = False
                bitUscita = True
            End If

            ' The document ID comes from the intIDFattura field, falling back to the txtIDFattura
            ' text box when the field gives 0.
            Dim intIDDoc As Integer = Mod_SqlDataHelper.DbInteger(intIDFattura)
            If intIDDoc = 0 Then intIDDoc = Mod_SqlDataHelper.DbInteger(txtIDFattura.Text)

            ' This writes the form-level intIDCliente, which the customer-bank lookup further down
            ' reads.
            intIDCliente = Mod_SqlDataHelper.DbInteger(txtIDCliente.Text)
            Dim strDescrTipoPagamento As String = ""
            ' The payment-type description and the immediate-payment flag are looked up only for a
            ' positive mode ID; with 0 the description stays empty and the rate stays unsettled.
            If intIDmodPagamento > 0 Then
                strDescrTipoPagamento = Mod_SqlDataHelper.SafeText(cl.sqlScalar_str("SELECT TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento = " & intIDmodPagamento)).Trim()
            End If

            If intIDmodPagamento > 0 Then
                bitsaldato = SQL_PagamentoImmediato_InTabModalitaPagamento(intIDmodPagamento)
            End If

            ' An immediate-payment mode marks the rate as paid in full on its due date; otherwise
            ' the payment date is cleared and nothing is paid. Example: a rate of 250 with a
            ' non-immediate mode gets settled 0 and remaining 250, and with an immediate mode
            ' settled 250 and remaining 0.
            If bitsaldato Then
                dgRatePagamenti("dgDataPagamento", numRiga).Value = DataRata.Date
                valimportoSaldato = valImportoRata
            Else
                dgRatePagamenti("dgDataPagamento", numRiga).Value = Nothing
                valimportoSaldato = 0D
            End If

            valImportoResiduo = valImportoRata - valimportoSaldato

            ' The invoice date prefers the DataDocumento value and falls back to the DataDoc
            ' picker when that value cannot be turned into a date.
            Dim dataDocFatturaNullable As Nullable(Of Date) = Mod_SqlDataHelper.ToNullableDate(DataDocumento)
            If Not dataDocFatturaNullable.HasValue Then
                dataDocFatturaNullable = Mod_SqlDataHelper.ToNullableDate(DataDoc.Value)
            End If
            ' The document number is built as the number, then the cmbNr2 suffix, then the year
            ' numbering, with no separators.
            Dim strNumeroDocumento As String = (Mod_SqlDataHelper.SafeText(txtNumDoc.Text).Trim() &
                                                Mod_SqlDataHelper.SafeText(cmbNr2.Text).Trim() &
                                                Mod_SqlDataHelper.SafeText(txtNumerazAnno.Text).Trim())

            ' ID 0 marks the payment as new. The deposit, blocked and supplier fields are always
            ' reset for rows written here.
            dgRatePagamenti("dgIDPagamento", numRiga).Value = 0
            dgRatePagamenti("dgIDDocumento", numRiga).Value = intIDDoc
            dgRatePagamenti("dgIDModPagamento", numRiga).Value = intIDmodPagamento
            dgRatePagamenti("dgDataRata", numRiga).Value = DataRata.Date
            dgRatePagamenti("dgImportoRata", numRiga).Value = valImportoRata
            dgRatePagamenti("dgDescrizionePagamento", numRiga).Value = strDescrPagamento
            dgRatePagamenti("dgSaldato", numRiga).Value = bitsaldato
            dgRatePagamenti("dgEntrata", numRiga).Value = bitEntrata
            dgRatePagamenti("dgUscita", numRiga).Value = bitUscita
            dgRatePagamenti("dgAcconto", numRiga).Value = False
            dgRatePagamenti("dgTipoDocumento", numRiga).Value = intTipoDocumento
            dgRatePagamenti("dgDescrizioneDoc", numRiga).Value = strDescrizioneDocumento
            dgRatePagamenti("dgNumeroDocumento", numRiga).Value = strNumeroDocumento
            dgRatePagamenti("dgImportoDocumento", numRiga).Value = valTotImportoDoc
            dgRatePagamenti("dgIDAnagrafica", numRiga).Value = intIDCliente
            dgRatePagamenti("dgIDFornitore", numRiga).Value = 0
            dgRatePagamenti("dgRagSociale", numRiga).Value = Mod_SqlDataHelper.SafeText(txtCliente.Text).Trim()

            ' When no document date can be read, the cell is cleared rather than given a default
            ' date.
            If dataDocFatturaNullable.HasValue Then
                dgRatePagamenti("dgDataFattura", numRiga).Value = dataDocFatturaNullable.Value.Date
            Else
                dgRatePagamenti("dgDataFattura", numRiga).Value = Nothing
            End If

            dgRatePagamenti("dgAccreditoInConto", numRiga).Value = strAccreditoIn
            dgRatePagamenti("dgTipoConto", numRiga).Value = intIDTipoConto

            dgRatePagamenti("dgBloccato", numRiga).Value = False
            dgRatePagamenti("dgImportoSaldato", numRiga).Value = valimportoSaldato
            dgRatePagamenti("dgImportoResiduo", numRiga).Value = valImportoResiduo
            dgRatePagamenti("dgTipoPagamento", numRiga).Value = strDescrTipoPagamento

            ' The bank fields default to 0 and empty text, which is what the grid receives when no
            ' bank applies.
            Dim int_IDBancaAzienda As Integer = 0
            Dim int_IDBancaNominativo As Integer = 0
            Dim str_DescrIBANBancaAzienda As String = ""
            Dim str_DescrIBANBancaNominativo As String = ""
            ' The company bank is resolved only when the credit destination equals "Banca",
            ' ignoring case. The ID is taken from txtIDBancaNs first, then from the payment mode's
            ' own IDBanca, then from the default bank in TabBanche for the current company, the
            ' first by NomeBanca. Each step runs only if the previous one gave 0.
            If String.Compare(strAccreditoIn, "Banca", True) = 0 Then
                int_IDBancaAzienda = Mod_SqlDataHelper.DbInteger(txtIDBancaNs.Text)
                If int_IDBancaAzienda = 0 AndAlso intIDmodPagamento > 0 Then
                    int_IDBancaAzienda = cl._sqlScalar_int("SELECT IDBanca FROM TabModalitaPagamento WHERE IDModPagamento = " & intIDmodPagamento, Nothing)
                End If
                If int_IDBancaAzienda = 0 Then
                    Dim IDAzienda As Integer = 0
                    int_IDBancaAzienda = cl._sqlScalar_int("SELECT TOP 1 IDBanca FROM TabBanche WHERE IDAnagrafica = " & IDAzienda & " AND IDAzienda = " & intIDAziendaCorrente & " AND Predefinito = 1 ORDER BY NomeBanca", Nothing)
                End If
                ' The integer is used as a condition, so any non-zero ID passes. The description
                ' is the bank name, followed by " iban : " and the IBAN only when an IBAN is
                ' stored; a bank with no IBAN shows just its name.
                If int_IDBancaAzienda Then
                    Dim BancaIn As String = Mod_SqlDataHelper.SafeText(cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = " & int_IDBancaAzienda)).Trim()
                    Dim BancaInIban As String = Mod_SqlDataHelper.SafeText(cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = " & int_IDBancaAzienda)).Trim()
                    If BancaInIban <> "" Then BancaInIban = " iban : " & BancaInIban
                    str_DescrIBANBancaAzienda = BancaIn & BancaInIban
                End If
            End If

            ' A non-zero customer ID loads that customer's default banks for the current company,
            ' ordered by NomeBanca, and only the first row is used. If no row comes back, the
            ' customer bank stays at 0 and empty. This lookup does not depend on the credit
            ' destination.
            If intIDCliente Then
                Dim dsBancheCliente As DataSet = MosSQL_tabelle.SQL_DSTabBanche("WHERE IDAnagrafica = " & intIDCliente & " AND IDAzienda = " & intIDAziendaCorrente & " AND Predefinito = 1 ", "ORDER BY NomeBanca")
                If dsBancheCliente IsNot Nothing AndAlso dsBancheCliente.Tables.Count > 0 AndAlso dsBancheCliente.Tables(0).Rows.Count > 0 Then
                    With dsBancheCliente.Tables(0).Rows(0)
                        int_IDBancaNominativo = Mod_SqlDataHelper.DbInteger(.Item("IDBanca"))
                        Dim BancaNominativo As String = Mod_SqlDataHelper.SafeText(.Item("NomeBanca")).Trim()
                        Dim BancaNominativoIban As String = Mod_SqlDataHelper.SafeText(.Item("IBAN")).Trim()
                        If BancaNominativoIban <> "" Then BancaNominativoIban = " iban : " & BancaNominativoIban
                        str_DescrIBANBancaNominativo = BancaNominativo & BancaNominativoIban
                    End With
                End If
            End If
            ' Both bank IDs and both descriptions are always written, even when they still hold
            ' their defaults, so they overwrite anything a reused row held.
            dgRatePagamenti("dgIDBancaNominativo", numRiga).Value = int_IDBancaNominativo
            dgRatePagamenti("dgIDBancaAzienda", numRiga).Value = int_IDBancaAzienda
            dgRatePagamenti("dgDescrBancaAzienda", numRiga).Value = str_DescrIBANBancaAzienda
            dgRatePagamenti("dgDescrbancaNominativo", numRiga).Value = str_DescrIBANBancaNominativo

            ' These columns are written only if the grid defines them, so the method also works
            ' with grid layouts that lack them.
            If dgRatePagamenti.Columns.Contains("ColAssegnoIncassato") Then
                dgRatePagamenti("ColAssegnoIncassato", numRiga).Value = False
            End If
            If dgRatePagamenti.Columns.Contains("ColDataVersAssegni") Then
                dgRatePagamenti("ColDataVersAssegni", numRiga).Value = Nothing
            End If
            If dgRatePagamenti.Columns.Contains("dgNote") Then
                dgRatePagamenti("dgNote", numRiga).Value = ""
            End If

            ' Recalculating after every insert keeps the total, settled and outstanding boxes and
            ' the settled flag in step with the grid.
            RicalcolaSaldoPagamenti()

        Catch ex As Exception
            MessageBox.Show("Errore durante l'inserimento della rata nel dettaglio pagamenti." & vbCrLf & ex.Message, "Inserimento rate", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the row holding the current cell after a Yes/No confirmation, then recalculates
    ''' totals. An empty grid or a No answer leaves everything unchanged, and only that one row is
    ''' removed here.
    ''' </summary>
    Private Sub btnEliminaPagamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminaPagamento.Click
        If dgRatePagamenti.RowCount = 0 OrElse dgRatePagamenti.CurrentCell Is Nothing OrElse dgRatePagamenti.CurrentRow.IsNewRow Then
            Exit Sub
        End If
        Dim tutto = MessageBox.Show("Vuoi eliminare la riga selezionata?" & vbCrLf & "Attenzione: i pagamenti verranno rigenerati in base alla modalità selezionata.", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If tutto = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Dim IDRiga As Integer = dgRatePagamenti.CurrentCell.RowIndex
        dgRatePagamenti.Rows.RemoveAt(IDRiga)
        RicalcolaSaldoPagamenti()
    End Sub

    ' -------------------------------------------------------------------------
    ' SCOPO: Rileggere le RATE dal DataGridView e ricalcolare i vari importi di totale

    Public Sub RicalcolaSaldoPagamenti()
        ' Walks every real row of the payment grid, summing rate, settled and remaining amounts
        ' separately for incoming and outgoing rows, plus the settled amounts of deposit rows. It
        ' then nets the two directions according to the document type, writes the totals boxes,
        ' and warns when the rates do not match the document total. Last, it sets or clears the
        ' settled state and its date. Errors are reported in a message box and can leave the
        ' display partly updated.
        Try
            Dim TotPagatoAzienda As Decimal = 0
            Dim TotPagatoConScadenze As Decimal = 0
            Dim ImportoSaldatoAcconto As Decimal = 0
            Dim TotResiduoConScadenze As Decimal = 0
            Dim TotImportoS As Decimal = 0
            Dim TotImportoR As Decimal = 0
            Dim TotImportoConScadenze As Decimal = 0
            Dim TotImportoConSaldati As Decimal = 0
            Dim TotImportoConResidui As Decimal = 0
            Dim TotEntrata As Decimal = 0
            ' The document total is read back from the lblTotIvato label, so the label must
            ' already be up to date when this runs.
            Dim valTotImportoDoc As Decimal = Mod_SqlDataHelper.DbDecimal(lblTotIvato.Text)

            Dim intRighe As Integer = 0
            For Each riga As DataGridViewRow In dgRatePagamenti.Rows
                ' The placeholder new row is skipped and not counted, so a grid holding only that
                ' row is treated as empty.
                If riga.IsNewRow Then Continue For
                intRighe = intRighe + 1

                Dim bitAcconto As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(riga, "dgAcconto"))
                Dim bitEntrate As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(riga, "dgEntrata"))
                Dim bitscadencePass As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(riga, "dgUscita"))
                Dim ValImportoRata As Decimal = Mod_SqlDataHelper.DbDecimal(Mod_SqlDataHelper.GetGridCellValue(riga, "dgImportoRata"))
                Dim ValImportoSaldato As Decimal = Mod_SqlDataHelper.DbDecimal(Mod_SqlDataHelper.GetGridCellValue(riga, "dgImportoSaldato"))
                Dim ValImportoResiduo As Decimal = Mod_SqlDataHelper.DbDecimal(Mod_SqlDataHelper.GetGridCellValue(riga, "dgImportoResiduo"))

                ' A deposit row also feeds the incoming or outgoing totals below; the deposit
                ' total is an extra figure shown in txtAcconto.
                If bitAcconto Then
                    ImportoSaldatoAcconto = ImportoSaldatoAcconto + ValImportoSaldato
                End If

                ' Each direction flag is handled on its own, so a row flagged both ways feeds both
                ' sets of totals, and a row with neither flag adds only to the deposit total.
                If bitEntrate Then
                    TotPagatoConScadenze = TotPagatoConScadenze + ValImportoSaldato
                    TotResiduoConScadenze = TotResiduoConScadenze + ValImportoResiduo
                    TotImportoConScadenze = TotImportoConScadenze + ValImportoRata
                End If

                If bitscadencePass Then
                    TotPagatoAzienda = TotPagatoAzienda + ValImportoSaldato
                    TotImportoConSaldati = TotImportoConSaldati + ValImportoResiduo
                    TotImportoConResidui = TotImportoConResidui + ValImportoRata
                End If
            Next

            ' For document type 12, outgoing amounts count as positive and incoming ones are
            ' subtracted; for any other type it is the reverse. Example for another type: incoming
            ' rows of 600 paid and 400 unpaid, with no outgoing rows, give TotEntrata 600 and
            ' TotImportoR 1000.
            Select Case intTipoDocumento
                Case 12
                    TotEntrata = TotPagatoAzienda - TotPagatoConScadenze
                    TotImportoS = TotImportoConSaldati - TotResiduoConScadenze
                    TotImportoR = TotImportoConResidui - TotImportoConScadenze
                Case Else
                    TotEntrata = TotPagatoConScadenze - TotPagatoAzienda
                    TotImportoS = TotResiduoConScadenze - TotImportoConSaldati
                    TotImportoR = TotImportoConScadenze - TotImportoConResidui
            End Select

            ' The amount still to settle is finally taken as the document total minus the net paid
            ' amount, replacing the value set in the Select, so it follows lblTotIvato rather than
            ' the rates. Continuing the example with a document total of 1000: 1000 - 600 leaves
            ' 400 still due.
            TotImportoS = valTotImportoDoc - TotEntrata

            ' Every figure is formatted with SQL_intNumDecTotDoc decimal places.
            txtTotImportoRate.Text = FormatNumber(TotImportoR, SQL_intNumDecTotDoc)
            txtAcconto.Text = FormatNumber(ImportoSaldatoAcconto, SQL_intNumDecTotDoc)
            txtTotImportoPagamento.Text = FormatNumber(valTotImportoDoc, SQL_intNumDecTotDoc)
            txtSaldato.Text = FormatNumber(TotEntrata, SQL_intNumDecTotDoc)
            txtDaSaldare.Text = FormatNumber(TotImportoS, SQL_intNumDecTotDoc)

            ' Both totals are rounded to the same number of decimals before comparing, so tiny
            ' remainders from split rates do not trigger the note. For example, with 2 decimals,
            ' three rates of 333.333 sum to 999.999, which rounds to 1000.00 and matches a 1000.00
            ' total.
            Dim NTL As Decimal = Decimal.Round(TotImportoR, SQL_intNumDecTotDoc)
            Dim NTD As Decimal = Decimal.Round(valTotImportoDoc, SQL_intNumDecTotDoc)
            ' Rates above the total are shown in blue with the excess, rates below it in red with
            ' the shortfall, and equal totals hide the note.
            If NTL > NTD Then
                lblNotaRate.Visible = True
                lblNotaRate.Text = "Tot. rate è maggiore del Tot. del documento - Eccedenza: " & FormatNumber(NTL - NTD, SQL_intNumDecTotDoc)
                lblNotaRate.ForeColor = Color.Blue
                txtTotImportoRate.ForeColor = Color.Blue
            ElseIf NTL < NTD Then
                lblNotaRate.Visible = True
                lblNotaRate.Text = "Tot. rate è inferiore al Tot. del documento - Differenza: " & FormatNumber(NTD - NTL, SQL_intNumDecTotDoc)
                lblNotaRate.ForeColor = Color.Red
                txtTotImportoRate.ForeColor = Color.Red
            Else
                lblNotaRate.Text = Nothing
                lblNotaRate.Visible = False
                txtTotImportoRate.ForeColor = Color.Black
            End If

            ' The document counts as settled only when at least one real row exists and nothing
            ' remains due; both zero and a negative remainder qualify.
            If intRighe > 0 Then
                If TotImportoS <= 0 Then
                    opzDocSaldato.Checked = True
                    panInfoPagDoc.BackColor = Color.LightGreen
                    linkModDataSaldoDoc.Visible = True

                    ' An existing settlement date is kept. Only an empty masked box is filled,
                    ' using the latest dgDataPagamento among rows flagged settled; settled rows
                    ' paid on two different days give the later day.
                    If Mod_SqlDataHelper.MaskedDateIsEmpty(txtDataSaldoDoc) Then
                        Dim NuovaDataDoc As Nullable(Of Date) = Nothing
                        For Each riga As DataGridViewRow In dgRatePagamenti.Rows
                            If riga.IsNewRow Then Continue For

                            Dim bitSaldato As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(riga, "dgSaldato"))
                            If Not bitSaldato Then Continue For

                            Dim datRata As Nullable(Of Date) = Mod_SqlDataHelper.ToNullableDate(Mod_SqlDataHelper.GetGridCellValue(riga, "dgDataPagamento"))
                            ' Settled rows with no readable payment date are ignored when picking
                            ' the date.
                            If Not datRata.HasValue Then Continue For

                            If NuovaDataDoc.HasValue Then
                                If datRata.Value.Date <= NuovaDataDoc.Value.Date Then Continue For
                            End If

                            NuovaDataDoc = datRata.Value.Date
                        Next

                        ' If no settled row carries a date, the settled state is withdrawn even
                        ' though nothing remains due, and the box returns to its empty mask.
                        If NuovaDataDoc.HasValue Then
                            txtDataSaldoDoc.Text = NuovaDataDoc.Value.ToString("dd/MM/yyyy")
                        Else
                            opzDocSaldato.Checked = False
                            panInfoPagDoc.BackColor = Color.Salmon
                            linkModDataSaldoDoc.Visible = False
                            ' This literal is the empty-mask text used in every branch that clears
                            ' the settlement date.
                            txtDataSaldoDoc.Text = "  /  /"
                        End If
                    End If
                Else
                    ' Any amount still due clears the settled flag, paints the panel salmon and
                    ' empties the date, discarding any date typed earlier.
                    opzDocSaldato.Checked = False
                    panInfoPagDoc.BackColor = Color.Salmon
                    linkModDataSaldoDoc.Visible = False
                    txtDataSaldoDoc.Text = "  /  /"
                End If
            Else
                ' With no real rows, the document is always shown as unsettled.
                opzDocSaldato.Checked = False
                panInfoPagDoc.BackColor = Color.Salmon
                linkModDataSaldoDoc.Visible = False
                txtDataSaldoDoc.Text = "  /  /"
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante il ricalcolo del saldo pagamenti." & vbCrLf & ex.Message, "Ricalcolo pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' FUNZIONE CHE RI...CALCOLA E RI...SCRIVE NELLA LISTA LE RATE 
    ' dell'oggetto "PAGAMENTO" non saldate 

    ' -------------------------------------------------------------------------
    Public Sub RIcalcolaRAteNonSaldate()

        ' Keeps the rate amounts of rows flagged settled and spreads what remains of the document
        ' total evenly over all other rows. If nothing remains, or there are no other rows, those
        ' other rows are deleted instead. The method ends by calling RicalcolaSaldoPagamenti.
        Dim TotImportoRiga As Decimal
        Dim TotImportoNonSaldato As Decimal
        Dim NuovoImportoRata As Decimal
        Dim ImportoResiduo As Decimal

        ' CDec throws on label text that is not a number, and this method has no exception
        ' handler, so the error reaches its caller.
        Dim TotIvato As Decimal = CDec(lblTotIvato.Text)

        Dim iContaRate As Integer = 0
        ' TotImportoNonSaldato accumulates the rate amounts of rows whose dgSaldato is true, while
        ' iContaRate counts the rows whose dgSaldato is false.
        For i As Integer = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
            If dgRatePagamenti.Rows(i).IsNewRow Then Continue For
            If dgRatePagamenti.Item("dgSaldato", i).Value = False Then
                iContaRate = iContaRate + 1
            Else
                TotImportoRiga = CDec(dgRatePagamenti.Item("dgImportoRata", i).Value)
                TotImportoNonSaldato = TotImportoNonSaldato + TotImportoRiga
            End If
        Next

        ' Example: a total of 1000, settled rows worth 400 and three other rows give a remainder
        ' of 600 and a new rate of 200 on each of the three.
        ImportoResiduo = TotIvato - TotImportoNonSaldato

        If ImportoResiduo > 0 And iContaRate <> 0 Then
            ' The Decimal division is not rounded here, so 1000 over 3 stores 333.333… in each
            ' row; only display and comparison round it.
            NuovoImportoRata = ImportoResiduo / iContaRate
            For i As Integer = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
                If dgRatePagamenti.Item("dgSaldato", i).Value = False Then
                    dgRatePagamenti.Item("dgImportoRata", i).Value = NuovoImportoRata
                End If
            Next
        Else
            ' Rows are removed from the last index down, so removing one does not shift the
            ' indices still to be visited. A remainder of zero or less removes every unsettled
            ' row.
            For i As Integer = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
                If dgRatePagamenti.Rows(i).IsNewRow Then Continue For
                If dgRatePagamenti.Item("dgSaldato", i).Value = False Then
                    dgRatePagamenti.Rows.Remove(dgRatePagamenti.Rows.Item(i))
                End If
            Next
        End If

        RicalcolaSaldoPagamenti()

    End Sub

    ' -------------------------------------------------------------------------
    '  SCOPO: del pulsante AGGIUNGI PAGAMENTO
    ' -------------------------------------------------------------------------
    Private Sub btnAggiungiPagamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiungiPagamento.Click
        ' Adds a due-date entry through the payment dialog, then refreshes the totals.
        Call AggiungiAccontoEScadenza("Scadenza")
        Call RicalcolaSaldoPagamenti()
    End Sub

    Private Sub btnAcconto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcconto.Click
        ' A deposit changes what is left to pay, so the unsettled rates are redistributed over the
        ' new remainder, which also refreshes the totals.
        Call AggiungiAccontoEScadenza("Acconto")
        Call RIcalcolaRAteNonSaldate()
    End Sub

    ' -------------------------------------------------------------------------
    ' SCOPO: Aggiunge uno ACCONTO o una SCADENZA in LISTA PAGAMENTI DOCUMENTO
    ' -------------------------------------------------------------------------
    Public Sub AggiungiAccontoEScadenza(ByVal tipoPag As String)
        ' Runs a chain of checks, each stopping with a message: a customer ID, at least one detail
        ' row, something still to settle in txtDaSaldare, and a payment mode. It then prepares
        ' Form_Pagamento as a "Scadenza" or "Acconto" entry with the document data and current
        ' totals, shows it modally, and recalculates the grid totals afterwards.
        Try
            VerificaInserimentoCliente(txtIDCliente.Text)

            ' This local variable hides the form-level intIDCliente within this method.
            Dim intIDCliente As Integer = Mod_SqlDataHelper.DbInteger(txtIDCliente.Text)
            If intIDCliente = 0 Then
                MessageBox.Show("Selezionare un cliente valido prima di inserire acconti o scadenze.", "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Only real rows of the detail grid count; a grid holding only the placeholder new row
            ' means no items.
            Dim bRighePresenti As Boolean = False
            For Each riga As DataGridViewRow In dgDettagli.Rows
                If riga.IsNewRow Then Continue For
                bRighePresenti = True
                Exit For
            Next
            If bRighePresenti = False Then
                MessageBoxAutoClose.Show("Non sono presenti articoli!", "Attenzione")
                Exit Sub
            End If

            ' The check uses the text last written to txtDaSaldare by RicalcolaSaldoPagamenti, so
            ' it is only as current as the last recalculation.
            Dim importoDaSaldare As Decimal = Mod_SqlDataHelper.DbDecimal(txtDaSaldare.Text)
            If importoDaSaldare <= 0 Then
                MessageBoxAutoClose.Show("Il documento risulta già saldato!" & vbCrLf &
                                         "Non è possibile aggiungere acconti o pagamenti" & vbCrLf & vbCrLf &
                                         "Per ulteriori modifiche è necessario modificare " & vbCrLf &
                                         "lo stato saldato dei pagamenti già inseriti.", "Attenzione")
                Exit Sub
            End If

            Dim selectedModalitaPagamento As Object = cmbPagamento.SelectedValue
            ' A missing selection and a selected value of 0 are both rejected.
            If selectedModalitaPagamento Is Nothing OrElse Mod_SqlDataHelper.DbInteger(selectedModalitaPagamento) = 0 Then
                MessageBox.Show("Selezionare una modalità di pagamento valida.", "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim intIDmodPag As Integer = Mod_SqlDataHelper.DbInteger(selectedModalitaPagamento)
            Using formPag As Form_Pagamento = New Form_Pagamento()
            formPag.Owner = Me

            formPag.PopolaTipoPagamentoFattPA()
            formPag.cmbTipoPagamento.Text = Nothing

            Dim bitAcconto As Boolean = False

            ' Only "Scadenza", compared ignoring case, selects due-date mode, which disables the
            ' dialog's payment type combo. Any other text, including an empty one, is treated as a
            ' deposit with the combo enabled.
            Dim strTipoPagamento As String = Mod_SqlDataHelper.SafeText(tipoPag).Trim()

            If String.Compare(strTipoPagamento, "Scadenza", True) = 0 Then
                formPag.lblTipoPagamento.Text = "Scadenza"
                formPag.bitAcconto = False
                formPag.cmbTipoPagamento.Enabled = False
                bitAcconto = False
            Else
                formPag.lblTipoPagamento.Text = "Acconto"
                formPag.bitAcconto = True
                formPag.cmbTipoPagamento.Enabled = True
                bitAcconto = True
            End If

            ' The dialog receives 0 as intIDFattura, while the document's own ID goes in as
            ' intIDDocOriginale.
            Dim intIDFattura As Integer = 0
            Dim strRagSociale As String = Mod_SqlDataHelper.SafeText(txtCliente.Text).Trim()
            Dim intIDDocOriginale As Integer = Mod_SqlDataHelper.DbInteger(txtIDFattura.Text)
            Dim intIDBancaNominativo As Integer = Mod_SqlDataHelper.DbInteger(txtIDBancaNs.Text)
            Dim strAccreditoIn As String = Mod_SqlDataHelper.SafeText(ModSQL_TabModalitaPagamento.SQL_AccreditoIn_InTabModalitaPagamento(intIDmodPag)).Trim()
            Dim IDContoPerModalita As Integer = cl.IDContoPerModalitàPag(intIDmodPag, CStr(intIDBancaNominativo))

            Dim strNum2Doc As String = ""
            If VerificaLunghezzaNulla.Len2(cmbNr2.Text) Then
                strNum2Doc = Mod_SqlDataHelper.SafeText(cmbNr2.Text).Trim()
            End If

            ' strNumDoc joins the number and the cmbNr2 suffix. strNumeroFattura joins the number,
            ' the year numbering and then the suffix, in that order, and it is the one used in the
            ' description.
            Dim strNumDoc As String = String.Concat(Mod_SqlDataHelper.SafeText(txtNumDoc.Text).Trim(), strNum2Doc)
            Dim strNumerazioneAnno As String = Mod_SqlDataHelper.SafeText(txtNumerazAnno.Text).Trim()
            Dim strNumeroFattura As String = String.Concat(Mod_SqlDataHelper.SafeText(txtNumDoc.Text).Trim(), strNumerazioneAnno, strNum2Doc)

            ' An unreadable document date stops the insert, since the description embeds that
            ' date.
            Dim datDataDoc As Nullable(Of Date) = Mod_SqlDataHelper.ToNullableDate(DataDoc.Value)
            If Not datDataDoc.HasValue Then
                MessageBox.Show("La data del documento non è valida.", "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The description reads as the document name, " N° ", the number, the customer name in
            ' brackets, then ")  - del " and the date formatted dd/MM/yyyy.
            Dim strCausale As String = String.Concat(Mod_SqlDataHelper.SafeText(strNomeDocumento).Trim(), " N° ", strNumeroFattura, " (",
                                                      Mod_SqlDataHelper.SafeText(txtCliente.Text).Trim(), ")  - del ",
                                                      datDataDoc.Value.ToString("dd/MM/yyyy"))

            ' The settlement date is passed only when the masked box is not empty; otherwise the
            ' dialog receives Nothing.
            Dim datDataSaldoFattura As Nullable(Of Date) = Nothing
            If Not Mod_SqlDataHelper.MaskedDateIsEmpty(txtDataSaldoDoc) Then
                datDataSaldoFattura = Mod_SqlDataHelper.ToNullableDate(txtDataSaldoDoc.Text)
            End If

            ' A deposit proposes today as its due date, while a due-date entry starts with no
            ' date.
            Dim datDataInserimento As Nullable(Of Date) = Date.Today
            Dim InventatoDataScadenza As Nullable(Of Date) = Date.Today

            If String.Compare(strTipoPagamento, "Scadenza", True) = 0 Then
                InventatoDataScadenza = Nothing
            End If

            ' These values are fixed defaults for an insertion: nothing paid yet, no anomaly, and
            ' pagImmediato set to True.
            Dim datDataSaldo As Nullable(Of Date) = Nothing
            Dim boolAnomalia As Boolean = False
            Dim sngImportoPagato As Decimal = 0D
            Dim DiffImportoPagRest As Decimal = 0D
            Dim sngImportoRestante As Decimal = 0D
            Dim pagImmediato As Boolean = True
            Dim bitAnalizzata As Boolean = False

            ' The current document total, settled and outstanding figures are read from the totals
            ' boxes and handed to the dialog.
            Dim valImportoRata As Decimal = Mod_SqlDataHelper.DbDecimal(txtTotImportoPagamento.Text)
            Dim valImportoSaldato As Decimal = Mod_SqlDataHelper.DbDecimal(txtSaldato.Text)
            Dim valImportoResiduo As Decimal = Mod_SqlDataHelper.DbDecimal(txtDaSaldare.Text)

            formPag.VisualizzaDati(intIDCliente, intIDDocOriginale, intTipoDocumento, strRagSociale, strCausale,
                                      datDataDoc, strNumDoc, datDataInserimento, sngImportoPagato, intIDmodPag,
                                      IDContoPerModalita, InventatoDataScadenza, strAccreditoIn, bitAcconto, valImportoRata,
                                      "INSERIMENTO", valImportoSaldato, valImportoResiduo, intIDFattura, DiffImportoPagRest,
                                      pagImmediato, bitAnalizzata, datDataSaldoFattura, intIDBancaNominativo, "", "",
                                      datDataSaldo, boolAnomalia, sngImportoRestante)

            ' The dialog's confirm button is relabelled and its initial rate is computed before it
            ' is shown, since ShowDialog blocks until the user closes it.
            formPag.btnConfermaPagato.Text = "Inserisci"
            formPag.CalcolaRataInizialePerInserimento()
            formPag.ShowDialog()
            End Using
            ' Totals are recalculated whatever the dialog's outcome.
            Call RicalcolaSaldoPagamenti()

        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiunta dell'acconto/scadenza." & vbCrLf & ex.Message, "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking anywhere on the grid and clicking the edit button both open the same payment
    ''' editor through ApriFormGestPagamento.
    ''' </summary>
    Private Sub dgRatePagamenti_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles dgRatePagamenti.DoubleClick
        Call ApriFormGestPagamento()
    End Sub
    Private Sub btnModificaPagamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificaPagamento.Click
        Call ApriFormGestPagamento()

    End Sub

End Class
