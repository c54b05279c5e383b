Imports System.Data.SqlClient
Imports GalsaNor.Mod_PwrSHLWHR
Imports System.Drawing.Imaging
Imports GalsaNor.MDIMenu_FiGeAz
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb
Imports ClosedXML.Excel
Imports ClosedXML
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports Zen.Barcode
Imports Newtonsoft.Json
Imports System.Net.NetworkInformation
Imports System.Management
Imports System.Data.DataTableExtensions
Imports Saraff.Twain
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports GalsaNor.ModSQL_TabSpese
Imports GalsaNor.Mod_Allegati
Imports GalsaNor.MosSQL_tabelle

Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maintains the payment schedule of a supplier goods-received invoice. Grid rows are filled
    ''' from a payment method and an amount, and the paid, outstanding, down-payment and instalment
    ''' totals, plus the settled state, are derived from those rows. Dialogs add, edit or remove
    ''' instalments and down payments. InserisciRateInDataGrid writes one full row, then calls
    ''' RicalcolaSaldoPagamenti, which turns the grid into the summary boxes and then hands off to
    ''' RicalcoloSaldoPagamentiNC for the credit-note residual. The add, delete and edit paths all
    ''' end by recalculating, because AggiungiAccontoEScadenza reads txtDaSaldare, and a stale total
    ''' there can wrongly block or allow a new row.
    ''' </summary>
    Public Sub InserisciRateInDataGrid(numRiga As Integer, intIDmodPagamento As Integer,
                                   DataRata As Date?, valImportoRata As Decimal,
                                   strDescrPagamento As String, strDescrizioneDocumento As String,
                                   valTotImportoDoc As Decimal, strAccreditoIn As String, intIDTipoConto As Integer)
        ' Any exception is reported in a message box, and the row may be left partly filled,
        ' because its cells are written one at a time.
        Try
            ' A negative index is ignored without any message.
            If numRiga < 0 Then Exit Sub

            ' An index past the end, or one pointing at the new-row placeholder, appends a fresh
            ' row, and numRiga then holds the real index of that added row.
            If numRiga >= dgRatePagamenti.Rows.Count OrElse dgRatePagamenti.Rows(numRiga).IsNewRow Then
                numRiga = dgRatePagamenti.Rows.Add()
            End If

            ' The texts are trimmed so that padded values are stored clean and the
            ' case-insensitive comparison with "Banca" below still matches.
            strDescrPagamento = SafeText(strDescrPagamento).Trim()
            strDescrizioneDocumento = SafeText(strDescrizioneDocumento).Trim()
            strAccreditoIn = SafeText(strAccreditoIn).Trim()

            ' Rows built here are always outgoing (Uscita true, Entrata false) and never a down
            ' payment, so RicalcolaSaldoPagamenti counts them on the Dare side.
            Dim bitEntrata As Boolean = False
            Dim bitUscita As Boolean = True
            Dim bitSaldato As Boolean = False
            Dim valImpSaldato As Decimal = 0
            Dim valImpResiduo As Decimal = 0

            ' The invoice and supplier IDs are read from the form's text boxes at call time, so
            ' both must be loaded before rows are inserted. intIDFornitore is a form-level field
            ' and is overwritten here.
            Dim intIDDocumento As Integer = DbInteger(txtIDFattura.Text)
            intIDFornitore = DbInteger(txtIDFornitore.Text)
            If intIDFornitore = 0 Then
                intIDFornitore = DbInteger(intIDFornitore)
            End If

            Dim strTipoPagamento As String = ""
            ' The payment type text and the immediate-payment flag are looked up only for a
            ' positive method id. With 0, the type stays empty and the row is unpaid.
            If intIDmodPagamento > 0 Then
                strTipoPagamento = SafeText(cl.sqlScalar_str("SELECT TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento = " & intIDmodPagamento)).Trim()
            End If

            If intIDmodPagamento > 0 Then
                bitSaldato = SQL_PagamentoImmediato_InTabModalitaPagamento(intIDmodPagamento)
            End If

            ' A method flagged as immediate payment settles the whole instalment at once: the
            ' payment date equals the instalment date and the paid amount equals the amount, so
            ' the residual is 0. Otherwise nothing is paid, e.g. an amount of 250 gives paid 0 and
            ' residual 250.
            If bitSaldato = True Then
                If DataRata.HasValue Then
                    dgRatePagamenti.Item("dgDataPagamento", numRiga).Value = DataRata.Value.Date
                Else
                    dgRatePagamenti.Item("dgDataPagamento", numRiga).Value = Nothing
                End If

                valImpSaldato = valImportoRata
            Else
                dgRatePagamenti.Item("dgDataPagamento", numRiga).Value = Nothing
                valImpSaldato = 0
            End If

            valImpResiduo = valImportoRata - valImpSaldato

            Dim dataFatturaCorr As Date? = ToNullableDate(dteDataFattura.Value)
            ' The document number is the number text followed directly by the sectional from
            ' cmbNr2, with no separator, e.g. "12" and "/A" give "12/A".
            Dim strNumDocumento As String = SafeText(txtNumDoc.Text).Trim() & SafeText(cmbNr2.Text).Trim()

            ' The payment id is always 0 for rows created here.
            dgRatePagamenti.Item("dgIDPagamento", numRiga).Value = 0
            dgRatePagamenti.Item("dgIDDocumento", numRiga).Value = intIDDocumento
            dgRatePagamenti.Item("dgIDModPagamento", numRiga).Value = intIDmodPagamento

            If DataRata.HasValue Then
                dgRatePagamenti.Item("dgDataRata", numRiga).Value = DataRata.Value.Date
            Else
                dgRatePagamenti.Item("dgDataRata", numRiga).Value = Nothing
            End If

            dgRatePagamenti.Item("dgImportoRata", numRiga).Value = valImportoRata
            dgRatePagamenti.Item("dgDescrizionePagamento", numRiga).Value = strDescrPagamento
            dgRatePagamenti.Item("dgSaldato", numRiga).Value = bitSaldato

            dgRatePagamenti.Item("dgEntrata", numRiga).Value = bitEntrata
            dgRatePagamenti.Item("dgUscita", numRiga).Value = bitUscita
            dgRatePagamenti.Item("dgAcconto", numRiga).Value = False

            ' intTipoDocumento is the form-level document type that RicalcolaSaldoPagamenti also
            ' uses to choose the sign of the totals.
            dgRatePagamenti.Item("dgTipoDocumento", numRiga).Value = intTipoDocumento
            dgRatePagamenti.Item("dgDescrizioneDoc", numRiga).Value = strDescrizioneDocumento
            dgRatePagamenti.Item("dgNumeroDocumento", numRiga).Value = strNumDocumento
            dgRatePagamenti.Item("dgImportoDocumento", numRiga).Value = valTotImportoDoc

            dgRatePagamenti.Item("dgIDAnagrafica", numRiga).Value = 0
            dgRatePagamenti.Item("dgIDFornitore", numRiga).Value = intIDFornitore
            dgRatePagamenti.Item("dgRagSociale", numRiga).Value = SafeText(txtNomInModifica.Text).Trim()

            If dataFatturaCorr.HasValue Then
                dgRatePagamenti.Item("dgDataFattura", numRiga).Value = dataFatturaCorr.Value.Date
            Else
                dgRatePagamenti.Item("dgDataFattura", numRiga).Value = Nothing
            End If

            dgRatePagamenti.Item("dgAccreditoInConto", numRiga).Value = strAccreditoIn
            dgRatePagamenti.Item("dgTipoConto", numRiga).Value = intIDTipoConto
            dgRatePagamenti.Item("dgBloccato", numRiga).Value = False
            dgRatePagamenti.Item("dgImportoSaldato", numRiga).Value = valImpSaldato
            dgRatePagamenti.Item("dgImportoResiduo", numRiga).Value = valImpResiduo
            dgRatePagamenti.Item("dgTipoPagamento", numRiga).Value = strTipoPagamento

            Dim intIDBancaAzienda As Integer = 0
            Dim intIDBancaNominativo As Integer = 0
            Dim strDescBancaAzienda As String = ""
            Dim strDescBancaNominativo As String = ""

            ' The company bank is resolved only when the credit goes to "Banca"
            ' (case-insensitive). It tries the bank on the form first, then the bank tied to the
            ' payment method, then the first default bank by name for the current company. It
            ' stays 0 if all three give nothing.
            If String.Compare(strAccreditoIn, "Banca", True) = 0 Then
                intIDBancaAzienda = DbInteger(txtIDBancaNs.Text)
                If intIDBancaAzienda = 0 AndAlso intIDmodPagamento > 0 Then
                    intIDBancaAzienda = cl._sqlScalar_int("SELECT IDBanca FROM TabModalitaPagamento WHERE IDModPagamento = " & intIDmodPagamento, Nothing)
                End If
                If intIDBancaAzienda = 0 Then
                    Dim IntIDAzienda_bancaPredefinita As Integer = 0
                    intIDBancaAzienda = cl._sqlScalar_int("SELECT TOP 1 IDBanca FROM TabBanche WHERE IDAnagrafica = " & IntIDAzienda_bancaPredefinita & " AND IDAzienda = " & intIDAziendaCorrente & " AND Predefinito = 1 ORDER BY NomeBanca", Nothing)
                End If

                ' The description is the bank name, followed by " iban : " and the IBAN only when
                ' an IBAN exists, e.g. name X with IBAN Y gives "X iban : Y".
                If intIDBancaAzienda <> 0 Then
                    Dim strNomeBancaAzienda As String = SafeText(cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = " & intIDBancaAzienda)).Trim()
                    Dim strIbanAzienda As String = SafeText(cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = " & intIDBancaAzienda)).Trim()

                    If strIbanAzienda <> "" Then
                        strIbanAzienda = " iban : " & strIbanAzienda
                    End If

                    strDescBancaAzienda = strNomeBancaAzienda & strIbanAzienda
                End If
            End If

            ' The supplier bank is filled whatever the credit destination: it is the first bank by
            ' name flagged as default for this supplier and company. With no supplier, or no
            ' default bank, the id stays 0 and the description stays empty.
            If intIDFornitore <> 0 Then
                Dim ds As DataSet = SQL_DSTabBanche("WHERE IDAnagrafica = " & intIDFornitore & " AND IDAzienda = " & intIDAziendaCorrente & " AND Predefinito = 1 ", "ORDER BY NomeBanca")
                If ds IsNot Nothing AndAlso ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                    Dim values As DataRow = ds.Tables(0).Rows(0)
                    intIDBancaNominativo = DbInteger(values("IDBanca"))
                    Dim strNomeBancaNominativo As String = SafeText(values("NomeBanca")).Trim()
                    Dim strIbanNominativo As String = SafeText(values("IBAN")).Trim()
                    If strIbanNominativo <> "" Then
                        strIbanNominativo = " iban : " & strIbanNominativo
                    End If
                    strDescBancaNominativo = strNomeBancaNominativo & strIbanNominativo
                End If
            End If

            dgRatePagamenti.Item("dgIDBancaNominativo", numRiga).Value = intIDBancaNominativo
            dgRatePagamenti.Item("dgIDBancaAzienda", numRiga).Value = intIDBancaAzienda
            dgRatePagamenti.Item("dgDescrBancaAzienda", numRiga).Value = strDescBancaAzienda
            dgRatePagamenti.Item("dgDescrbancaNominativo", numRiga).Value = strDescBancaNominativo

            ' These optional columns are reset only when the grid has them, so the method works on
            ' grids with or without them.
            If dgRatePagamenti.Columns.Contains("ColAssegnoIncassato") Then
                dgRatePagamenti.Item("ColAssegnoIncassato", numRiga).Value = False
            End If

            If dgRatePagamenti.Columns.Contains("ColDataVersAssegni") Then
                dgRatePagamenti.Item("ColDataVersAssegni", numRiga).Value = Nothing
            End If

            If dgRatePagamenti.Columns.Contains("dgNote") Then
                dgRatePagamenti.Item("dgNote", numRiga).Value = ""
            End If

            ' Totals and settled state are refreshed after every insertion, so the summary boxes
            ' match the grid.
            RicalcolaSaldoPagamenti()

        Catch ex As Exception
            MessageBox.Show("Errore durante l'inserimento della rata nel dettaglio pagamenti." & vbCrLf & ex.Message, "Inserimento rate", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnEliminaPagamento_Click(sender As Object, e As EventArgs) Handles btnEliminaPagamento.Click
        If dgRatePagamenti.RowCount = 0 Then Exit Sub

        Dim strMsg As String =
            "Vuoi eliminare la riga selezionata?" & vbCrLf &
            "Attenzione: i pagamenti verranno rigenerati in base alla modalità selezionata."
        If MessageBox.Show(strMsg, My.Application.Info.Title,
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The row removed is the one holding the current cell, not every selected row.
            Dim intRiga As Integer = dgRatePagamenti.CurrentCell.RowIndex
            dgRatePagamenti.Rows.RemoveAt(intRiga)
            RicalcolaSaldoPagamenti()
        End If
    End Sub

    ''' <summary>
    ''' With no rows the totals are recomputed straight away; with rows, only after the user
    ''' confirms.
    ''' </summary>
    Private Sub btnRicalcolaScadenza_Click(sender As Object, e As EventArgs)
        If dgRatePagamenti.RowCount = 0 Then
            RicalcolaSaldoPagamenti()
        Else
            If MessageBox.Show("Dopo l'inserimento aggiornare le rate " & vbCrLf & "Vuoi proseguire?", "Conferma inserimento Acconto", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                RicalcolaSaldoPagamenti()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sums the grid rows into two ledgers: Avere for rows flagged Entrata and Dare for rows
    ''' flagged Uscita. Each ledger splits into paid (ImportoSaldato of settled rows), outstanding
    ''' (ImportoResiduo of unsettled rows) and instalment total (ImportoRata of every row). A row
    ''' flagged both ways counts in both ledgers; a row flagged neither way counts only toward the
    ''' down-payment sum.
    ''' </summary>
    Public Sub RicalcolaSaldoPagamenti()
        Try
            Dim SaldatoAvere As Decimal = 0
            Dim DaSaldareAvere As Decimal = 0
            Dim AccontoAvere As Decimal = 0
            Dim TotaleRateAvere As Decimal = 0

            Dim SaldatoDare As Decimal = 0
            Dim DaSaldareDare As Decimal = 0
            Dim AccontoDare As Decimal = 0
            Dim TotaleRateDare As Decimal = 0

            ' The invoice total including VAT is the reference for both the outstanding amount and
            ' the mismatch warning.
            Dim totDocCorrente As Decimal = DbDecimal(txtTotIvato.Text)
            ' Set by any real row. With an empty grid the document is always shown as not settled.
            Dim bitConRate As Boolean = False

            For Each row As DataGridViewRow In dgRatePagamenti.Rows
                If row.IsNewRow Then Continue For

                bitConRate = True

                Dim bitAcconto As Boolean = DbBoolean(GetGridCellValue(row, "dgAcconto"))
                Dim bitSaldato As Boolean = DbBoolean(GetGridCellValue(row, "dgSaldato"))
                Dim bitAvere As Boolean = DbBoolean(GetGridCellValue(row, "dgEntrata"))
                Dim bitDare As Boolean = DbBoolean(GetGridCellValue(row, "dgUscita"))

                Dim cellImpoRata As Decimal = DbDecimal(GetGridCellValue(row, "dgImportoRata"))
                Dim colImportoSaldato As Decimal = DbDecimal(GetGridCellValue(row, "dgImportoSaldato"))
                Dim colImportoResiduo As Decimal = DbDecimal(GetGridCellValue(row, "dgImportoResiduo"))

                ' A down payment adds its paid amount whatever its direction or settled flag.
                If bitAcconto Then
                    AccontoAvere += colImportoSaldato
                End If

                If bitAvere Then
                    If bitSaldato Then
                        SaldatoAvere += colImportoSaldato
                    Else
                        DaSaldareAvere += colImportoResiduo
                    End If
                    TotaleRateAvere += cellImpoRata
                End If

                If bitDare Then
                    If bitSaldato Then
                        SaldatoDare += colImportoSaldato
                    Else
                        DaSaldareDare += colImportoResiduo
                    End If
                    TotaleRateDare += cellImpoRata
                End If
            Next

            Dim totSaldato As Decimal = 0
            Dim totDaSaldare As Decimal = 0
            Dim TotRate As Decimal = 0

            ' Type 14 nets incoming minus outgoing; every other type nets outgoing minus incoming.
            ' E.g. Dare paid 600 and Avere paid 100 give 500 paid, or -500 under type 14.
            Select Case intTipoDocumento
                Case 10, Enumeratore.CaricoNonFiscale, Enumeratore.DDT_Carico
                    totSaldato = SaldatoDare - SaldatoAvere
                    totDaSaldare = DaSaldareDare - DaSaldareAvere
                    TotRate = TotaleRateDare - TotaleRateAvere
                Case 14
                    totSaldato = SaldatoAvere - SaldatoDare
                    totDaSaldare = DaSaldareAvere - DaSaldareDare
                    TotRate = TotaleRateAvere - TotaleRateDare
                Case Else
                    totSaldato = SaldatoDare - SaldatoAvere
                    totDaSaldare = DaSaldareDare - DaSaldareAvere
                    TotRate = TotaleRateDare - TotaleRateAvere
            End Select

            ' Outstanding is measured against the document total, not against the instalments: a
            ' total of 1000 with 300 paid gives 700, even if the instalments add up to only 500.
            totDaSaldare = totDocCorrente - totSaldato

            txtAcconto.Text = FormatNumber(AccontoAvere, SQL_intNumDecTotDoc)
            txtTotImportoPagamento.Text = FormatNumber(totDocCorrente, SQL_intNumDecTotDoc)
            txtSaldato.Text = FormatNumber(totSaldato, SQL_intNumDecTotDoc)
            txtDaSaldare.Text = FormatNumber(totDaSaldare, SQL_intNumDecTotDoc)
            txtTotImportoRate.Text = FormatNumber(TotRate, SQL_intNumDecTotDoc)

            ' Both sides are rounded to the document's decimal places before comparing, so tiny
            ' differences raise no warning. E.g. with 2 decimals, 100.004 and 100.00 are treated
            ' as equal.
            Dim TotRateRounded As Decimal = Math.Round(TotRate, SQL_intNumDecTotDoc)
            Dim totDocRounded As Decimal = Math.Round(totDocCorrente, SQL_intNumDecTotDoc)

            ' An excess is shown in blue and a shortfall in red, each with the rounded difference.
            ' E.g. instalments of 1200 against a total of 1000 report an excess of 200.
            If TotRateRounded > totDocRounded Then
                lblNotaRate.Visible = True
                lblNotaRate.Text = "Tot. rate è maggiore del Tot. del documento" & vbCrLf & "Eccedenza: " & FormatNumber(TotRateRounded - totDocRounded, SQL_intNumDecTotDoc)
                lblNotaRate.ForeColor = Color.Blue
                txtTotImportoRate.ForeColor = Color.Blue
            ElseIf TotRateRounded < totDocRounded Then
                lblNotaRate.Visible = True
                lblNotaRate.Text = "Tot. rate è inferiore al Tot. del documento" & vbCrLf & "Differenza: " & FormatNumber(totDocRounded - TotRateRounded, SQL_intNumDecTotDoc)
                lblNotaRate.ForeColor = Color.Red
                txtTotImportoRate.ForeColor = Color.Red
            Else
                lblNotaRate.Text = Nothing
                lblNotaRate.Visible = False
                txtTotImportoRate.ForeColor = Color.Black
            End If

            ' The document counts as settled when at least one row exists and outstanding is zero
            ' or less, so overpayment also counts as settled.
            If bitConRate Then
                If totDaSaldare <= 0 Then
                    opzDocSaldato.Checked = True
                    panInfoPagDoc.BackColor = Color.LightGreen
                    linkModDataSaldoDoc.Visible = True
                    ' An existing settlement date is kept. Only an empty one is filled, with the
                    ' latest payment date among settled rows, compared by date only.
                    If MaskedDateIsEmpty(txtDataSaldoDoc) Then
                        Dim dataUltimaRata As Date? = Nothing
                        For Each row As DataGridViewRow In dgRatePagamenti.Rows
                            If row.IsNewRow Then Continue For
                            If DbBoolean(GetGridCellValue(row, "dgSaldato")) Then
                                Dim dataPagamento As Date? = ToNullableDate(GetGridCellValue(row, "dgDataPagamento"))
                                If dataPagamento.HasValue Then
                                    If Not dataUltimaRata.HasValue OrElse dataPagamento.Value.Date > dataUltimaRata.Value.Date Then
                                        dataUltimaRata = dataPagamento.Value.Date
                                    End If
                                End If
                            End If
                        Next
                        ' If no settled row has a payment date, the settled state is withdrawn
                        ' again, so a settled document is not left without a date.
                        If dataUltimaRata.HasValue Then
                            txtDataSaldoDoc.Text = dataUltimaRata.Value.ToString("dd/MM/yyyy")
                        Else
                            opzDocSaldato.Checked = False
                            panInfoPagDoc.BackColor = Color.Salmon
                            linkModDataSaldoDoc.Visible = False
                            ' "  /  /" is the text written to blank the masked date field in every
                            ' not-settled branch.
                            txtDataSaldoDoc.Text = "  /  /"
                        End If
                    End If
                Else
                    opzDocSaldato.Checked = False
                    panInfoPagDoc.BackColor = Color.Salmon
                    linkModDataSaldoDoc.Visible = False
                    txtDataSaldoDoc.Text = "  /  /"
                End If
            Else
                opzDocSaldato.Checked = False
                panInfoPagDoc.BackColor = Color.Salmon
                linkModDataSaldoDoc.Visible = False
                txtDataSaldoDoc.Text = "  /  /"
            End If

            ' The credit-note residual reads txtTotImportoRate, so it must run after that box has
            ' been written above.
            RicalcoloSaldoPagamentiNC()

        Catch ex As Exception
            MessageBox.Show("Errore durante il ricalcolo del saldo pagamenti." & vbCrLf & ex.Message, "Ricalcolo pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the credit-note grid has rows. It subtracts the sum of the ColNC_ImportoRata
    ''' cells from the instalment total shown in txtTotImportoRate and writes the result to
    ''' lblREsiduoDare, formatted for the document's decimals and currency. E.g. instalments of 1000
    ''' and credit notes of 150 and 50 give 800. With an empty grid the label is left unchanged.
    ''' </summary>
    Public Sub RicalcoloSaldoPagamentiNC()
        Dim totRate As Decimal
        Dim TotnC As Decimal
        If dbPagNotaAccredito.Rows.Count <> 0 Then
            'faccio la sommatoria della colonna importo rata delle note di credito
            totRate = Convert.ToDecimal(txtTotImportoRate.Text)
            For I As Integer = 0 To dbPagNotaAccredito.RowCount - 1
                TotnC = TotnC + dbPagNotaAccredito.Item("ColNC_ImportoRata", I).Value
            Next I
            lblREsiduoDare.Text = Format(totRate - TotnC, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        End If
    End Sub

    Private Sub btnAggiungiPagamento_Click(sender As Object, e As EventArgs) Handles btnAggiungiPagamento.Click
        AggiungiAccontoEScadenza("Scadenza")
        RicalcolaSaldoPagamenti()
    End Sub
    ''' <summary>
    ''' Both buttons share AggiungiAccontoEScadenza, which already recalculates after its dialog
    ''' closes. A down payment then goes on to RIcalcolaRAteNonSaldate.
    ''' </summary>
    Private Sub btnAcconto_Click(sender As Object, e As EventArgs) Handles btnAcconto.Click
        AggiungiAccontoEScadenza("Acconto")
        RIcalcolaRAteNonSaldate()
    End Sub
    ''' <summary>
    ''' Opens Form_Pagamento in insert mode, either for a due instalment ("Scadenza",
    ''' case-insensitive) or, for any other value, for a down payment. The dialog is pre-filled from
    ''' this form's invoice, supplier, payment method, bank and current totals. The guards run in
    ''' order (supplier verified, at least one article row, positive outstanding amount), and each
    ''' one exits without opening the dialog.
    ''' </summary>
    Public Sub AggiungiAccontoEScadenza(tipoPag As String)

        Try
            If Not VerificaInserimentoFornitore() Then
                Exit Sub
            End If

            Dim bitArticoloInserito As Boolean = False
            For Each r As DataGridViewRow In dgDettagli.Rows
                If Not r.IsNewRow Then
                    bitArticoloInserito = True
                    Exit For
                End If
            Next

            'se sono qui il codice è confermato
            If bitArticoloInserito = False Then
                MessageBoxAutoClose.Show("Non sono presenti articoli!", "Attenzione")
                Exit Sub
            End If

            ' Reads the outstanding box written by RicalcolaSaldoPagamenti, so the totals must be
            ' current. A settled or overpaid document blocks new rows.
            If DbDecimal(txtDaSaldare.Text) <= 0 Then
                MessageBoxAutoClose.Show("Il documento risulta già saldato!" & vbCrLf &
                                         "Non è possibile aggiungere acconti o pagamenti" & vbCrLf & vbCrLf &
                                         "Per ulteriori modifiche è necessario modificare " & vbCrLf &
                                         "lo stato saldato dei pagamenti già inseriti.", "Attenzione")
                Exit Sub
            End If

            Dim frmPagamento As New Form_Pagamento()

            frmPagamento.Owner = Me
            frmPagamento.PopolaTipoPagamentoFattPA()
            frmPagamento.cmbTipoPagamento.Text = Nothing
            Dim bitAcconto As Boolean = False
            ' For a due instalment the payment-type combo is locked; for a down payment the user
            ' may pick it.
            If String.Compare(tipoPag, "Scadenza", True) = 0 Then
                frmPagamento.lblTipoPagamento.Text = "Scadenza"
                frmPagamento.bitAcconto = False
                frmPagamento.cmbTipoPagamento.Enabled = False
                bitAcconto = False
            Else
                frmPagamento.lblTipoPagamento.Text = "Acconto"
                frmPagamento.bitAcconto = True
                frmPagamento.cmbTipoPagamento.Enabled = True
                bitAcconto = True
            End If
            Dim intIDRata As Integer = 0
            Dim intIDAnagrafica As Integer = DbInteger(txtIDFornitore.Text)
            Dim strRagioneSociale As String = SafeText(txtNomInModifica.Text).Trim()
            Dim intIDDocumento As Integer = DbInteger(txtIDFattura.Text)

            Dim intIDModPagamento As Integer = 0
            Dim intIDConto As Integer = 0
            Dim intIDBanca As Integer = DbInteger(txtIDBancaNs.Text)
            Dim strAccreditoIn As String = ""

            ' The method and credit destination come from the invoice's payment combo. With no
            ' selection, the method stays 0 and the destination empty.
            If cmbPagamento.SelectedValue IsNot Nothing Then
                intIDModPagamento = DbInteger(cmbPagamento.SelectedValue)
                If intIDModPagamento <> 0 Then
                    strAccreditoIn = SafeText(SQL_AccreditoIn_InTabModalitaPagamento(intIDModPagamento)).Trim()
                End If
            End If

            ' The account is derived from the payment method and the form's bank, and is 0 when no
            ' method is chosen.
            If intIDModPagamento <> 0 Then
                intIDConto = cl.IDContoPerModalitàPag(intIDModPagamento, intIDBanca)
            Else
                intIDConto = 0
            End If

            Dim strSezionale As String = ""
            If Len2(cmbNr2.Text) <> 0 Then
                strSezionale = SafeText(cmbNr2.Text).Trim()
            End If

            Dim strNumDocumento As String = SafeText(txtNumDoc.Text).Trim() & strSezionale
            Dim dataRegDoc As Date? = ToNullableDate(dteDataRegDoc.Value)

            ' The registration date is required; without it the dialog is never shown.
            If Not dataRegDoc.HasValue Then
                MessageBox.Show("La data del documento non è valida.", "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim dataFattura As Date? = ToNullableDate(dteDataFattura.Value)
            Dim dataFatturaText As String = ""
            If dataFattura.HasValue Then
                dataFatturaText = dataFattura.Value.ToString("dd/MM/yyyy")
            End If

            ' The description is the document name, " N° ", the invoice number, the supplier name
            ' in brackets, then "  - del " and the invoice date as dd/MM/yyyy. The date part is
            ' left empty if the invoice date is missing.
            Dim strDescrizioneDocumento As String = SafeText(strNomeDocumento).Trim() & " N° " & SafeText(txtNumFatt.Text).Trim() & " (" & SafeText(txtNomInModifica.Text).Trim() & ")  - del " & dataFatturaText
            Dim dataSaldoDocumento As Date? = Nothing

            ' An existing settlement date is passed on; an empty masked field gives Nothing.
            If Not MaskedDateIsEmpty(txtDataSaldoDoc) Then
                dataSaldoDocumento = ToNullableDate(txtDataSaldoDoc.Text)
            End If

            ' The instalment-specific values start empty or zero because the dialog opens in
            ' "INSERIMENTO" mode with instalment id 0. Only bitAccreditoRata starts true.
            Dim dataProgrammataRata As Date? = Nothing
            Dim dataSaldoRata As Date? = Nothing
            Dim dataScadenzaRata As Date? = Nothing

            Dim valImportoRata As Decimal = 0
            Dim valImportoSaldato As Decimal = 0
            Dim valImportoResiduo As Decimal = 0

            Dim bitRataSaldata As Boolean = False
            Dim bitAccreditoRata As Boolean = True
            Dim bitUsaCorrispettivi As Boolean = False

            ' These totals are read back from the summary boxes, so they reflect the last
            ' recalculation.
            Dim totDocumento As Decimal = DbDecimal(txtTotImportoPagamento.Text)
            Dim totSaldato As Decimal = DbDecimal(txtSaldato.Text)
            Dim totDaSaldare As Decimal = DbDecimal(txtDaSaldare.Text)

            frmPagamento.VisualizzaDati(intIDRata, intIDDocumento, intTipoDocumento, strRagioneSociale, strDescrizioneDocumento,
                                        dataRegDoc, strNumDocumento, dataProgrammataRata, valImportoRata, intIDModPagamento,
                                        intIDConto, dataSaldoRata, strAccreditoIn, bitAcconto, totDocumento,
                                        "INSERIMENTO", totSaldato, totDaSaldare, intIDAnagrafica, valImportoSaldato,
                                        bitRataSaldata, bitAccreditoRata, dataSaldoDocumento, intIDBanca, "", "",
                                        dataScadenzaRata, bitUsaCorrispettivi, valImportoResiduo)
            frmPagamento.btnConfermaPagato.Text = "Inserisci"
            ' CalcolaRataInizialePerInserimento is called after VisualizzaDati so that it works on
            ' the loaded data. The dialog is modal, and the totals are recomputed once it closes,
            ' whether or not a row was inserted.
            frmPagamento.CalcolaRataInizialePerInserimento()
            frmPagamento.ShowDialog()
            frmPagamento.Dispose()
            RicalcolaSaldoPagamenti()
        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiunta dell'acconto/scadenza." & vbCrLf & ex.Message, "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click and the edit button both open the payment editor through
    ''' ApriFormGestPagamento.
    ''' </summary>
    Private Sub dgRatePagamenti_DoubleClick(sender As Object, e As EventArgs) Handles dgRatePagamenti.DoubleClick
        ApriFormGestPagamento()
    End Sub
    Private Sub btnModificaPagamento_Click(sender As Object, e As EventArgs) Handles btnModificaPagamento.Click
        ApriFormGestPagamento()
    End Sub
End Class
