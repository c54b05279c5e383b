Imports System.Data.SqlClient

Partial Public Class Form_RegFatture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the payment dialog in edit mode for the grid row that holds the current cell. It reads
    ''' every field it needs from that row and from the form's header controls, then passes them to
    ''' VisualizzaDati. After the modal dialog closes, it recalculates the payment balances. Any
    ''' exception is shown to the user rather than propagated.
    ''' </summary>
    Public Sub ApriFormGestPagamento()
        Try
            ' Each guard below exits silently when there is nothing to edit. The guards cover an
            ' empty grid, no current cell, an out-of-range index and the placeholder new row.
            If dgRatePagamenti.RowCount = 0 Then
                Exit Sub
            End If

            If dgRatePagamenti.CurrentCell Is Nothing Then
                Exit Sub
            End If

            ' The row index is also written into txtNumRiga on the dialog, so the dialog can tell
            ' which grid row it was opened from.
            Dim numeroRigaPagamento As Integer = dgRatePagamenti.CurrentCell.RowIndex

            If numeroRigaPagamento < 0 OrElse numeroRigaPagamento >= dgRatePagamenti.Rows.Count Then
                Exit Sub
            End If

            If dgRatePagamenti.Rows(numeroRigaPagamento).IsNewRow Then
                Exit Sub
            End If

            Dim rigaSelezionata As DataGridViewRow = dgRatePagamenti.Rows(numeroRigaPagamento)

            ' The dialog is owned by this form. Its payment-type list is filled first, and its
            ' text is then cleared so no type shows as preselected.
            Dim formPagamento As New GalsaNor.Form_Pagamento()
            formPagamento.Owner = Me
            formPagamento.PopolaTipoPagamentoFattPA()
            formPagamento.cmbTipoPagamento.Text = Nothing
            formPagamento.txtNumRiga.Text = numeroRigaPagamento.ToString()

            Dim intIDPagamento As Integer = 0
            Dim intIDFornitore As Integer = DbInteger(txtIDFornitore.Text)
            Dim strRagSocFor As String = If(txtNomInModifica.Text, "").Trim()
            Dim intIDFattura As Integer = DbInteger(txtIDFattura.Text)
            Dim intTipoDocum As Integer = intTipoDocumento
            ' Row values are read by column name through GetGridCellValue and converted with the
            ' Db* helpers. This keeps the reads independent of column order.
            Dim intIDtipoConto As Integer = DbInteger(GetGridCellValue(rigaSelezionata, "dgTipoConto"))

            Dim dataDocumento As Date?
            ' The date passed to the dialog as the document date comes from the registration date
            ' picker (dteDataRegDoc). The description built below uses the invoice date
            ' (dteDataFattura) instead.
            dataDocumento = ToNullableDate(dteDataRegDoc.Value)

            If dataDocumento Is Nothing Then
                MessageBox.Show(
                "La data del documento non è valida.",
                    "Gestione pagamento",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Warning
                    )
                Exit Sub
            End If

            ' Text cells are converted and then coalesced to an empty string before trimming, so
            ' an empty cell yields "" rather than an exception.
            Dim strDescrPag As String = Convert.ToString(GetGridCellValue(rigaSelezionata, "dgTipoPagamento"))
            strDescrPag = If(strDescrPag, "").Trim()

            Dim dataRataCorrente As DateTime?
            dataRataCorrente = ToNullableDate(GetGridCellValue(rigaSelezionata, "dgDataRata"))

            Dim dataPagamentoCorrente As DateTime?
            dataPagamentoCorrente = ToNullableDate(GetGridCellValue(rigaSelezionata, "dgDataPagamento"))

            Dim dataVersAssegni As Date?
            dataVersAssegni = ToNullableDate(GetGridCellValue(rigaSelezionata, "ColDataVersAssegni"))

            Dim decImportoRata As Decimal = DbDecimal(GetGridCellValue(rigaSelezionata, "dgImportoRata"))
            Dim decImportoResiduo As Decimal = DbDecimal(GetGridCellValue(rigaSelezionata, "dgImportoResiduo"))
            Dim decImportoSaldato As Decimal = DbDecimal(GetGridCellValue(rigaSelezionata, "dgImportoSaldato"))

            Dim intIDModPag As Integer = DbInteger(GetGridCellValue(rigaSelezionata, "dgIDModPagamento"))
            Dim strDescrAccodInConto As String = Convert.ToString(GetGridCellValue(rigaSelezionata, "dgAccreditoInConto"))
            strDescrAccodInConto = If(strDescrAccodInConto, "").Trim()

            Dim bitSaldato As Boolean = DbBoolean(GetGridCellValue(rigaSelezionata, "dgSaldato"))
            Dim bitEntrata As Boolean = DbBoolean(GetGridCellValue(rigaSelezionata, "dgEntrata"))
            Dim bitUscita As Boolean = DbBoolean(GetGridCellValue(rigaSelezionata, "dgUscita"))
            Dim bitAssegnoIncassato As Boolean = DbBoolean(GetGridCellValue(rigaSelezionata, "ColAssegnoIncassato"))

            Dim strNote As String = Convert.ToString(GetGridCellValue(rigaSelezionata, "dgNote"))
            strNote = If(strNote, "").Trim()

            Dim flagAcconto As Boolean = DbBoolean(GetGridCellValue(rigaSelezionata, "dgAcconto"))
            formPagamento.bitAcconto = flagAcconto

            If flagAcconto = False Then
                formPagamento.lblTipoPagamento.Text = "Scadenza"
            Else
                formPagamento.lblTipoPagamento.Text = "Acconto"
            End If

            Dim strTempNumeroDoc As String = ""
            ' The document number is txtNumDoc followed by the optional cmbNr2 suffix. For
            ' example, "125" plus "/A" gives "125/A", and an empty suffix leaves "125".
            If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
                strTempNumeroDoc = ""
            Else
                strTempNumeroDoc = Trim(cmbNr2.Text)
            End If

            Dim strNumDocum As String = Trim(txtNumDoc.Text & strTempNumeroDoc)

            Dim dataDocumentoNullable As Date?
            dataDocumentoNullable = ToNullableDate(dteDataFattura.Value)

            Dim strDataDoc As String = ""
            If dataDocumentoNullable IsNot Nothing Then
                strDataDoc = dataDocumentoNullable.Value.ToString("dd/MM/yyyy")
            End If

            ' When the invoice date is missing, strDataDoc stays empty and the description ends
            ' with "- ".
            Dim strDescrDoc As String = "Fattura Fornitore N° " & Trim(txtNumFatt.Text) & " - " & strDataDoc

            Dim dataSaldoDoc As Date?
            dataSaldoDoc = Nothing

            ' The settlement date is only parsed when the masked field holds something. Otherwise
            ' it stays Nothing.
            If Not MaskedDateIsEmpty(txtDataSaldoDoc) Then
                dataSaldoDoc = ToNullableDate(txtDataSaldoDoc.Text)
            End If

            Dim intIdBancaAzienda As Integer = 0

            ' The company bank id is read from the row only when the credit target is "Banca",
            ' compared case-insensitively. For any other target, 0 is passed.
            If String.Compare(strDescrAccodInConto, "Banca", True) = 0 Then
                intIdBancaAzienda = DbInteger(GetGridCellValue(rigaSelezionata, "dgIDBancaAzienda"))
            End If

            ' The header totals are passed so the dialog can show the document's paid and
            ' outstanding figures next to the single instalment.
            Dim totImpPag As Decimal = DbDecimal(txtTotImportoPagamento.Text)
            Dim valTotSaldato As Decimal = DbDecimal(txtSaldato.Text)
            Dim valTotDaSaldare As Decimal = DbDecimal(txtDaSaldare.Text)

            ' The payment id is always 0 here, and the mode string is "MODIFICA".
            ' dataDocumento.Value is safe because a null date exited above.
            formPagamento.VisualizzaDati(intIDPagamento,
                                         intIDFattura,
                                         intTipoDocum,
                                         strRagSocFor,
                                         strDescrDoc,
                                         dataDocumento.Value.Date,
                                         strNumDocum,
                                         dataRataCorrente,
                                         decImportoRata,
                                         intIDModPag,
                                         intIDtipoConto,
                                         dataPagamentoCorrente,
                                         strDescrAccodInConto,
                                         bitSaldato,
                                         totImpPag,
                                         "MODIFICA",
                                         valTotSaldato,
                                         valTotDaSaldare,
                                         intIDFornitore,
                                         decImportoSaldato,
                                         bitEntrata,
                                         bitUscita,
                                         dataSaldoDoc,
                                         intIdBancaAzienda,
                                         strNote,
                                         strDescrPag,
                                         dataVersAssegni,
                                         bitAssegnoIncassato,
                                         decImportoResiduo
                                         )
            formPagamento.btnConfermaPagato.Text = "Modifica"
            formPagamento.BackColor = Color.LightYellow
            ' ShowDialog blocks until the dialog closes. The recalculation below therefore sees
            ' whatever the dialog changed.
            formPagamento.ShowDialog()
            formPagamento.Dispose()

            ' Balances are recalculated even if the user closed the dialog without confirming.
            RicalcolaSaldoPagamenti()
        Catch ex As Exception
            MessageBox.Show(
        "Errore durante l'apertura della gestione pagamento." & vbCrLf & ex.Message,
        "Gestione pagamento",
        MessageBoxButtons.OK,
        MessageBoxIcon.Error
    )
        End Try
    End Sub

    ''' <summary>
    ''' Because this handler exists, the grid does not show its default error dialog for a bad cell
    ''' value. Since e.ThrowException is left False, the error is simply dropped.
    ''' </summary>
    Private Sub dgRatePagamenti_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgRatePagamenti.DataError
        ' evita che data non valida blocchi il calcolo
    End Sub

#Region "Calcolo totali cliente"

    ''' <summary>
    ''' Calcola i totali del documento
    ''' </summary>
    Sub CalcoloTotali()
        ' Sums the taxable amount and the VAT from the detail grid, writes the formatted totals,
        ' and derives the net payable after withholding. It then hands control to the balance
        ' recalculation.
        Dim i As Integer
        Dim totimponibile As Decimal  ' imponibile scorporato senza iva
        Dim imponibile As Decimal
        Dim ret As Decimal
        Dim totIva As Decimal
        Dim TotRitAcconto As Decimal

        ' Columns are addressed by index: column 7 holds the taxable amount and column 8 holds the
        ' VAT of each detail row. Reordering the grid columns would change what is summed.
        For i = 0 To dgDettagli.RowCount - 1
            imponibile = CDec(dgDettagli(7, i).Value)
            ret = CDec(dgDettagli(8, i).Value)
            totimponibile = totimponibile + imponibile
            totIva = totIva + ret
        Next i

        ' This first sum is overwritten below. The final total is rebuilt from the rounded text
        ' values.
        Dim totIVAto As Decimal = totimponibile + totIva

        txtTotImponibile.Text = FormatNumber(totimponibile, SQL_intNumDecTotDoc)
        txtTotIVA.Text = FormatNumber(totIva, SQL_intNumDecTotDoc)

        ' Re-adding the formatted values keeps the displayed total equal to the sum of the
        ' displayed parts. For example, with 2 decimals, 100.004 + 22.004 gives 100.00 + 22.00 =
        ' 122.00, not 122.01.
        totIVAto = Convert.ToDecimal(txtTotImponibile.Text) + Convert.ToDecimal(txtTotIVA.Text)

        txtTotIvato.Text = FormatNumber(totIVAto, SQL_intNumDecTotDoc)

        ' An empty withholding field counts as zero. For example, a total of 122.00 with
        ' withholding 20.00 gives a net payable of 102.00.
        If Len2(txtRitAccontoSuImp.Text) = 0 Then
            TotRitAcconto = 0
        Else
            TotRitAcconto = txtRitAccontoSuImp.Text
        End If

        Dim nettoAPagare As Decimal = totIVAto - TotRitAcconto

        txtNettoAPagare.Text = FormatNumber(nettoAPagare, SQL_intNumDecTotDoc)

        ' Both branches recalculate the payment balances. When withholding is active,
        ' CalcolaRitAcconto runs first with the taxable and gross totals.
        If opzRitenutaAcconto.Checked = True Then
            CalcolaRitAcconto(txtTotImponibile.Text, txtTotIvato.Text)
            RicalcolaSaldoPagamenti()
        Else
            RicalcolaSaldoPagamenti()
        End If

    End Sub

#End Region


    ''' <summary>
    ''' Fills grid row numRiga with one instalment and adds rows until that index exists. It derives
    ''' settled and residual amounts, the payment type, and the company and supplier bank details.
    ''' It finishes by recalculating the balances.
    ''' </summary>
    Public Sub InserisciRateInDataGrid(ByVal numRiga As Integer,
                                       ByVal intIDmodPagamento As Integer,
                                       ByVal DataRata As Date?,
                                       ByVal valImportoRata As Decimal,
                                       ByVal strDescrPagamento As String,
                                       ByVal strDescrizioneDocumento As String,
                                       ByVal valTotImportoDoc As Decimal,
                                       ByVal strAccreditoIn As String,
                                       ByVal intIDTipoConto As Integer)

        Try
            ' A negative index is ignored. A larger index grows the grid with empty rows until
            ' numRiga is valid, so callers may pass an index equal to the current count.
            If numRiga < 0 Then Exit Sub

            While dgRatePagamenti.Rows.Count <= numRiga
                dgRatePagamenti.Rows.Add()
            End While

            Dim intIDfornitore As Integer = DbInteger(txtIDFornitore.Text)
            Dim intIDfattura As Integer = DbInteger(txtIDFattura.Text)

            Dim bitSaldato As Boolean = False
            Dim decImportoSaldato As Decimal = 0
            Dim decImportoResiduo As Decimal = 0

            strDescrPagamento = If(strDescrPagamento, "").Trim()
            strDescrizioneDocumento = If(strDescrizioneDocumento, "").Trim()
            strAccreditoIn = If(strAccreditoIn, "").Trim()

            ' An instalment counts as settled only when the mode id is positive and
            ' SQL_PagamentoImmediato_InTabModalitaPagamento returns True for it.
            If intIDmodPagamento > 0 Then
                bitSaldato = SQL_PagamentoImmediato_InTabModalitaPagamento(intIDmodPagamento)
            Else
                bitSaldato = False
            End If

            ' A settled instalment takes its due date as its payment date and its full amount as
            ' the settled amount. An unsettled one has no payment date and nothing settled.
            If bitSaldato = True Then
                If DataRata.HasValue Then
                    dgRatePagamenti.Item("dgDataPagamento", numRiga).Value = DataRata.Value.Date
                Else
                    dgRatePagamenti.Item("dgDataPagamento", numRiga).Value = Nothing
                End If
                decImportoSaldato = valImportoRata
            Else
                dgRatePagamenti.Item("dgDataPagamento", numRiga).Value = Nothing
                decImportoSaldato = 0
            End If

            ' Residual equals amount minus settled. For example, 500 settled immediately gives
            ' residual 0, while 500 unsettled gives residual 500.
            decImportoResiduo = valImportoRata - decImportoSaldato

            Dim strTipoPagamento As String = ""
            If intIDmodPagamento > 0 Then
                ' Without a positive mode id, the payment type stays an empty string.
                strTipoPagamento = SafeText(cl.sqlScalar_str("SELECT TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento = " & intIDmodPagamento)).Trim()
            End If

            Dim dataDocumento As Date?
            dataDocumento = ToNullableDate(dteDataFattura.Value)

            ' A missing invoice date aborts with a warning before the instalment fields below are
            ' written. The payment date cell has already been set at that point.
            If dataDocumento Is Nothing Then
                MessageBox.Show(
                    "La data del documento non è valida.",
                    "Inserimento rate",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Warning
                )
                Exit Sub
            End If

            ' The row is written cell by cell by column name. Every generated instalment is stored
            ' as outgoing: entrata False, uscita True, anagrafica 0, not locked.
            dgRatePagamenti.Item("dgIDDocumento", numRiga).Value = intIDfattura
            dgRatePagamenti.Item("dgIDModPagamento", numRiga).Value = intIDmodPagamento

            If DataRata.HasValue Then
                dgRatePagamenti.Item("dgDataRata", numRiga).Value = DataRata.Value.Date
            Else
                dgRatePagamenti.Item("dgDataRata", numRiga).Value = Nothing
            End If

            dgRatePagamenti.Item("dgImportoRata", numRiga).Value = valImportoRata
            dgRatePagamenti.Item("dgDescrizionePagamento", numRiga).Value = strDescrPagamento
            dgRatePagamenti.Item("dgSaldato", numRiga).Value = bitSaldato
            dgRatePagamenti.Item("dgEntrata", numRiga).Value = False
            dgRatePagamenti.Item("dgUscita", numRiga).Value = True
            dgRatePagamenti.Item("dgTipoDocumento", numRiga).Value = intTipoDocumento
            dgRatePagamenti.Item("dgDescrizioneDoc", numRiga).Value = strDescrizioneDocumento
            dgRatePagamenti.Item("dgNumeroDocumento", numRiga).Value = Trim(txtNumFatt.Text)
            dgRatePagamenti.Item("dgImportoDocumento", numRiga).Value = valTotImportoDoc
            dgRatePagamenti.Item("dgIDAnagrafica", numRiga).Value = 0
            dgRatePagamenti.Item("dgIDFornitore", numRiga).Value = intIDfornitore
            dgRatePagamenti.Item("dgRagSociale", numRiga).Value = If(txtNomInModifica.Text, "").Trim()
            ' The invoice date is stored without its time part, as are the due and payment dates.
            dgRatePagamenti.Item("dgDataFattura", numRiga).Value = dataDocumento.Value.Date
            dgRatePagamenti.Item("dgAccreditoInConto", numRiga).Value = strAccreditoIn
            dgRatePagamenti.Item("dgTipoConto", numRiga).Value = intIDTipoConto
            dgRatePagamenti.Item("dgBloccato", numRiga).Value = False
            dgRatePagamenti.Item("dgImportoSaldato", numRiga).Value = decImportoSaldato
            dgRatePagamenti.Item("dgImportoResiduo", numRiga).Value = decImportoResiduo
            dgRatePagamenti.Item("dgTipoPagamento", numRiga).Value = strTipoPagamento

            Dim intIDBancaAzienda As Integer = 0
            Dim intIDBancaNominativo As Integer = 0

            Dim strDescrBancaAzienda As String = ""
            Dim strNomeBancaAzienda As String = ""
            Dim strIbanBancaAzienda As String = ""

            Dim strDescrBancaNominativo As String = ""
            Dim strNomeBancaNominativo As String = ""
            Dim strIbanBancaNominativo As String = ""

            ' The company bank is resolved only for a "Banca" credit target. It first uses the
            ' bank linked to the payment mode.
            If String.Compare(strAccreditoIn, "Banca", True) = 0 Then
                If intIDmodPagamento > 0 Then
                    intIDBancaAzienda = cl._sqlScalar_int("SELECT IDBanca FROM TabModalitaPagamento WHERE IDModPagamento = " & intIDmodPagamento, Nothing)
                End If
                ' If the mode has no bank, the fallback is the first default bank, ordered by
                ' name, with IDAnagrafica 0 for the current company.
                If intIDBancaAzienda = 0 Then
                    Dim intIDAnagraficaAzienda As Integer = 0
                    intIDBancaAzienda = cl._sqlScalar_int("SELECT TOP 1 IDBanca FROM TabBanche WHERE IDAnagrafica = " & intIDAnagraficaAzienda & " AND IDAzienda = " & intIDAziendaCorrente & " AND Predefinito = 1 ORDER BY NomeBanca", Nothing)
                End If
                ' The description is the bank name, followed by " iban : " and the IBAN only when
                ' an IBAN exists. For example, a bank "X" with IBAN "Y" gives "X iban : Y".
                If intIDBancaAzienda <> 0 Then
                    strNomeBancaAzienda = SafeText(cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = " & intIDBancaAzienda)).Trim()
                    strIbanBancaAzienda = SafeText(cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = " & intIDBancaAzienda)).Trim()
                    If strIbanBancaAzienda <> "" Then
                        strIbanBancaAzienda = " iban : " & strIbanBancaAzienda
                    End If
                    strDescrBancaAzienda = strNomeBancaAzienda & strIbanBancaAzienda
                End If
            End If

            ' The supplier's default bank is looked up whenever a supplier id is set, whatever the
            ' credit target. Only the first row of the result is used.
            If intIDfornitore <> 0 Then
                Dim dsBanca As DataSet = SQL_DSTabBanche("WHERE IDAnagrafica = " & intIDfornitore & " AND IDAzienda = " & intIDAziendaCorrente & " AND Predefinito = 1 ", "ORDER BY NomeBanca")

                If dsBanca IsNot Nothing AndAlso dsBanca.Tables.Count > 0 AndAlso dsBanca.Tables(0).Rows.Count > 0 Then
                    Dim rowBanca As DataRow = dsBanca.Tables(0).Rows(0)

                    intIDBancaNominativo = DbInteger(rowBanca("IDBanca"))
                    strNomeBancaNominativo = SafeText(rowBanca("NomeBanca")).Trim()
                    strIbanBancaNominativo = SafeText(rowBanca("IBAN")).Trim()

                    If strIbanBancaNominativo <> "" Then
                        strIbanBancaNominativo = " iban : " & strIbanBancaNominativo
                    End If

                    strDescrBancaNominativo = strNomeBancaNominativo & strIbanBancaNominativo
                End If
            End If

            ' Banks that were not found leave id 0 and an empty description in their cells.
            dgRatePagamenti.Item("dgIDBancaNominativo", numRiga).Value = intIDBancaNominativo
            dgRatePagamenti.Item("dgIDBancaAzienda", numRiga).Value = intIDBancaAzienda
            dgRatePagamenti.Item("dgDescrBancaAzienda", numRiga).Value = strDescrBancaAzienda
            dgRatePagamenti.Item("dgDescrbancaNominativo", numRiga).Value = strDescrBancaNominativo

            ' The balances are recalculated after every single instalment. A schedule of N
            ' instalments therefore recalculates N times.
            RicalcolaSaldoPagamenti()
        Catch ex As Exception
            MessageBox.Show(
        "Errore durante l'inserimento della rata nel dettaglio pagamenti." & vbCrLf & ex.Message,
        "Inserimento rate",
        MessageBoxButtons.OK,
        MessageBoxIcon.Error
    )
        End Try

    End Sub

    ''' <summary>
    ''' Removes the grid row holding the current cell after the user confirms, then recalculates the
    ''' balances.
    ''' </summary>
    Private Sub btnEliminaPagamento_Click(sender As Object, e As EventArgs) Handles btnEliminaPagamento.Click
        Dim numRiga As Integer

        If dgRatePagamenti.RowCount = 0 Then Exit Sub
        If MessageBox.Show("Vuoi eliminare la riga selezionata?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            If dgRatePagamenti.CurrentCell Is Nothing OrElse dgRatePagamenti.Rows(dgRatePagamenti.CurrentCell.RowIndex).IsNewRow Then Exit Sub
            numRiga = dgRatePagamenti.CurrentCell.RowIndex
            dgRatePagamenti.Rows.RemoveAt(numRiga)
            RicalcolaSaldoPagamenti()
        End If
    End Sub

    ''' <summary>
    ''' Regenerates the schedule from the payment terms chosen in cmbPagamento. Both a chosen term
    ''' and at least one detail row are required.
    ''' </summary>
    Private Sub btnInsModPagDaElenco_Click(sender As Object, e As EventArgs) Handles btnInsModPagDaElenco.Click
        If Len2(cmbPagamento.Text) = 0 OrElse dgDettagli.RowCount = 0 Then Exit Sub

        ' When instalments already exist, Yes regenerates everything. No keeps the rows marked
        ' settled and schedules only the remaining amount.
        If dgRatePagamenti.RowCount <> 0 Then
            Dim esito As DialogResult

            esito = MessageBox.Show("Vuoi cancellare gli acconti e le rate saldate? " & vbCrLf & vbCrLf & "Si -> Cancella tutto" & vbCrLf & "No -> Lascia le rate saldate", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If esito = Windows.Forms.DialogResult.Yes Then
                InserisciRateInCollectionDaPulsante(True)
            ElseIf esito = Windows.Forms.DialogResult.No Then
                InserisciRateInCollectionDaPulsante(False)
            End If
        Else
            InserisciRateInCollectionDaPulsante(True)
        End If
    End Sub

    ''' <summary>
    ''' Builds the instalment schedule. It clears or trims the grid, works out the amount still to
    ''' schedule, reads the payment mode and its instalment definitions, and computes each due date.
    ''' Each instalment is then written through InserisciRateInDataGrid.
    ''' </summary>
    Sub InserisciRateInCollectionDaPulsante(scelta As Boolean)
        Dim strAccreditoIn, strCausale As String
        Dim i, NumRata, numReg, IDmodPagamento, intIDTipoConto As Integer
        Dim valRata, ValoreDoc, ImportoRateDaSaldare, valTotRateSaldate As Decimal
        Dim intIDBanca As Integer
        Dim bitAdd As Boolean
        Dim Gr_add As Integer
        Dim ds As DataSet
        Dim Mydt As DateTime
        Dim srtSQL As String
        Dim strDatarata As String
        Dim intIDFornitore As Integer

        ' With scelta False, only rows whose dgSaldato is False are removed. Walking backwards
        ' keeps the indices of rows not yet visited unchanged as rows are removed.
        If scelta = True Then
            dgRatePagamenti.Rows.Clear()
        Else
            For i = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
                If dgRatePagamenti.Item("dgSaldato", i).Value = False Then
                    dgRatePagamenti.Rows.Remove(dgRatePagamenti.Rows(i))
                End If
            Next
        End If

        ' ScadenzePagamenti is emptied before the new schedule is built.
        ScadenzePagamenti.Clear()

        If Len2(txtNettoAPagare.Text) = 0 Then
            ValoreDoc = 0.0
        Else
            ValoreDoc = Convert.ToDecimal(txtNettoAPagare.Text)
        End If

        ' The already-settled total is subtracted only when settled rows were kept. After a full
        ' clear it is zero.
        If scelta = True Then
            valTotRateSaldate = 0
        Else
            If Len2(txtSaldato.Text) = 0 Then
                valTotRateSaldate = 0.0
            Else
                valTotRateSaldate = Convert.ToDecimal(txtSaldato.Text)
            End If
        End If

        If Len2(txtTotImportoPagamento.Text) = 0 Then
            ImportoRateDaSaldare = 0
        Else
            ImportoRateDaSaldare = Convert.ToDecimal(txtTotImportoPagamento.Text)
        End If

        ' With withholding active, the amount to schedule is the net payable rather than the total
        ' payment amount.
        If opzRitenutaAcconto.Checked Then
            ImportoRateDaSaldare = ValoreDoc
        End If

        ' For example, a total of 1000 with 400 settled and kept leaves 600 to split.
        ImportoRateDaSaldare -= valTotRateSaldate

        ' If nothing remains to schedule, only the balances are refreshed and no instalment is
        ' added.
        If ImportoRateDaSaldare = 0 Then
            RicalcolaSaldoPagamenti()
            Exit Sub
        End If

        ' cmbPagamento.SelectedValue is expected to hold the payment mode id.
        IDmodPagamento = Convert.ToInt32(cmbPagamento.SelectedValue)

        ds = SQL_DSTabModalitaPagamento("WHERE IDModPagamento = '" & IDmodPagamento & "'")

        ' The loop keeps the values of the last row read. For a single mode id, these are that
        ' mode's bank, credit target, description and extra-day settings, with DBNull treated as
        ' False or 0.
        For i = 0 To ds.Tables(0).Rows.Count - 1
            intIDBanca = DbInteger(ds.Tables(0).Rows(i)("IDBanca"))
            strAccreditoIn = SafeText(ds.Tables(0).Rows(i)("AccreditoIn"))
            strCausale = SafeText(ds.Tables(0).Rows(i)("descrizione"))
            If (ds.Tables(0).Rows(i)("opzGiorniAdd") Is DBNull.Value) Then
                bitAdd = False
            Else
                bitAdd = CBool(ds.Tables(0).Rows(i)("opzGiorniAdd"))
            End If
            If (ds.Tables(0).Rows(i)("nGiorniAdd") Is DBNull.Value) Then
                Gr_add = 0
            Else
                Gr_add = CInt(ds.Tables(0).Rows(i)("nGiorniAdd"))
            End If
        Next i

        ' DataDocumento is set from the invoice date and is the base for every due date below.
        DataDocumento = Convert.ToDateTime(dteDataFattura.Value)

        intIDTipoConto = IDContoPerModalitàPag(IDmodPagamento)
        intIDFornitore = DbInteger(txtIDFornitore.Text)

        srtSQL = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intTipoDocumento)
        ' The description combines the document-type text, invoice number, supplier name, invoice
        ' date, registration number and registration date.
        Dim StrDescrDoc As String = srtSQL & " N° " & Trim(txtNumFatt.Text) &
                                    " (" & Trim(txtNomInModifica.Text) & ")  del " & dteDataFattura.Text &
                                    " Reg. Doc. N. " & txtNumDoc.Text & " effettuato il " & dteDataRegDoc.Text


        ' The number of instalment definitions for the mode decides the branch. With none, a
        ' single instalment is created; otherwise one instalment is made per definition.
        Dim numRatePag As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM TabRatePagamenti WHERE IDModPagamento = '" & IDmodPagamento & "'", Nothing)
        ' A single instalment for the whole remaining amount is due on the invoice date. The row
        ' is added here, so InserisciRateInDataGrid finds index i already present.
        If numRatePag = 0 Then
            numReg = 1
            Dim residuo As Decimal = ImportoRateDaSaldare
            Dim datarat As DateTime
            datarat = DataDocumento

            strDatarata = datarat.ToShortDateString

            i = dgRatePagamenti.Rows.Count
            dgRatePagamenti.Rows.Add()
            InserisciRateInDataGrid(i, IDmodPagamento, CDate(strDatarata), residuo, strCausale, StrDescrDoc, ImportoRateDaSaldare, strAccreditoIn, intIDTipoConto)
            i = i + 1
        Else
            ' Each definition row read below becomes one instalment, in the order the reader
            ' returns them.
            numReg = numRatePag

            ' The base share is the remaining amount divided by the count. For example, 1000 over
            ' 3 gives 333.333… before CalcolaUltimaRata adjusts it per row.
            valRata = CDec(ImportoRateDaSaldare / numReg)

            Dim nr As Integer
            Dim PagFineMeseRata As Boolean
            Dim sql As String = "SELECT * FROM TabRatePagamenti WHERE IDModPagamento = '" & IDmodPagamento & "'"
            Dim cmd1 As SqlCommand = cl._command_for_SqlDataReader(sql, Nothing, Nothing, 0)
            ' With CommandBehavior.CloseConnection, closing the reader also closes its connection.
            Dim dr As SqlDataReader = cmd1.ExecuteReader(CommandBehavior.CloseConnection)

            Try
            While dr.Read
                If dr("PagFineMese") Is DBNull.Value Then
                    PagFineMeseRata = False
                Else
                    PagFineMeseRata = CBool(dr("PagFineMese"))
                End If

                Dim Gr_DataRata As Integer
                If dr("nGiorniScad") Is DBNull.Value Then
                    Gr_DataRata = 0
                Else
                    Gr_DataRata = CInt(dr("nGiorniScad"))
                End If

                ' Following the existing comment, Intero decides between whole months and plain
                ' days. For example, 60 gives 2 and so AddMonths(2), while 45 gives 1.5 and so
                ' AddDays(45).
                Dim Rata As Decimal = Gr_DataRata / 30
                Dim CalcRataResult As Boolean = Intero(Rata)   ' testo se il risultato della divisione è un intero (+ mesi) o cv (intero + giorni)
                If CalcRataResult = True Then ' se è intero aggiungo N mesi
                    Mydt = DataDocumento.AddMonths(CInt(Rata))  ' Datarata = Data fattura + n mesi
                Else
                    Mydt = DataDocumento.AddDays(Gr_DataRata) ' Datarata = Data fattura + gg. nella modalita di pagamento
                End If

                strDatarata = Mydt.ToShortDateString

                ' The new instalment goes at the end of the grid, after any settled rows that were
                ' kept.
                NumRata = dgRatePagamenti.Rows.Count
                dgRatePagamenti.Rows.Add()

                valTotRateSaldate = valTotRateSaldate + valRata

                ' calcola il valore della rata
                nr += 1

                ' nr counts instalments from 1. CalcolaUltimaRata receives the count, this
                ' position, the current share and the total, and returns the amount used for this
                ' row.
                valRata = CalcolaUltimaRata(numReg, nr, valRata, ImportoRateDaSaldare)

                ' se presenta l'opzione di pagamento a fine mese produce una data
                ' con l'ultimo giorno del mese + n Gr_DataRata
                If PagFineMeseRata = True Then
                    Dim dataFDM As DateTime
                    Dim DataFineMese As Date
                    dataFDM = CDate(Mydt)
                    ' The due date moves to the last day of Mydt's month. For example, 15/03
                    ' becomes 31/03, and with the extra-day option and Gr_add 10 it becomes 10/04.
                    DataFineMese = Date.Parse(Date.DaysInMonth(dataFDM.Year, dataFDM.Month) & "/" & dataFDM.Month & "/" & dataFDM.Year)
                    If bitAdd = True Then   ' se devo aggiungere giorni extra per pagamento a fine mese
                        DataFineMese = DataFineMese.AddDays(Gr_add)
                    End If
                    strDatarata = DataFineMese
                End If

                ' The document amount passed for every row is the total being scheduled, not the
                ' single instalment.
                InserisciRateInDataGrid(NumRata, IDmodPagamento, CDate(strDatarata), valRata, strCausale, StrDescrDoc, ImportoRateDaSaldare, strAccreditoIn, intIDTipoConto)
                NumRata = NumRata + 1
            End While
            Finally
            ' Closing the reader here releases the connection it opened.
            dr.Close()
            End Try
        End If
    End Sub
End Class
