Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

#Region "Property"

#End Region
#Region "Pagamenti"

    ''' <summary>
    ''' Esegue il ricalcolo dei campi pagamento del documento.
    ''' Questa routine aggiorna:
    ''' - la condizione di pagamento
    ''' - il saldo generale
    ''' - la spunta "Saldato"
    ''' - la data saldo documento
    ''' </summary>
    Public Sub RicalcolaSaldoPagamenti()
        ' Reads the net to pay from txtNettoAPagare and makes one pass over the grid. It then
        ' writes the deposit, document total, paid, due and instalment total boxes, the mismatch
        ' note and the settled state. Entry rows and debit rows are summed separately and only
        ' then subtracted. A row with both flags therefore adds to both sides and cancels out. A
        ' row with neither flag affects only the deposit total, if it is a deposit, but still
        ' counts as an instalment.
        Try

            ' dichiarazione delle variabili e calcolo

            Dim dblSaldatoNetto As Decimal = 0D
            Dim dblAcconto As Decimal = 0D
            Dim dblDaSaldare As Decimal = 0D
            Dim dblTotRate As Decimal = 0D

            Dim dblVersatoDettLordo As Decimal = 0D
            Dim dblVersatoDettSaldato As Decimal = 0D
            Dim dblVersatoDettResiduo As Decimal = 0D

            Dim dblAddebitatoDettLordo As Decimal = 0D
            Dim dblAddebitatoDettSaldato As Decimal = 0D
            Dim dblAddebitatoDettResiduo As Decimal = 0D

            Dim dblNetto As Decimal = Mod_SqlDataHelper.DbDecimal(txtNettoAPagare.Text)

            Dim intCountRateDocumento As Integer = 0

            For Each r As DataGridViewRow In dgRatePagamenti.Rows
                If r.IsNewRow Then Continue For

                ' Counts every real row whatever its flags. The count decides between the empty
                ' state and the settled logic, and between the single-payment and instalment
                ' conditions.
                intCountRateDocumento += 1

                Dim blnAcconto As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(r, "dgAcconto"))
                Dim blnVersato As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(r, "dgEntrata"))
                Dim blnAddebitato As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(r, "dgUscita"))

                Dim dblRata As Decimal = Mod_SqlDataHelper.DbDecimal(Mod_SqlDataHelper.GetGridCellValue(r, "dgImportoRata"))
                Dim dblSaldato As Decimal = Mod_SqlDataHelper.DbDecimal(Mod_SqlDataHelper.GetGridCellValue(r, "dgImportoSaldato"))
                Dim dblResiduo As Decimal = Mod_SqlDataHelper.DbDecimal(Mod_SqlDataHelper.GetGridCellValue(r, "dgImportoResiduo"))

                ' acconti: saldato già pagato
                If blnAcconto Then
                    ' A deposit contributes its paid amount, not its instalment amount. It is
                    ' still added to the entry or debit totals below when flagged.
                    dblAcconto += dblSaldato
                End If

                ' versato: lordo, saldato, residuo (da pagare)
                If blnVersato Then
                    dblVersatoDettSaldato += dblSaldato
                    dblVersatoDettResiduo += dblResiduo
                    dblVersatoDettLordo += dblRata
                End If

                ' addebitato: lordo, saldato, residuo (da pagare)
                If blnAddebitato Then
                    dblAddebitatoDettSaldato += dblSaldato
                    dblAddebitatoDettResiduo += dblResiduo
                    dblAddebitatoDettLordo += dblRata
                End If
            Next

            ' saldato, da saldare e totale rate in base al tipo documento
            Select Case intTipoDocumento
                ' For these codes, and for any code without its own case, paid, due and instalment
                ' total are entries minus debits. Example: an entry deposit with instalment 100
                ' and paid 100, plus an entry instalment of 400 with 400 residual, give paid 100
                ' and instalment total 500. The due value set here is replaced right after the
                ' Select by net minus paid, so on a net of 500 due becomes 400.
                Case eTipoDoc.Fatture, eTipoDoc.FatturaProforma, eTipoDoc.VenditaDiretta, eTipoDoc.RicevuteFiscale
                    dblSaldatoNetto = dblVersatoDettSaldato - dblAddebitatoDettSaldato
                    dblDaSaldare = dblVersatoDettResiduo - dblAddebitatoDettResiduo
                    dblTotRate = dblVersatoDettLordo - dblAddebitatoDettLordo

                    Exit Select

                Case eTipoDoc.notediAccredito

                    ' Code 12 takes debits minus entries instead. With the same rows flagged as
                    ' debits, paid is again 100 and instalment total 500, while rows flagged as
                    ' entries now reduce them.
                    dblSaldatoNetto = dblAddebitatoDettSaldato - dblVersatoDettSaldato
                    dblDaSaldare = dblAddebitatoDettResiduo - dblVersatoDettResiduo
                    dblTotRate = dblAddebitatoDettLordo - dblVersatoDettLordo

                    Exit Select

                Case Else
                    dblSaldatoNetto = dblVersatoDettSaldato - dblAddebitatoDettSaldato
                    dblDaSaldare = dblVersatoDettResiduo - dblAddebitatoDettResiduo
                    dblTotRate = dblVersatoDettLordo - dblAddebitatoDettLordo

                    Exit Select
            End Select

            ' da saldare: netto del documento meno il saldato
            dblDaSaldare = dblNetto - dblSaldatoNetto

            '  visualizzazione dei dati

            txtAcconto.Text = FormatNumber(dblAcconto, ModSQL_TabParametri.SQL_intNumDecTotDoc)

            ' tot. documento
            txtTotImportoPagamento.Text = FormatNumber(dblNetto, ModSQL_TabParametri.SQL_intNumDecTotDoc)

            ' saldato
            txtSaldato.Text = FormatNumber(dblSaldatoNetto, ModSQL_TabParametri.SQL_intNumDecTotDoc)

            ' da saldare
            txtDaSaldare.Text = FormatNumber(dblDaSaldare, ModSQL_TabParametri.SQL_intNumDecTotDoc)

            ' tot. versato - tot. addebitato delle rate
            txtTotImportoRate.Text = FormatNumber(dblTotRate, ModSQL_TabParametri.SQL_intNumDecTotDoc)

            ' inserisce una nota sulla differenza dell'importi 

            Dim varCompareResult As Decimal

            ' arrotonda il dblTotRate e dblNetto in base al Param_
            ' Arrotondamenti. NumDecTotDoc
            varCompareResult = System.Math.Round(dblTotRate, ModSQL_TabParametri.SQL_intNumDecTotDoc)
            ' Both sides are rounded to the document-total decimals before comparing, so
            ' differences below that precision give no note. Decimal rounding here rounds
            ' midpoints to even. Example with 2 decimals: 500.004 and 500.00 both become 500.00
            ' and the note stays hidden.
            Dim varCompareResult1 As Decimal = System.Math.Round(dblNetto, ModSQL_TabParametri.SQL_intNumDecTotDoc)

            ' An instalment total above the net shows the excess in blue: 550 against 500 gives an
            ' excess of 50.
            If varCompareResult > varCompareResult1 Then
                lblNotaRate.Visible = True
                lblNotaRate.Text = "Tot. rate è maggiore del Tot. del documento" & vbCrLf & "Eccedenza: " & FormatNumber(varCompareResult - varCompareResult1, ModSQL_TabParametri.SQL_intNumDecTotDoc)
                lblNotaRate.ForeColor = Color.Blue
                txtTotImportoRate.ForeColor = Color.Blue
            ElseIf varCompareResult < varCompareResult1 Then
                ' An instalment total below the net shows the shortfall in red: 450 against 500
                ' gives a difference of 50.
                lblNotaRate.Visible = True
                lblNotaRate.Text = "Tot. rate è inferiore al Tot. del documento" & vbCrLf & "Differenza: " & FormatNumber(varCompareResult1 - varCompareResult, ModSQL_TabParametri.SQL_intNumDecTotDoc)
                lblNotaRate.ForeColor = Color.Red
                txtTotImportoRate.ForeColor = Color.Red
            Else

                ' Equal rounded totals hide the note and set the instalment total back to black.
                lblNotaRate.Text = Nothing
                lblNotaRate.Visible = False
                txtTotImportoRate.ForeColor = Color.Black
            End If

            ' gestione della checkbox "Saldato" e della "condizione di pagamento"

            If intCountRateDocumento > 0 Then
                ' With at least one row, only the listed type codes update the settled state and
                ' payment condition. For any other code these controls keep what they showed
                ' before.
                Select Case intTipoDocumento

                    Case eTipoDoc.Ddt, eTipoDoc.Fatture, eTipoDoc.FatturaProforma, eTipoDoc.VenditaDiretta, eTipoDoc.RicevuteFiscale, eTipoDoc.notediAccredito
                        ' A zero or negative due amount counts as settled, so an overpayment also
                        ' counts (net 500, paid 520, due -20).
                        If dblDaSaldare <= 0D Then
                            ' totalmente saldato
                            opzDocSaldato.Checked = True
                            ' Settled is shown as a checked box, a light green panel and a visible
                            ' link to change the settlement date.
                            panInfoPagDoc.BackColor = Color.LightGreen
                            linkModDataSaldoDoc.Visible = True

                            ' La data di saldo documento è quella MAGGIORE fra tutte le rate saldate
                            If Mod_SqlDataHelper.MaskedDateIsEmpty(txtDataSaldoDoc) = True Then

                                ' The date is filled in only when the box is empty. A date already
                                ' present, including one set through the link, is kept on every
                                ' later recalculation.
                                Dim dataMassima As Date? = Nothing

                                ' Takes the latest payment date among rows flagged paid, comparing
                                ' date parts only. Rows not flagged paid, or without a readable
                                ' payment date, are skipped. Example: paid rows dated the 10th and
                                ' the 25th of a month give the 25th.
                                For Each row As DataGridViewRow In dgRatePagamenti.Rows
                                    ' ignora righe nuove
                                    If row.IsNewRow Then Continue For

                                    Dim saldato As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(row, "dgSaldato"))

                                    If saldato Then
                                        Dim dtPagamento As Date? = Mod_SqlDataHelper.ToNullableDate(Mod_SqlDataHelper.GetGridCellValue(row, "dgDataPagamento"))

                                        If dtPagamento.HasValue Then
                                            ' prima valorizzazione o data maggiore
                                            If dataMassima Is Nothing OrElse dtPagamento.Value.Date > dataMassima.Value.Date Then dataMassima = dtPagamento.Value.Date
                                        End If
                                    End If
                                Next

                                ' Without any usable paid date the document is shown as not
                                ' settled, even though its due amount is zero or less, and the
                                ' date goes back to its blank pattern.
                                If dataMassima Is Nothing Then
                                    ' non c'erano rate saldate valide: lasciamo la data vuota
                                    opzDocSaldato.Checked = False
                                    panInfoPagDoc.BackColor = Color.Salmon
                                    linkModDataSaldoDoc.Visible = False
                                    txtDataSaldoDoc.Text = "  /  /"
                                Else
                                    ' visualizza la DATA MASSIMA delle rate SALDATE
                                    txtDataSaldoDoc.Text = dataMassima.Value.ToString("dd/MM/yyyy")

                                End If

                            End If

                        Else
                            ' non totalmente saldato
                            opzDocSaldato.Checked = False
                            ' Not settled: unchecked box, salmon panel, hidden link, and the
                            ' settlement date reset to its blank pattern. A date shown earlier is
                            ' therefore cleared as soon as an amount is due again.
                            panInfoPagDoc.BackColor = Color.Salmon

                            linkModDataSaldoDoc.Visible = False
                            txtDataSaldoDoc.Text = "  /  /"
                        End If

                        ' The payment condition depends only on the row count. One row gives TP02
                        ' with the full-payment text; more rows give TP01 with the instalment
                        ' text.
                        If intCountRateDocumento = 1 Then
                            ' una rata - solo pagamento completo
                            lblCondizioniPagamento.Text = "TP02"
                            txtCondizioniPagamento.Text = "Pagamento completo"
                        ElseIf intCountRateDocumento > 1 Then
                            ' più rate
                            lblCondizioniPagamento.Text = "TP01"
                            txtCondizioniPagamento.Text = "Pagamento a rate"
                        End If
                End Select

            Else
                ' non ci sono rate: visualizzazione predefinita e pulizia
                opzDocSaldato.Checked = False
                ' With no rows, everything returns to the default unsettled look and both
                ' condition boxes are emptied.
                panInfoPagDoc.BackColor = Color.Salmon

                linkModDataSaldoDoc.Visible = False
                txtDataSaldoDoc.Text = "  /  /"

                lblCondizioniPagamento.Text = ""
                txtCondizioniPagamento.Text = ""

            End If

        Catch ex As Exception
            ' Any error ends the recalculation with a message. Controls assigned before the error
            ' keep their new values; the rest keep the old ones.
            MessageBox.Show("Errore durante il ricalcolo del saldo pagamenti." & vbCrLf & ex.Message, "Ricalcolo pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Adds a due instalment. RicalcolaSaldoPagamenti runs again after AggiungiAccontoEScadenza
    ''' returns, even when that routine stopped at one of its checks.
    ''' </summary>
    Private Sub btnAggiungiPagamento_Click(sender As Object, e As EventArgs) Handles btnAggiungiPagamento.Click
        AggiungiAccontoEScadenza("Scadenza")
        RicalcolaSaldoPagamenti()
    End Sub

    ''' <summary>
    ''' Adds a deposit, then calls RIcalcolaRAteNonSaldate once the dialog routine has returned.
    ''' </summary>
    Private Sub btnAcconto_Click(sender As Object, e As EventArgs) Handles btnAcconto.Click
        AggiungiAccontoEScadenza("Acconto")
        RIcalcolaRAteNonSaldate()
    End Sub

    ''' <summary>
    ''' Opens the payment dialog in insert mode for a new row. tipoPag is compared
    ''' case-insensitively with "Scadenza", and any other text is handled as a deposit. The routine
    ''' stops without opening the dialog when VerificaInserimentoNominativo returns False, when the
    ''' detail grid has no real row, when the displayed due amount is zero or less, when no payment
    ''' method is selected, or when the document date cannot be read.
    ''' </summary>
    Sub AggiungiAccontoEScadenza(tipoPag As String)
        Try
            If VerificaInserimentoNominativo() = False Then Return

            Dim blnPresenzaArticoli As Boolean = False

            ' At least one detail row is required. The loop stops at the first row that is not the
            ' new-row placeholder.
            For Each r As DataGridViewRow In dgDettagli.Rows
                If r.IsNewRow = False Then
                    blnPresenzaArticoli = True
                    Exit For
                End If
            Next

            If blnPresenzaArticoli = False Then
                Dim strTesto As String = "Non sono presenti articoli!"
                MessageBoxAutoClose.Show(strTesto, "Attenzione")
                Return

            End If

            ' intercetta la condizione di rata "zero"
            ' Non si dovrebbe permettere il sovraccarico del documento
            ' aggiungendo altre scadenze o acconti oltre al totale del
            ' documento.
            If (Mod_SqlDataHelper.DbDecimal(txtDaSaldare.Text) <= 0D) Then
                ' The check reads txtDaSaldare as last written by RicalcolaSaldoPagamenti. A
                ' settled or overpaid document cannot receive more deposits or instalments until
                ' existing rows are changed.
                Dim strTesto As String = "Il documento risulta già saldato!" & vbCrLf &
                     "Non è possibile aggiungere acconti o pagamenti" & vbCrLf & vbCrLf &
                     "Per ulteriori modifiche è necessario modificare " & vbCrLf &
                     "lo stato saldato dei pagamenti già inseriti."

                MessageBoxAutoClose.Show(strTesto, "Attenzione")
                Return
            End If

            Dim objPagamento As New Form_Pagamento
            ' A new dialog is built on every call and owned by this form.
            objPagamento.Owner = Me

            ' carica nella combo di selezione i tipi di pagamento PA
            objPagamento.PopolaTipoPagamentoFattPA()

            ' azzera la selezione precedente del tipo pagamento
            ' in modo da non ereditare il tipo della rata
            ' precedentemente creata o selezionata per modificare
            objPagamento.cmbTipoPagamento.Text = Nothing

            Dim blnTypeAcconto As Boolean = False
            ' A due instalment gets a locked payment-type combo and the instalment amount label. A
            ' deposit keeps the combo enabled and has its paid and residual fields hidden.
            If String.Compare(tipoPag, "Scadenza", True) = 0 Then

                objPagamento.lblTipoPagamento.Text = "Scadenza"
                objPagamento.bitAcconto = False

                objPagamento.cmbTipoPagamento.Enabled = False
                objPagamento.lblImporto.Text = "Importo Scadenza"

                blnTypeAcconto = False
            Else

                objPagamento.lblTipoPagamento.Text = "Acconto"
                objPagamento.bitAcconto = True

                objPagamento.cmbTipoPagamento.Enabled = True

                objPagamento.lblImportoSaldato.Visible = False
                objPagamento.txtImportoSaldato.Visible = False
                objPagamento.lblImportoResiduo.Visible = False
                objPagamento.txtImportoResiduo.Visible = False
                blnTypeAcconto = True

            End If

            ' Customer and document identifiers are parsed from the header text boxes and passed
            ' to the dialog unchanged.
            Dim lngIDAnag As Integer = Mod_SqlDataHelper.DbInteger(txtIDAnagrafica.Text)

            ' inserimento pagamento: ID non assegnato
            Dim lngIDRata As Integer = 0

            Dim strNomeIntestazione As String = Mod_SqlDataHelper.SafeText(txtNomInModifica.Text).Trim

            Dim lngIDDocumento As Integer = Mod_SqlDataHelper.DbInteger(txtIDDoc.Text)

            ' modalità di pagamento selezionata dalla combo

            Dim lngIDModalitaPag As Integer = 0
            Dim lngIDContoAzined As Integer = 0

            ' banca del documento
            Dim lngIDBancaTattile As Integer = Mod_SqlDataHelper.DbInteger(txtIDBancaNs.Text)

            Dim strAccreditoIn As String = ""

            ' The payment method comes from the document's combo. Its credit destination is looked
            ' up only for a non-zero ID. An unselected combo or an ID of 0 stops the insert with a
            ' message before the account is derived from the method and the document bank.
            If cmbPagamento.SelectedValue IsNot Nothing Then
                lngIDModalitaPag = Mod_SqlDataHelper.DbInteger(cmbPagamento.SelectedValue)

                If lngIDModalitaPag <> 0 Then strAccreditoIn = Mod_SqlDataHelper.SafeText(ModSQL_TabModalitaPagamento.SQL_AccreditoIn_InTabModalitaPagamento(lngIDModalitaPag)).Trim
            End If

            If lngIDModalitaPag = 0 Then
                MessageBox.Show("Selezionare una modalità di pagamento valida.", "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' conto associato alla modalità di pagamento
            lngIDContoAzined = cl.IDContoPerModalitàPag(lngIDModalitaPag, lngIDBancaTattile)

            ' determina il nr e l'anno che si vuole visualizzare
            Dim strNumeroSerie2 As String = ""
            ' strNumDoc is number plus series; strNumDocAnno is number, year text and series. With
            ' number 15, year text T and series B they are 15B and 15TB.
            If Len2(cmbNr2.Text) <> 0 Then
                strNumeroSerie2 = Mod_SqlDataHelper.SafeText(cmbNr2.Text).Trim
            End If

            Dim strNumDoc As String = Mod_SqlDataHelper.SafeText(txtNumDoc.Text).Trim & strNumeroSerie2

            Dim strAnnoDoc As String = Mod_SqlDataHelper.SafeText(txtNumerazAnno.Text).Trim
            Dim strNumDocAnno As String = Mod_SqlDataHelper.SafeText(txtNumDoc.Text).Trim & strAnnoDoc & strNumeroSerie2

            ' The document date is required because it goes into the description and seeds the
            ' row's dates.
            Dim dtDocumento As Date? = Mod_SqlDataHelper.ToNullableDate(DataDoc.Value)

            If dtDocumento Is Nothing Then
                MessageBox.Show("La data del documento non è valida.", "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' Description shown in the dialog: document name, " N° ", number with year and series,
            ' the holder name in brackets, and the document date as dd/MM/yyyy.
            Dim strNomeDoc As String = Mod_SqlDataHelper.SafeText(strNomeDocumento).Trim & " N° " & strNumDocAnno & " (" & Mod_SqlDataHelper.SafeText(txtNomInModifica.Text).Trim & ")  - del " & dtDocumento.Value.ToString("dd/MM/yyyy")

            ' The current settlement date is passed only when the masked box is not empty;
            ' otherwise Nothing is passed.
            Dim dataDocSaldo As Date? = Nothing

            If Mod_SqlDataHelper.MaskedDateIsEmpty(txtDataSaldoDoc) = False Then
                dataDocSaldo = Mod_SqlDataHelper.ToNullableDate(txtDataSaldoDoc.Text)
            End If

            ' inserimento: dataDoc
            objPagamento.txtDataDoc.Text = dtDocumento.Value.ToString("dd/MM/yyyy")

            ' inserimento: dataRata e dataPagamento a dataDoc
            Dim dataScadenzaRata As Date? = dtDocumento
            ' Both dates start from the document date. For a due instalment the payment date is
            ' then cleared, so only a deposit starts with a payment date.
            Dim dataPagamento As Date? = dtDocumento.Value

            If String.Compare(tipoPag, "Scadenza", True) = 0 Then
                ' la data di pagamento va azzerata
                dataPagamento = Nothing
            End If

            ' Cheque date, cheque-cashed flag and the three amounts all start empty or zero for a
            ' new row.
            Dim dataVersAssegno As Date? = Nothing

            Dim booAssegnoIncassato As Boolean = False

            ' inserimento: dblImportoRata
            Dim dblImportoRata As Decimal = 0D
            Dim dblImportoSaldato As Decimal = 0D
            Dim dblImportoResiduo As Decimal = 0D

            ' These two flags go in the argument slots where ApriFormGestPagamento passes the
            ' row's entry and debit flags, so a new row is handed True and False there.
            Dim blnAccFornitore As Boolean = True
            Dim blnMostraDocSaldato As Boolean = False

            ' importi del documento
            Dim dblPagDoc As Decimal = Mod_SqlDataHelper.DbDecimal(txtTotImportoPagamento.Text)
            ' The document totals passed to the dialog are the displayed ones, not recomputed from
            ' the grid.
            Dim dblSaldato As Decimal = Mod_SqlDataHelper.DbDecimal(txtSaldato.Text)
            Dim dblDaSaldare As Decimal = Mod_SqlDataHelper.DbDecimal(txtDaSaldare.Text)

            ' Arguments are positional. The deposit flag sits where the edit call passes the row's
            ' paid flag, the mode is "INSERIMENTO", and the note and PA payment type are empty
            ' strings.
            objPagamento.VisualizzaDati(
                lngIDAnag,
                lngIDDocumento,
                intTipoDocumento,
                strNomeIntestazione,
                strNomeDoc,
                dtDocumento,
                strNumDoc, dataScadenzaRata,
                dblImportoRata, lngIDModalitaPag,
                lngIDContoAzined,
                dataPagamento,
                strAccreditoIn,
                blnTypeAcconto,
                dblPagDoc,
                "INSERIMENTO",
                dblSaldato,
                dblDaSaldare,
                lngIDRata, dblImportoSaldato, blnAccFornitore, blnMostraDocSaldato, dataDocSaldo, lngIDBancaTattile, "", "", dataVersAssegno, booAssegnoIncassato, dblImportoResiduo)

            ' Called only on insert, after VisualizzaDati has received the values above.
            objPagamento.CalcolaRataInizialePerInserimento()

            ' per gestire la scadenza o l'acconto nel sub form.
            objPagamento._tipoPag = tipoPag

            ' _tipoPag is set before the dialog opens. ShowDialog blocks until the dialog closes,
            ' and only then are the totals recomputed from the grid.
            objPagamento.ShowDialog()
            objPagamento.Dispose()

            RicalcolaSaldoPagamenti()

        Catch ex As Exception
            ' Any error raised in this routine ends with a message and skips the recalculation at
            ' its end.
            MessageBox.Show("Errore durante l'aggiunta dell'acconto/scadenza." & vbCrLf & ex.Message, "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the grid and pressing the edit button both open the same edit path for the
    ''' current row.
    ''' </summary>
    Private Sub dgRatePagamenti_DoubleClick(sender As Object, e As EventArgs) Handles dgRatePagamenti.DoubleClick
        ApriFormGestPagamento()
    End Sub

    Private Sub btnModificaPagamento_Click(sender As Object, e As EventArgs) Handles btnModificaPagamento.Click
        ApriFormGestPagamento()
    End Sub

    ''' <summary>
    ''' Opens the payment dialog in edit mode for the current grid row, copying that row's columns
    ''' and the document header into it, then recomputes the totals after the dialog closes. It
    ''' exits silently when the grid is empty, no cell is current, the index is out of range, or the
    ''' current row is the new-row placeholder. It shows a message when the document date is
    ''' unreadable.
    ''' </summary>
    Sub ApriFormGestPagamento()
        Try
            If dgRatePagamenti.RowCount = 0 Then Exit Sub

            If dgRatePagamenti.CurrentCell Is Nothing Then Exit Sub
            Dim NumeroRigaPagamento As Integer = dgRatePagamenti.CurrentCell.RowIndex

            If NumeroRigaPagamento < 0 OrElse NumeroRigaPagamento >= dgRatePagamenti.Rows.Count Then
                ' invalid row index (new row or nothing selected)
                Exit Sub
            End If

            If dgRatePagamenti.Rows(NumeroRigaPagamento).IsNewRow Then Exit Sub

            Dim objRiga As DataGridViewRow = dgRatePagamenti.Rows(NumeroRigaPagamento)

            Dim objPagamento As New Form_Pagamento
            objPagamento.Owner = Me

            ' carica nella combo di selezione i tipi di pagamento PA
            objPagamento.PopolaTipoPagamentoFattPA()

            ' azzera la selezione precedente del tipo pagamento
            ' in modo da non ereditare il tipo della rata
            ' precedentemente creata o selezionata per modificare
            objPagamento.cmbTipoPagamento.Text = Nothing

            ' The dialog receives the grid row index as text, in addition to the row's payment ID
            ' set further down.
            objPagamento.txtNumRiga.Text = NumeroRigaPagamento.ToString

            Dim lngIDAnag As Integer = Mod_SqlDataHelper.DbInteger(txtIDAnagrafica.Text)

            ' lngIDRata stays 0 in edit mode too; the row's own ID reaches the dialog through
            ' _IDPagamento instead.
            Dim lngIDRata As Integer = 0
            Dim strNomeIntestazione As String = Mod_SqlDataHelper.SafeText(txtNomInModifica.Text).Trim
            Dim lngIDDocumento As Integer = Mod_SqlDataHelper.DbInteger(txtIDDoc.Text)

            Dim tipoDocAzienda As Integer = intTipoDocumento

            ' In edit mode the account ID is read from the row's dgTipoConto column, not derived
            ' from the payment method as on insert.
            Dim lngIDContoAzined As Integer = Mod_SqlDataHelper.DbInteger(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgTipoConto"))

            ' data del documento
            ' usata per costruire il nome del documento

            Dim dtDocumento As Date? = Mod_SqlDataHelper.ToNullableDate(DataDoc.Value)
            If dtDocumento Is Nothing Then
                MessageBox.Show("La data del documento non è valida.", "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' Tipo pagamento PA della rata
            Dim strTipoPagamentoPA As String = Mod_SqlDataHelper.SafeText(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgTipoPagamento")).Trim

            ' Data della rata o del pagamento completo in attesa di pagamento
            Dim dataScadenzaRata As Date? = Mod_SqlDataHelper.ToNullableDate(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgDataRata"))

            ' Data effettiva di pagamento effettuato
            Dim dataPagamento As Date? = Mod_SqlDataHelper.ToNullableDate(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgDataPagamento"))

            ' Data accredito del relativo assegno
            Dim dataVersAssegno As Date? = Mod_SqlDataHelper.ToNullableDate(Mod_SqlDataHelper.GetGridCellValue(objRiga, "ColDataVersAssegni"))

            ' Importo totale della rata
            Dim dblImportoRata As Decimal = Mod_SqlDataHelper.DbDecimal(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgImportoRata"))

            ' Importo Residuo o Da Saldare per questa rata o pagamento completo
            Dim dblImportoResiduo As Decimal = Mod_SqlDataHelper.DbDecimal(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgImportoResiduo"))

            ' Totale pagato per questo pagamento o rata singola
            Dim dblImportoSaldato As Decimal = Mod_SqlDataHelper.DbDecimal(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgImportoSaldato"))

            ' ID della modalità di pagamento selezionata
            Dim lngIDModalita As Integer = Mod_SqlDataHelper.DbInteger(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgIDModPagamento"))

            ' ID univoco del record pagamento
            Dim lngIDPagamento As Integer = Mod_SqlDataHelper.DbInteger(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgIDPagamento"))

            ' Tipo conto attivo per la modalità di pagamento selezionata
            Dim strAccreditoIn As String = Mod_SqlDataHelper.SafeText(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgAccreditoInConto")).Trim

            ' Annotazioni
            Dim strNote As String = Mod_SqlDataHelper.SafeText(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgNote")).Trim

            ' Off/On che Indicano se la rata è stata o meno pagata
            Dim blnSaldato As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgSaldato"))

            ' Off/On che Indicano se la rata è stata configurata come Addebito o Entrata
            Dim blnEntrata As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgEntrata"))
            Dim blnUscita As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgUscita"))

            ' Off/On che Indicano se l'assegno è stato saldato
            Dim blnAssegnoIncassato As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(objRiga, "ColAssegnoIncassato"))

            ' Off/On che Indicano se la rata è o meno un acconto
            Dim blnAcconto As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgAcconto"))

            ' The deposit flag and label come from the row. Unlike insert, the payment-type
            ' combo's enabled state and the visibility of the paid and residual fields are not
            ' changed here.
            objPagamento.bitAcconto = blnAcconto
            If blnAcconto = False Then
                objPagamento.lblTipoPagamento.Text = "Scadenza"
            Else
                objPagamento.lblTipoPagamento.Text = "Acconto"
            End If


            ' Number strings and the description are built the same way as on insert.
            Dim strNumeroSerie2 As String = ""
            If Len2(cmbNr2.Text) <> 0 Then
                strNumeroSerie2 = Mod_SqlDataHelper.SafeText(cmbNr2.Text).Trim
            End If

            Dim strNumDoc As String = Mod_SqlDataHelper.SafeText(txtNumDoc.Text).Trim & strNumeroSerie2

            Dim strAnnoDoc As String = Mod_SqlDataHelper.SafeText(txtNumerazAnno.Text).Trim
            Dim strNumDocAnno As String = Mod_SqlDataHelper.SafeText(txtNumDoc.Text).Trim & strAnnoDoc & strNumeroSerie2

            Dim strdataDoc As String = dtDocumento.Value.ToString("dd/MM/yyyy")
            Dim strNomeDoc As String = Mod_SqlDataHelper.SafeText(strNomeDocumento).Trim & " N° " & strNumDocAnno & " (" & Mod_SqlDataHelper.SafeText(txtNomInModifica.Text).Trim & ")  - del " & strdataDoc


            Dim dataDocSaldo As Date? = Nothing
            If Mod_SqlDataHelper.MaskedDateIsEmpty(txtDataSaldoDoc) = False Then
                dataDocSaldo = Mod_SqlDataHelper.ToNullableDate(txtDataSaldoDoc.Text)
            End If

            ' The company bank ID is taken from the row only when its credit destination equals
            ' "Banca", compared case-insensitively. Any other destination passes 0.
            Dim lngIDBancaTattile As Integer = 0
            If String.Compare(strAccreditoIn, "Banca", True) = 0 Then
                ' banca aziendale della rata
                lngIDBancaTattile = Mod_SqlDataHelper.DbInteger(Mod_SqlDataHelper.GetGridCellValue(objRiga, "dgIDBancaAzienda"))
            End If

            ' in modifica passa tutti i valori della rata presenti nella riga
            objPagamento._IDPagamento = lngIDPagamento
            ' The payment and document IDs are set on the dialog before VisualizzaDati runs,
            ' alongside the values passed as arguments.
            objPagamento._IDDocumento = lngIDDocumento

            Dim dblPagDoc As Decimal = Mod_SqlDataHelper.DbDecimal(txtTotImportoPagamento.Text)
            Dim dblSaldato As Decimal = Mod_SqlDataHelper.DbDecimal(txtSaldato.Text)
            Dim dblDaSaldare As Decimal = Mod_SqlDataHelper.DbDecimal(txtDaSaldare.Text)

            ' Same positional layout as the insert call, with mode "MODIFICA". It passes the row's
            ' paid flag in the deposit-flag slot, plus the row's entry and debit flags, note, PA
            ' payment type, cheque date and cashed flag.
            objPagamento.VisualizzaDati(
                lngIDAnag,
                lngIDDocumento,
                tipoDocAzienda,
                strNomeIntestazione,
                strNomeDoc,
                dtDocumento,
                strNumDoc, dataScadenzaRata,
                dblImportoRata, lngIDModalita,
                lngIDContoAzined,
                dataPagamento,
                strAccreditoIn,
                blnSaldato,
                dblPagDoc,
                "MODIFICA",
                dblSaldato,
                dblDaSaldare,
                lngIDRata, dblImportoSaldato, blnEntrata, blnUscita, dataDocSaldo, lngIDBancaTattile, strNote, strTipoPagamentoPA, dataVersAssegno, blnAssegnoIncassato, dblImportoResiduo)

            ' After the modal dialog closes, the totals and settled state are recomputed from the
            ' grid.
            objPagamento.ShowDialog()
            objPagamento.Dispose()

            RicalcolaSaldoPagamenti()

        Catch ex As Exception
            ' Any error ends with a message and skips the recalculation.
            MessageBox.Show("Errore durante l'apertura della gestione pagamento." & vbCrLf & ex.Message, "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region

End Class
