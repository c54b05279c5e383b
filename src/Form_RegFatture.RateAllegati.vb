Imports System.Management
Imports System.Data.SqlClient
Imports System.Math
Imports ClosedXML.Excel
Imports System.IO
Imports Zen.Barcode

Partial Public Class Form_RegFatture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Regenerates the installment schedule from the selected payment method. Previously generated
    ''' installments are discarded and advance rows are kept. Each new installment goes into a new
    ''' grid row filled by InserisciRateInDataGrid. Nothing happens unless Registra is True.
    ''' </summary>
    Public Sub InserisciRateInCollection()
        Try
            If Registra = False Then
                Exit Sub
            End If

            ' A missing value or one that DbInteger turns into 0 counts as no payment method. This
            ' check runs before any grid row is removed, so a rejected call leaves the existing
            ' schedule untouched.
            If cmbPagamento.SelectedValue Is Nothing OrElse DbInteger(cmbPagamento.SelectedValue) = 0 Then
                MessageBox.Show("Selezionare una modalità di pagamento valida.",
                                "Rate pagamenti",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return
            End If

            ' The loop runs backwards because removing a row shifts the index of every row after
            ' it. A forward loop would skip the row that follows each removal. Only rows flagged
            ' dgAcconto survive, so advances already recorded are never regenerated.
            For i As Integer = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
                Dim riga As DataGridViewRow = dgRatePagamenti.Rows(i)

                ' The grid's placeholder row for new entries cannot be removed, so it is skipped.
                If riga.IsNewRow Then Continue For

                Dim isAcconto = DbBoolean(GetGridCellValue(riga, "dgAcconto"))

                If Not isAcconto Then
                    dgRatePagamenti.Rows.Remove(riga)
                End If
            Next

            ' ScadenzePagamenti is emptied before the new schedule is built, so nothing from an
            ' earlier generation stays in it.
            ScadenzePagamenti.Clear()

            Dim strIBANModalitaPagamento As String = ""
            Dim strModalitaPagamento As String = ""
            Dim strNoteRate As String = ""
            Dim intNumeroRate As Integer = 0
            Dim intIDModPagamento As Integer = DbInteger(cmbPagamento.SelectedValue)
            Dim intIDContoAccDegliAcconto As Integer = 0

            Dim decAccontoDelDoc As Decimal = DbDecimal(txtAcconto.Text)
            Dim decImportodaPagare As Decimal = DbDecimal(txtTotImportoPagamento.Text)
            Dim decNettoAPagare As Decimal = DbDecimal(txtNettoAPagare.Text)
            Dim decValoreDellaRata As Decimal = 0
            Dim blnOpzGiorniAdd As Boolean = False
            Dim intNumeroGiorniAggiuntivi As Integer = 0

            ' With withholding tax checked, the amount to split is the net to pay instead of the
            ' payment total. Example: total 1220, net 1020 and advance 200 give 820 to split,
            ' where the unchecked case would give 1020.
            If opzRitenutaAcconto.Checked Then
                decImportodaPagare = decNettoAPagare
            End If

            ' Advances already entered are subtracted first. If nothing remains, the method stops
            ' here. The non-advance rows were already removed, so the grid is left holding only
            ' the advances.
            decImportodaPagare = decImportodaPagare - decAccontoDelDoc

            If decImportodaPagare <= 0 Then
                Exit Sub
            End If

            ' Reads the payment method record. It supplies the crediting text, the description and
            ' the extra-days settings used for end-of-month due dates.
            Dim dsModPag = ModSQL_TabModalitaPagamento.SQL_DSTabModalitaPagamento(
                "WHERE IDModPagamento = " & intIDModPagamento
            )

            If dsModPag Is Nothing OrElse dsModPag.Tables.Count = 0 OrElse dsModPag.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Modalità di pagamento non trovata.",
                                "Rate pagamenti",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return
            End If

            ' blnOpzGiorniAdd and intNumeroGiorniAggiuntivi are applied only to installments
            ' flagged as end of month in TabRatePagamenti.
            With dsModPag.Tables(0).Rows(0)
                strIBANModalitaPagamento = SafeText(.Item("AccreditoIn")).Trim
                strModalitaPagamento = SafeText(.Item("descrizione")).Trim
                blnOpzGiorniAdd = DbBoolean(.Item("opzGiorniAdd"))
                intNumeroGiorniAggiuntivi = DbInteger(.Item("nGiorniAdd"))
            End With

            ' The invoice date is the base for every due date, so an invalid date stops generation
            ' before any installment is added. DataDocumento is then set to its date part.
            Dim dataFattura = ToNullableDate(dteDataFattura.Value)
            If Not dataFattura.HasValue Then
                MessageBox.Show("La data fattura non è valida.",
                                "Rate pagamenti",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Return
            End If

            DataDocumento = dataFattura.Value.Date

            ' The registration date is optional. Without it, the note ends with an empty date.
            Dim dtDataDoc = ToNullableDate(dteDataRegDoc.Value)

            ' The account tied to the payment method is passed unchanged to every installment row.
            intIDContoAccDegliAcconto = IDContoPerModalitàPag(intIDModPagamento)
            Dim IDFornitore = DbInteger(txtIDFornitore.Text)

            Dim strDescrDocumento = SafeText(ModSQL_AggDocumenti.DSFiltraDescrDocumento(intTipoDocumento)).Trim
            Dim strDataDocumento = dataFattura.Value.ToString("dd/MM/yyyy")
            Dim strDataDocAcquisito = ""

            If dtDataDoc.HasValue Then
                strDataDocAcquisito = dtDataDoc.Value.ToString("dd/MM/yyyy")
            End If

            ' One note is built for the whole schedule and repeated on every installment. It holds
            ' the document description, invoice number, name, invoice date and registration number
            ' and date.
            strNoteRate = strDescrDocumento & " N° " & Trim(txtNumFatt.Text) & " (" & Trim(txtNomInModifica.Text) & ")  del " &
                          strDataDocumento & " Reg. Doc. N. " & Trim(txtNumDoc.Text) & " effettuato il " & strDataDocAcquisito

            ' The number of TabRatePagamenti rows for this payment method decides between a single
            ' payment and a split schedule.
            Dim intNumRatePagamenti As Integer = VariabiliGlobali.cl._sqlScalar_int(
            "SELECT COUNT(*) FROM TabRatePagamenti WHERE IDModPagamento = " & intIDModPagamento, Nothing)

            ' With no installment rows configured, the whole amount becomes one installment due on
            ' the invoice date itself.
            If intNumRatePagamenti = 0 Then
                intNumeroRate = 1
                decValoreDellaRata = decImportodaPagare

                Dim dataScadenzaSingola As DateTime = dataFattura.Value.Date
                Dim dataRata As Date? = New Date?(dataScadenzaSingola)

                ' The row count read before Add is the index handed to InserisciRateInDataGrid
                ' together with the installment data.
                Dim nuovoIndice As Integer = dgRatePagamenti.Rows.Count
                dgRatePagamenti.Rows.Add()

                InserisciRateInDataGrid(
                    nuovoIndice,
                    intIDModPagamento,
                    dataRata,
                    decValoreDellaRata,
                    strModalitaPagamento,
                    strNoteRate,
                    decImportodaPagare,
                    strIBANModalitaPagamento,
                    intIDContoAccDegliAcconto
                )

            Else
                Dim cont As Integer = 0

                ' Equal share per installment. Example: 820 over 3 installments gives 273.333….
                ' CalcolaUltimaRata receives the count, the 1-based position, this share and the
                ' total, and returns the amount actually used for that position.
                intNumeroRate = intNumRatePagamenti
                decValoreDellaRata = decImportodaPagare / intNumeroRate

                Dim strselect = "SELECT * FROM TabRatePagamenti WHERE IDModPagamento = " & intIDModPagamento

                ' CloseConnection makes disposing the reader also close the connection the command
                ' opened.
                Using cmd = VariabiliGlobali.cl._command_for_SqlDataReader(strselect, Nothing, Nothing, 0)
                    Using reader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

                        ' Installments are generated in the order the reader returns the rows.
                        ' cont numbers them from 1.
                        While reader.Read()
                            Dim boolFineMese As Boolean = DbBoolean(reader.Item("PagFineMese"))
                            Dim intGiorniScadenza As Integer = DbInteger(reader.Item("nGiorniScad"))

                            Dim dataScadenzaSingola As DateTime = dataFattura.Value.Date

                            ' A term that is a non-zero multiple of 30 is treated as whole months,
                            ' so the due day follows the invoice day. Example: invoice 15/01 with
                            ' 60 days gives 15/03, not 16/03. AddMonths clamps short months, so
                            ' 31/01 plus 30 days gives the last day of February. Other terms, such
                            ' as 45, are added as plain days. A term of 0 keeps the invoice date.
                            If intGiorniScadenza <> 0 AndAlso intGiorniScadenza Mod 30 = 0 Then
                                dataScadenzaSingola = dataFattura.Value.Date.AddMonths(intGiorniScadenza \ 30)
                            Else
                                dataScadenzaSingola = dataFattura.Value.Date.AddDays(intGiorniScadenza)
                            End If

                            ' cont must be incremented before CalcolaUltimaRata is called, because
                            ' it is the position of the installment being built.
                            cont += 1

                            Dim decValoreUltRata As Decimal =
                            CalcolaUltimaRata(intNumeroRate, cont, decValoreDellaRata, decImportodaPagare)

                            ' End-of-month terms move the due date to the last day of the computed
                            ' month. Example: 15/03 becomes 31/03.
                            If boolFineMese Then
                                Dim ultimoGiornoMese As Integer = DateTime.DaysInMonth(
                                dataScadenzaSingola.Year,
                                dataScadenzaSingola.Month
                            )

                                Dim dataFineMese As New DateTime(
                                dataScadenzaSingola.Year,
                                dataScadenzaSingola.Month,
                                ultimoGiornoMese
                            )

                                ' Extra days are counted from the month end. Example: 31/03 plus
                                ' 10 days gives 10/04.
                                If blnOpzGiorniAdd Then
                                    dataFineMese = dataFineMese.AddDays(intNumeroGiorniAggiuntivi)
                                End If

                                dataScadenzaSingola = dataFineMese.Date
                            End If

                            Dim nuovoIndice As Integer = dgRatePagamenti.Rows.Count
                            dgRatePagamenti.Rows.Add()

                            InserisciRateInDataGrid(
                                nuovoIndice,
                                intIDModPagamento,
                                New Date?(dataScadenzaSingola.Date),
                                decValoreUltRata,
                                strModalitaPagamento,
                                strNoteRate,
                                decImportodaPagare,
                                strIBANModalitaPagamento,
                                intIDContoAccDegliAcconto
                            )

                        End While

                    End Using
                End Using

            End If

        Catch ex As Exception

            ' Any failure is only reported. Rows removed or added before the failure stay as they
            ' are in the grid.
            MessageBox.Show("Errore durante la generazione delle rate di pagamento." & vbCrLf & ex.Message,
                            "Rate pagamenti",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Exit Sub

        End Try

    End Sub

    ' --------------------------------------------------------
    '    ROUTINE PER RICALCOLO DEL SALDO DEI PAGAMENTI
    ' --------------------------------------------------------
    Public Sub RicalcolaSaldoPagamenti()

        ' Rebuilds every payment total on the form from the installment grid, then updates the
        ' paid or unpaid state and the credit-note residual. Each row is read through
        ' GetGridCellValue and converted with DbBoolean or DbDecimal.
        Try

            Dim decSaldoTotale As Decimal = 0
            Dim decSaldato As Decimal = 0
            Dim decTotImportoRate As Decimal = 0

            Dim decSaldatoDare As Decimal = 0
            Dim decResiduoDare As Decimal = 0
            Dim decSaldatoAvere As Decimal = 0
            Dim decResiduoAvere As Decimal = 0
            Dim decImportoRateDare As Decimal = 0
            Dim decImportoRateAvere As Decimal = 0

            ' The document total used here is always the net to pay, whether or not withholding
            ' tax applies.
            Dim decotImportopagamento As Decimal = DbDecimal(txtNettoAPagare.Text)
            Dim ci_sono_rate As Boolean = False

            ' ------------------------------------------------------
            ' Calcolo pagamenti e rate valorizzati
            ' ------------------------------------------------------
            For Each riga As DataGridViewRow In dgRatePagamenti.Rows

                If riga.IsNewRow Then Continue For

                ' Set as soon as one real row exists. It decides later whether the document can be
                ' marked as paid at all.
                ci_sono_rate = True

                Dim blnAcconto As Boolean = DbBoolean(GetGridCellValue(riga, "dgAcconto"))
                Dim blnsaldato As Boolean = DbBoolean(GetGridCellValue(riga, "dgSaldato"))
                Dim blnEntrata As Boolean = DbBoolean(GetGridCellValue(riga, "dgEntrata"))
                Dim blnUscita As Boolean = DbBoolean(GetGridCellValue(riga, "dgUscita"))

                Dim decImportoSaldato As Decimal = DbDecimal(GetGridCellValue(riga, "dgImportoSaldato"))
                Dim decImportoResiduo As Decimal = DbDecimal(GetGridCellValue(riga, "dgImportoResiduo"))
                Dim decImportoRata As Decimal = DbDecimal(GetGridCellValue(riga, "dgImportoRata"))

                ' Advances are summed on their paid amount whatever their direction, and the sum
                ' is written into txtAcconto. That is the advance InserisciRateInCollection
                ' subtracts on its next run.
                If blnAcconto Then
                    decSaldato = decSaldato + decImportoSaldato
                End If

                ' dgEntrata rows count on the dare side and dgUscita rows on the avere side. A
                ' paid row adds its paid amount and an unpaid row adds its residual. Every flagged
                ' row adds its installment amount to the side total. A row with both flags counts
                ' on both sides, and a row with neither counts on neither.
                If blnEntrata Then
                    If blnsaldato Then
                        decSaldatoDare = decSaldatoDare + decImportoSaldato
                    Else
                        decResiduoDare = decResiduoDare + decImportoResiduo
                    End If

                    decImportoRateDare = decImportoRateDare + decImportoRata
                End If

                If blnUscita Then
                    If blnsaldato Then
                        decSaldatoAvere = decSaldatoAvere + decImportoSaldato
                    Else
                        decResiduoAvere = decResiduoAvere + decImportoResiduo
                    End If

                    decImportoRateAvere = decImportoRateAvere + decImportoRata
                End If

            Next

            ' Settled amount = avere paid − dare paid. Remaining = net to pay − settled amount.
            ' Example: net 1000, uscita rows paid 600, entrata rows paid 0 gives 600 settled and
            ' 400 still due.
            decSaldoTotale = decSaldatoAvere - decSaldatoDare
            decTotImportoRate = decotImportopagamento - decSaldoTotale

            ' Installment total net of direction, compared below with the document total.
            Dim decImportoRatePagData As Decimal = (decImportoRateAvere - decImportoRateDare)

            ' ------------------------------------------------------
            ' Aggiornamento interfaccia base
            ' ------------------------------------------------------
            txtAcconto.Text = FormatNumber(decSaldato,
                                           ModSQL_TabParametri.SQL_intNumDecTotDoc(),
                                           TriState.UseDefault,
                                           TriState.UseDefault,
                                           TriState.UseDefault)

            ' txtTotImportoPagamento is overwritten with the net to pay. After this recalculation,
            ' InserisciRateInCollection reads that value as its payment total.
            txtTotImportoPagamento.Text = FormatNumber(decotImportopagamento,
                                                       ModSQL_TabParametri.SQL_intNumDecTotDoc(),
                                                       TriState.UseDefault,
                                                       TriState.UseDefault,
                                                       TriState.UseDefault)

            ' All five totals use the decimal count from ModSQL_TabParametri.SQL_intNumDecTotDoc.
            txtSaldato.Text = FormatNumber(decSaldoTotale,
                                           ModSQL_TabParametri.SQL_intNumDecTotDoc(),
                                           TriState.UseDefault,
                                           TriState.UseDefault,
                                           TriState.UseDefault)

            txtDaSaldare.Text = FormatNumber(decTotImportoRate,
                                             ModSQL_TabParametri.SQL_intNumDecTotDoc(),
                                             TriState.UseDefault,
                                             TriState.UseDefault,
                                             TriState.UseDefault)

            ' RicalcoloSaldoPagamentiNC parses this box back, so its text must stay a number in
            ' the current culture's format.
            txtTotImportoRate.Text = FormatNumber(decImportoRatePagData,
                                                  ModSQL_TabParametri.SQL_intNumDecTotDoc(),
                                                  TriState.UseDefault,
                                                  TriState.UseDefault,
                                                  TriState.UseDefault)

            ' ------------------------------------------------------
            ' Controllo coerenza rate / totale documento
            ' ------------------------------------------------------
            If decImportoRatePagData > decotImportopagamento Then

                ' Installments above the document total are shown in blue with the excess.
                ' Example: installments 1050 against total 1000 show 50.
                lblNotaRate.Visible = True
                lblNotaRate.Text = "Tot. rate è maggiore del Tot. del documento" & vbCrLf &
                                   "Eccedenza: " &
                                   FormatNumber((decImportoRatePagData - decotImportopagamento),
                                                ModSQL_TabParametri.SQL_intNumDecTotDoc(),
                                                TriState.UseDefault,
                                                TriState.UseDefault,
                                                TriState.UseDefault)

                lblNotaRate.ForeColor = Color.Blue
                txtTotImportoRate.ForeColor = Color.Blue

            ElseIf decImportoRatePagData < decotImportopagamento Then

                ' Installments below the document total are shown in red with the shortfall.
                lblNotaRate.Visible = True
                lblNotaRate.Text = "Tot. rate è inferiore al Tot. del documento" & vbCrLf &
                                   "Differenza: " &
                                   FormatNumber((decotImportopagamento - decImportoRatePagData),
                                                ModSQL_TabParametri.SQL_intNumDecTotDoc(),
                                                TriState.UseDefault,
                                                TriState.UseDefault,
                                                TriState.UseDefault)

                lblNotaRate.ForeColor = Color.Red
                txtTotImportoRate.ForeColor = Color.Red

            Else

                ' An exact match hides the note and restores the normal colour.
                lblNotaRate.Text = Nothing
                lblNotaRate.Visible = False
                txtTotImportoRate.ForeColor = Color.Black

            End If

            ' ------------------------------------------------------
            ' Gestione documento saldato / da saldare
            ' ------------------------------------------------------
            If ci_sono_rate Then

                ' Zero or a negative remainder (overpaid) both count as fully paid.
                If decTotImportoRate <= 0 Then

                    opzDocSaldato.Checked = True
                    panInfoPagDoc.BackColor = Color.LightGreen
                    linkModDataSaldoDoc.Visible = True

                    ' The settlement date is filled only when the masked box is empty, so a date
                    ' already entered is kept. The latest dgDataPagamento among the rows is used.
                    If MaskedDateIsEmpty(txtDataSaldoDoc) Then

                        Dim dtDataSaldoDal As Date? = Nothing

                        For Each r As DataGridViewRow In dgRatePagamenti.Rows

                            If r.IsNewRow Then Continue For

                            Dim dtDataRata As Date? = ToNullableDate(
                            GetGridCellValue(r, "dgDataPagamento")
                        )

                            If dtDataRata.HasValue Then

                                If Not dtDataSaldoDal.HasValue OrElse
                               dtDataRata.Value.Date > dtDataSaldoDal.Value.Date Then

                                    dtDataSaldoDal = dtDataRata.Value.Date

                                End If

                            End If

                        Next

                        ' If no row carries a payment date, the document is put back to unpaid
                        ' even though the amounts balance.
                        If dtDataSaldoDal.HasValue Then

                            txtDataSaldoDoc.Text = dtDataSaldoDal.Value.ToString("dd/MM/yyyy")

                        Else

                            opzDocSaldato.Checked = False
                            panInfoPagDoc.BackColor = Color.Salmon
                            linkModDataSaldoDoc.Visible = False
                            ' The masked box is reset to its blank date pattern, which
                            ' MaskedDateIsEmpty treats as empty.
                            txtDataSaldoDoc.Text = "  /  /"

                        End If

                    End If

                Else

                    ' Something is still due, so the paid flag, colour, link and date are all
                    ' reset.
                    opzDocSaldato.Checked = False
                    panInfoPagDoc.BackColor = Color.Salmon
                    linkModDataSaldoDoc.Visible = False
                    txtDataSaldoDoc.Text = "  /  /"

                End If

            Else

                ' With no installments at all, the document is never marked as paid, even when the
                ' net to pay is zero.
                opzDocSaldato.Checked = False
                panInfoPagDoc.BackColor = Color.Salmon
                linkModDataSaldoDoc.Visible = False
                txtDataSaldoDoc.Text = "  /  /"

            End If

            ' ------------------------------------------------------
            ' Ricalcolo note di credito collegabili
            ' ------------------------------------------------------
            RicalcoloSaldoPagamentiNC()

        Catch ex As Exception

            ' Errors are only reported. Controls already updated before the failure keep their new
            ' values.
            MessageBox.Show("Errore durante il ricalcolo del saldo pagamenti." & vbCrLf & ex.Message,
                            "Ricalcolo pagamenti",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Exit Sub

        End Try

    End Sub

    ' --------------------------------------------------------
    '    FUNZ. RICALCOLO SALDO DEI PAGAMENTI NOTE DI CREDITO
    ' --------------------------------------------------------
    Public Sub RicalcoloSaldoPagamentiNC()
        ' Nothing assigned to a Decimal is 0, so the sum starts from zero.
        Dim decSaldoDett As Decimal = Nothing

        ' The row count is used as a Boolean, so any non-zero count runs the calculation. With no
        ' credit-note rows, lblREsiduoDare keeps its previous text.
        If dbPagNotaAccredito.Rows.Count Then
            ' Reads the installment total that RicalcolaSaldoPagamenti has just formatted. Calling
            ' this method without it first would use a stale figure.
            Dim decTotAddebNonPagato As Decimal = Convert.ToDecimal(txtTotImportoRate.Text)

            For intRigaCorr As Integer = 0 To dbPagNotaAccredito.RowCount - 1
                ' Adds up the installment amount of every credit-note row.
                decSaldoDett += dbPagNotaAccredito("ColNC_ImportoRata", intRigaCorr).Value
            Next

            ' Residual = installment total − credit notes. Example: 500 − 200 shows 300, formatted
            ' with the document decimals and the currency returned by _TipoValuta.
            lblREsiduoDare.Text = Format(decTotAddebNonPagato - decSaldoDett, RicavaFormattazioneNumeri(ModSQL_TabParametri.SQL_intNumDecTotDoc(), _TipoValuta()))
        End If
    End Sub


    ' ---------------------------------------------------------------------------------
    'FUNZ. AFFINCHE SIA STATA INSERITA LA TIPOLOGIA DI PAGAMENTI PRIMA DI SALVARE LA FATTURA
    ' ---------------------------------------------------------------------------------
    Public Function TipologiaPagamenti_Inserita() As Boolean
        ' Fails when Len2 reports the payment method text as empty, whatever the selected value
        ' is.
        If Len2(cmbPagamento.Text) = 0 Then
            MessageBox.Show("Attenzione!! Non è stata scelta la modalità di pagamento!" & vbCrLf &
                            "Selezionarla dal menù a tendina e rigenerare i pagamenti nella scheda: Scadenze Pagamenti", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf dgRatePagamenti.RowCount Then
            If dgRatePagamenti.Item("dgIDModPagamento", 0).Value = 0 And dgRatePagamenti.Item("dgAcconto", 0).Value = False Then
                MessageBox.Show("Attenzione!! Non è stata scelta la modalità di pagamento!" & vbCrLf &
                                "Selezionarla dal menù a tendina " & vbCrLf &
                                "e rigenerare i pagamenti nella scheda: Scadenze Pagamenti.", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                Return True
            End If
        Else
            ' A grid with no rows passes the check.
            Return True
        End If
    End Function


    ''' <summary>
    ''' Reloads the attachment grid with every TabFileAllegati record linked to this document id
    ''' under NomeTabella 'TabDocumenti'. The grid is cleared first, so the result always mirrors
    ''' the database.
    ''' </summary>
    Public Sub Tab_FileAllegati(intIDDocumento As Integer)
        dgFileAllegati.Rows.Clear()

        Dim intIndiceRigaDB = 0
        Dim dsFile As DataSet = cl._DataSet("SELECT * FROM TabFileAllegati WHERE IDTabella = " & intIDDocumento & " AND NomeTabella = 'TabDocumenti'", "TabFileAllegati")

        For Indice = 0 To dsFile.Tables(0).Rows.Count - 1
            Dim intIDallegato As Integer = dsFile.Tables(0).Rows(Indice)("IDallegato")
            Dim PercorsoColl As String = dsFile.Tables(0).Rows(Indice)("Percorso").ToString
            Dim NomeFile As String = dsFile.Tables(0).Rows(Indice)("NomeFile").ToString
            Dim NomeTabella As String = dsFile.Tables(0).Rows(Indice)("NomeTabella").ToString
            Dim IDTabella As Integer = dsFile.Tables(0).Rows(Indice)("IDTabella")
            Dim blnEsportaInFattPA As Boolean

            ' A null export flag is shown as not exported.
            If dsFile.Tables(0).Rows(Indice)("EsportaInFattPA") Is DBNull.Value Then
                blnEsportaInFattPA = False
            Else
                blnEsportaInFattPA = CBool(dsFile.Tables(0).Rows(Indice)("EsportaInFattPA"))
            End If

            ' Each record is appended at the current row count, so grid order follows the order
            ' the query returns.
            intIndiceRigaDB = dgFileAllegati.RowCount
            dgFileAllegati.Rows.Add()
            dgFileAllegati.Item("col_IDallegato", intIndiceRigaDB).Value = intIDallegato
            dgFileAllegati.Item("col_Percorso", intIndiceRigaDB).Value = PercorsoColl
            dgFileAllegati.Item("col_NomeFile", intIndiceRigaDB).Value = NomeFile
            dgFileAllegati.Item("col_NomeTabella", intIndiceRigaDB).Value = NomeTabella
            dgFileAllegati.Item("col_IDTabella", intIndiceRigaDB).Value = IDTabella
            dgFileAllegati.Item("col_ExpInFattPA", intIndiceRigaDB).Value = blnEsportaInFattPA
            intIndiceRigaDB = intIndiceRigaDB + 1
        Next
    End Sub

    ''' <summary>
    ''' Handles clicks on the attachment list in one of two ways. A click in the export column
    ''' toggles the e-invoice export flag. A click in any other column previews the file. The
    ''' preview area is reset before either action.
    ''' </summary>
    Private Sub dgFileAllegati_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgFileAllegati.CellClick
        Try
            PictureBox1.Visible = False
            WebBrowser1.Visible = True
            WebBrowser1.Navigate("")
            If dgFileAllegati.RowCount = 0 Then
                Exit Sub
            End If
            If e.RowIndex < 0 Then
                Exit Sub
            End If

            ' The column comes from CurrentCell, while the row comes from e.RowIndex. A header
            ' click gives a row index of −1 and is ignored.
            Dim intIndCol = dgFileAllegati.CurrentCell.ColumnIndex
            Dim col_Incrocia = FnumCol(dgFileAllegati, "col_ExpInFattPA")
            Dim blnEsportaInFattPA As Boolean = dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value
            Dim intIDAllegato As Integer = dgFileAllegati.Item("col_IDallegato", e.RowIndex).Value

            ' When Registra is False, the flag is written to TabFileAllegati straight away.
            ' Otherwise only the grid cell changes.
            If intIndCol = col_Incrocia Then
                Dim intIndRiga As Integer = dgFileAllegati.CurrentRow.Index

                If blnEsportaInFattPA = False Then
                    If Registra = False Then
                        cl.UpdateQuery("UPDATE TabFileAllegati SET [EsportaInFattPA] = 'True' WHERE IDallegato = '" & intIDAllegato & "'", Nothing)
                    End If
                    dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value = True
                Else
                    If Registra = False Then
                        cl.UpdateQuery("UPDATE TabFileAllegati SET [EsportaInFattPA] = 'False' WHERE IDallegato = '" & intIDAllegato & "'", Nothing)
                    End If
                    dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value = False
                End If

            Else
                ' The full path is the stored folder plus the file name. The extension is compared
                ' without its dot and in lower case.
                Dim strPercorso As String = dgFileAllegati.Item("col_Percorso", e.RowIndex).Value
                Dim strNomeFile As String = dgFileAllegati.Item("col_NomeFile", e.RowIndex).Value
                Dim strPath As String = strPercorso & "\" & strNomeFile
                Dim strEstensione As String = RicavaEstensioneFileDaPATH_NomeFile(strPercorso & "\" & strNomeFile)

                strEstensione = strEstensione.Replace(".", "")
                strEstensione = strEstensione.ToLower
                ' pdf, txt, jpg, gif and png open in the embedded browser. Word files and every
                ' other type show the picture box instead.
                If strEstensione = "pdf" Or strEstensione = "txt" Or strEstensione = "jpg" Or strEstensione = "gif" Then
                    AnteprimaFIle(strPath)
                ElseIf strEstensione = "png" Then
                    AnteprimaFIle(strPath)
                ElseIf strEstensione = "docx" Or strEstensione = "doc" Then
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
            MessageBox.Show("Errore durante la gestione dell'allegato." & vbCrLf & ex.Message,
                            "Allegati",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the file in the embedded browser, but only when the path is not empty and the
    ''' attachment grid has rows. If navigation throws, the picture box is shown instead.
    ''' </summary>
    Public Sub AnteprimaFIle(strPathFileName As String)
        Try
            If strPathFileName.Length = 0 Then
                Exit Sub
            End If

            If dgFileAllegati.Rows.Count Then

                WebBrowser1.Navigate(strPathFileName)

            End If

        Catch ex As Exception
            PictureBox1.Visible = True
            WebBrowser1.Visible = False
            WebBrowser1.Navigate("")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the attachment on the grid's current row, not on a row passed in.
    ''' </summary>
    Private Sub btnApriAllegato_Click(sender As Object, e As EventArgs) Handles btnApriAllegato.Click
        If dgFileAllegati.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim intIndRiga As Integer = dgFileAllegati.CurrentRow.Index
        Dim strPercorso As String = dgFileAllegati.Item("col_Percorso", intIndRiga).Value
        Dim strNomeFile As String = dgFileAllegati.Item("col_NomeFile", intIndRiga).Value
        Dim strPathFile As String = strPercorso & "\" & strNomeFile

        ApriFileSelezionato(strPathFile)
    End Sub

    ''' <summary>
    ''' The existence check comes first, so a missing file gets its own message. Process.Start opens
    ''' the file with the program Windows associates with it, and any failure there is reported as
    ''' no associated application.
    ''' </summary>
    Public Sub ApriFileSelezionato(strPathFile As String)
        Try
            If File.Exists(strPathFile) = False Then
                MessageBox.Show("Il file nel percorso " & strPathFile & _
                              vbNewLine & "non esiste!")
            Else
                System.Diagnostics.Process.Start(strPathFile)
            End If
        Catch ex As Exception
            MessageBox.Show("Nessuna applicazione associata al file specificato")
        End Try
    End Sub

    ''' <summary>
    ''' Adding an attachment is delegated to SelezionaEInserisciAllegato.
    ''' </summary>
    Private Sub btnInsAllegato_Click(sender As Object, e As EventArgs) Handles btnInsAllegato.Click
        SelezionaEInserisciAllegato()
    End Sub

    Public Sub SelezionaEInserisciAllegato()
        ' Outside Registra mode the invoice id is read before the dialog opens, so a non-numeric
        ' txtIDFattura throws before the user picks anything.
        Dim intIDFattura As Integer = If(Registra, 0, Convert.ToInt32(txtIDFattura.Text))

        ' OFD
        With OpenFileDialog1
            .FileName = ""
            .Filter = "All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Seleziona File"
        End With

        'Apre l'OpenFileDialog e attende che l'utente clicchi Ok
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim strPercorso As String
            Dim strNomeFile As String
            Dim intLunghez As Integer
            Dim intLunNomeFile As Integer
            Dim intCaratt As Integer

            Try
                ' The folder is obtained by cutting the file name and its preceding separator from
                ' the full path. Example: "C:\Doc\a.pdf" has length 12 and a 5-character name, so
                ' intCaratt is 7 and Remove(6, 6) leaves "C:\Doc".
                intLunghez = OpenFileDialog1.FileName.Length
                strNomeFile = OpenFileDialog1.SafeFileName
                intLunNomeFile = strNomeFile.Length
                intCaratt = intLunghez - intLunNomeFile
                strPercorso = OpenFileDialog1.FileName.Remove(intCaratt - 1, intLunNomeFile + 1)

                If OpenFileDialog1.FileName = Nothing Then
                    Exit Sub
                End If
            Catch ex As Exception
                Throw ex
            End Try

            ' When Registra is False, the attachment is registered in the database at once. The
            ' storage mode from _tipologiaPathDocumenti picks the folder. NoCopia keeps the
            ' original folder. Locale copies into AllegatiDoc under the archive folder beside the
            ' executable. Personalizzato copies into _pathAllegatoDocumenti.
            If Registra = False Then
                Dim selezPercIns = Mod_CreaFileConfig._tipologiaPathDocumenti

                If selezPercIns = "NoCopia" Then
                    'Ins. del file nella repository
                    Sql_RegistraFileAllegato(strPercorso, strNomeFile, "TabDocumenti", intIDFattura, False)
                ElseIf selezPercIns = "Locale" Then
                    Dim strPercorsoLoc As String

                    strPercorsoLoc = My.Application.Info.DirectoryPath & "\" & Mod_CreaFileConfig.strCartellaArchivio & "\AllegatiDoc"

                    If Directory.Exists(strPercorsoLoc) = False Then
                        Directory.CreateDirectory(strPercorsoLoc)
                    End If

                    If Len2(strPercorso) Then
                        ' A file with the same name already in the target folder is not
                        ' overwritten; a file from another folder is copied under a free name.
                        strNomeFile = CopiaAllegatoInCartella(strPercorso, strPercorsoLoc, strNomeFile)
                    End If

                    'Ins. del file nella repository
                    Sql_RegistraFileAllegato(strPercorsoLoc, strNomeFile, "TabDocumenti", intIDFattura, False)
                ElseIf selezPercIns = "Personalizzato" Then
                    Dim strPercorsoPers As String

                    strPercorsoPers = Mod_CreaFileConfig._pathAllegatoDocumenti

                    If Directory.Exists(strPercorsoPers) = False Then
                        Directory.CreateDirectory(strPercorsoPers)
                    End If

                    If Len2(strPercorso) Then
                        strNomeFile = CopiaAllegatoInCartella(strPercorso, strPercorsoPers, strNomeFile)
                    End If

                    'Ins. del file nella repository
                    Sql_RegistraFileAllegato(strPercorsoPers, strNomeFile, "TabDocumenti", intIDFattura, False)
                End If

                ' The grid is reloaded from the database and the last row becomes current. Any
                ' other storage mode registers nothing but still reloads the grid.
                Tab_FileAllegati(intIDFattura)

                Dim lng_Pos_Rif_Ultimo_allegato As Integer = dgFileAllegati.RowCount - 1
                dgFileAllegati.CurrentCell = dgFileAllegati(1, lng_Pos_Rif_Ultimo_allegato)
            Else
                ' When Registra is True, the attachment exists only in the grid, with ids 0, its
                ' original folder and export off.
                Dim intIndiceRigaDB = dgFileAllegati.RowCount

                dgFileAllegati.Rows.Add()
                dgFileAllegati.Item("col_IDallegato", intIndiceRigaDB).Value = 0
                dgFileAllegati.Item("col_Percorso", intIndiceRigaDB).Value = strPercorso
                dgFileAllegati.Item("col_NomeFile", intIndiceRigaDB).Value = strNomeFile
                dgFileAllegati.Item("col_NomeTabella", intIndiceRigaDB).Value = "TabDocumenti"
                dgFileAllegati.Item("col_IDTabella", intIndiceRigaDB).Value = 0
                dgFileAllegati.Item("col_ExpInFattPA", intIndiceRigaDB).Value = False
                intIndiceRigaDB = intIndiceRigaDB + 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletion is delegated to ELiminaAllegatoInTab. The preview is then reset so the removed file
    ''' is no longer shown.
    ''' </summary>
    Private Sub btnDelAllegato_Click(sender As Object, e As EventArgs) Handles btnDelAllegato.Click
        ELiminaAllegatoInTab()
        PictureBox1.Visible = False
        WebBrowser1.Visible = True
        WebBrowser1.Navigate("")
    End Sub

End Class
