Imports System.Data.SqlClient

Partial Public Class Form_Documenti
    Inherits Form
    Private cnSQL As New SqlServerDatabase

    ''' <summary>
    ''' For each row of dgRatePagamenti, reads the instalment from the grid and saves it with
    ''' SQL_RegistraPagamenti. It writes the returned ID back into the row, then posts ledger
    ''' entries through SQL_RegistraPrimaNOtaContabile. If TabPagamentiDettagli already holds detail
    ''' rows for this document and payment, each dated detail row gets its own entry, linked by
    ''' IDDettPagamento. Otherwise only a settled instalment with a payment date gets one entry, for
    ''' its settled amount. A failed save stops the loop, and rows processed before it stay saved.
    ''' </summary>
    Sub ScriviNeiPagamenti(ByVal intIDDoc As Integer, ByVal strDescrizioneDocumento As String)
        Dim intIDAnagrafica, intTipoConto, intIDPag, intIDModPagamento, intIDBancaAzienda, intIDBancaNominativo, intTipoCliente As Integer
        Dim strDescrizionePagamento, strDatiBancaAzienda, strDatiBancaNominativo, strDescrOperazione, strTipoMovimento, strNomeDestinatario, strNr2, strnumdoc, strNote, strTipoPagamento, strAccreditoIn As String
        Dim bitSaldata, bitBloccato, bitEntrata, bitAcconto, bitUscita, bitAssegnoVers, bitRibaEmessa As Boolean
        ' Despite its prefix, strImportoRata holds the instalment amount as a Decimal, and it is
        ' passed as such to both SQL routines.
        Dim strImportoRata, valImportoSaldato, valImportoResiduo, totaledocumento As Decimal
        Dim strDataDoc As Date
        Dim dtDataScadenza, dtDataPAgamento, dtDataIncassoAssegni As Date?

        'Trovo IDAnagrafica
        intIDAnagrafica = Convert.ToInt32(txtIDAnagrafica.Text)

        ' trovo numero rata
        strNr2 = Trim(cmbNr2.Text)

        ' An empty contact type becomes 0 instead of reaching CInt, which would fail on an empty
        ' string.
        If Len2(txtTipoContatto.Text) = 0 Then
            intTipoCliente = 0
        Else
            intTipoCliente = CInt(txtTipoContatto.Text)
        End If

        Dim intNumeroRata As Integer
        ' These two values are declared once, outside the row loop, and are passed unchanged in
        ' position to every ledger call of every row; as Decimals they start at 0.
        Dim cabContoBancaApp As Decimal = Nothing
        Dim capContoBancaApp As Decimal = Nothing

        '*** Ciclo le rate pagamento e registro il pagamento  
        intNumeroRata = 0
        ' Walks the grid by index from 0. The index only advances at the bottom of the loop, so
        ' the early Return below leaves all later rows unsaved.
        While intNumeroRata <> dgRatePagamenti.RowCount

            ' A row never saved has no payment ID; 0 is then passed as the last argument of
            ' SQL_RegistraPagamenti in place of an existing ID.
            If Not IsDBNull(dgRatePagamenti("dgIDPagamento", intNumeroRata).Value) Then
                intIDPag = CInt(dgRatePagamenti("dgIDPagamento", intNumeroRata).Value)
            Else
                intIDPag = 0
            End If

            ' These cells are converted without a DBNull check, so every instalment row must hold
            ' a value in each of them or the conversion throws.
            intIDModPagamento = Convert.ToInt32(dgRatePagamenti("dgIDModPagamento", intNumeroRata).Value)
            strImportoRata = CDec(dgRatePagamenti("dgImportoRata", intNumeroRata).Value)
            strDescrizionePagamento = Convert.ToString(dgRatePagamenti("dgDescrizionePagamento", intNumeroRata).Value)
            bitSaldata = CBool(dgRatePagamenti("dgSaldato", intNumeroRata).Value)
            bitEntrata = CBool(dgRatePagamenti("dgEntrata", intNumeroRata).Value)
            bitUscita = CBool(dgRatePagamenti("dgUscita", intNumeroRata).Value)
            ' This assigns the form-level intTipoDocumento, so after the loop it holds the last
            ' row's value, and the ledger calls and later form code read it from there.
            intTipoDocumento = CInt(dgRatePagamenti("dgTipoDocumento", intNumeroRata).Value)
            strAccreditoIn = CStr(dgRatePagamenti("dgAccreditoInConto", intNumeroRata).Value)
            intTipoConto = CInt(dgRatePagamenti("dgTipoConto", intNumeroRata).Value)
            bitBloccato = CBool(dgRatePagamenti("dgBloccato", intNumeroRata).Value)
            valImportoSaldato = CDec(dgRatePagamenti("dgImportoSaldato", intNumeroRata).Value)
            valImportoResiduo = CDec(dgRatePagamenti("dgImportoResiduo", intNumeroRata).Value)
            intIDBancaNominativo = CInt(dgRatePagamenti("dgIDBancaNominativo", intNumeroRata).Value)
            intIDBancaAzienda = CInt(dgRatePagamenti("dgIDBancaAzienda", intNumeroRata).Value)

            If Not IsDBNull(dgRatePagamenti("dgDescrBancaAzienda", intNumeroRata).Value) Then
                strDatiBancaAzienda = CStr(dgRatePagamenti("dgDescrBancaAzienda", intNumeroRata).Value)
            Else
                strDatiBancaAzienda = ""
            End If

            If Not IsDBNull(dgRatePagamenti("dgDescrbancaNominativo", intNumeroRata).Value) Then
                strDatiBancaNominativo = CStr(dgRatePagamenti("dgDescrbancaNominativo", intNumeroRata).Value)
            Else
                strDatiBancaNominativo = ""
            End If

            ' The residual read from the grid is discarded and recomputed: an instalment of 500
            ' with 200 already settled is saved with a residual of 300.
            valImportoResiduo = strImportoRata - valImportoSaldato

            ' Inserisco OPERAZIONE NEI PAGAMENTI -------------------------------------------------------------------
            strDataDoc = DataDoc.Value.Date
            ' The text must parse as a decimal under the current culture. The same total is passed
            ' as the document total to every payment and ledger entry.
            totaledocumento = Convert.ToDecimal(txtTotImportoPagamento.Text)
            ' The number is the document number, the year suffix and the cmbNr2 suffix joined with
            ' no separator. VerificaEsistNumDoc builds and checks the number the same way.
            strnumdoc = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & strNr2
            strNomeDestinatario = Trim(txtNomInModifica.Text)

            'Registro e Imposto il Tipo di movimento
            If bitEntrata = True Then
                ' Only the Entrata flag is tested, so a row with neither Entrata nor Uscita set is
                ' still recorded as an outgoing "Uscita" movement.
                strTipoMovimento = "Entrata"
                strDescrOperazione = "Incasso - "
            Else
                strTipoMovimento = "Uscita"
                strDescrOperazione = "Pagamento - "
            End If

            bitAcconto = dgRatePagamenti("dgAcconto", intNumeroRata).Value

            If Not IsDBNull(dgRatePagamenti("dgNote", intNumeroRata).Value) AndAlso dgRatePagamenti("dgNote", intNumeroRata).Value IsNot Nothing Then
                strNote = dgRatePagamenti("dgNote", intNumeroRata).Value
            Else
                strNote = ""
            End If

            If Not IsDBNull(dgRatePagamenti("dgTipoPagamento", intNumeroRata).Value) Then
                strTipoPagamento = dgRatePagamenti("dgTipoPagamento", intNumeroRata).Value
            Else
                ' A missing payment type is saved as "Non definito" rather than left empty.
                strTipoPagamento = "Non definito"
            End If

            If Not IsDBNull(dgRatePagamenti("ColAssegnoIncassato", intNumeroRata).Value) Then
                bitAssegnoVers = dgRatePagamenti("ColAssegnoIncassato", intNumeroRata).Value
            Else
                bitAssegnoVers = False
            End If

            ' These nullable dates go to SQL_RegistraPagamenti as they are. Later, dtDataPAgamento
            ' alone decides whether a settled row without detail rows gets a ledger entry.
            dtDataScadenza = ToNullableDate(dgRatePagamenti("dgDataRata", intNumeroRata).Value)
            dtDataPAgamento = ToNullableDate(dgRatePagamenti("dgDataPagamento", intNumeroRata).Value)
            dtDataIncassoAssegni = ToNullableDate(dgRatePagamenti("ColDataVersAssegni", intNumeroRata).Value)
            If Not IsDBNull(dgRatePagamenti("colRibaEmessa", intNumeroRata).Value) Then
                bitRibaEmessa = dgRatePagamenti("colRibaEmessa", intNumeroRata).Value
            Else
                bitRibaEmessa = False
            End If

            '** Registro il pagamento e ricavo l'ID creato (TabPAgamenti)
            intIDPag = SQL_RegistraPagamenti(intIDModPagamento, strDescrizionePagamento, dtDataScadenza, strImportoRata, bitSaldata,
                                            bitEntrata, bitUscita, intTipoDocumento, strDescrizioneDocumento, intIDDoc, strnumdoc, strDataDoc, totaledocumento,
                                            intIDAnagrafica, strNomeDestinatario, strAccreditoIn, dtDataPAgamento, valImportoResiduo, valImportoSaldato,
                                            intTipoConto, bitBloccato, intIDBancaAzienda, intIDBancaNominativo, strDatiBancaAzienda, strDatiBancaNominativo, intTipoCliente, bitAcconto, strNote, strTipoPagamento, dtDataIncassoAssegni, bitAssegnoVers, bitRibaEmessa, intIDPag)

            ' A non-positive ID counts as failure. The message shows the document ID and the
            ' 1-based row number. Returning here also skips the Form_RiepilogoSaldo refresh at the
            ' end.
            If intIDPag <= 0 Then
                MessageBox.Show("Il pagamento non è stato registrato correttamente." & vbCrLf & "Documento ID: " & intIDDoc & vbCrLf & "Riga pagamento: " & (intNumeroRata + 1).ToString, "Registrazione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Return
            End If

            ' Storing the new ID in the grid means a second save of the same form passes this ID
            ' instead of 0 for the row.
            dgRatePagamenti("dgIDPagamento", intNumeroRata).Value = intIDPag

            bitSaldata = CBool(dgRatePagamenti("dgSaldato", intNumeroRata).Value)

            Dim strQueryDett As String
            Dim IntRiga As Integer = 0

            ' The number of existing detail rows picks the branch below: one entry per detail row,
            ' or a single entry built from the grid values.
            strQueryDett = String.Format("SELECT COUNT(*) AS contaRighe FROM TabPagamentiDettagli WHERE IDDocumento = {0} And IDPagamento = {1}", intIDDoc, intIDPag)
            Dim intConta As Integer = cnSQL._sqlScalar_int(strQueryDett, Nothing)

            If intConta > 0 Then

                'Registro dettaglio pagamento
                Dim SqlCmdDett As SqlCommand = cnSQL._command_for_SqlDataReader("SELECT * FROM TabPagamentiDettagli WHERE IDDocumento = @IDDocumento And IDPagamento = @IDPagamento",
                                        Nothing,
                                        New Dictionary(Of String, Object)() From {{"@IDDocumento", intIDDoc}, {"@IDPagamento", intIDPag}}, 0)

                ' CommandBehavior.CloseConnection ties the connection's lifetime to this reader,
                ' so the connection closes when the reader does.
                Using readerDettPAg As SqlDataReader = SqlCmdDett.ExecuteReader(CommandBehavior.CloseConnection)

                While readerDettPAg.Read()

                    'Recupero iD dettaglio pagamento
                    Dim intIDDett As Integer = CInt(readerDettPAg("IDDettPagamento"))
                    ' Any detail row whose description contains "acconto", in any letter case,
                    ' gets the Acconto prefix. For example, "Acconto / Bonifico" produces "Acconto
                    ' Incasso - " followed by the document name, number and date.
                    Dim descrPagamento As String = CStr(readerDettPAg("DescrizionePagamento"))
                    Dim quota As Decimal = CDec(readerDettPAg("ImportoPagato"))

                    If descrPagamento.ToLower().Contains("Acconto".ToLower()) Then
                        ' strDataDoc is a Date, so string concatenation formats it with the
                        ' current culture's short date pattern.
                        descrPagamento = "Acconto " & strDescrOperazione & strNomeDocumento & " N° " & strnumdoc & " del " & strDataDoc
                    Else
                        descrPagamento = strDescrOperazione & strNomeDocumento & " N° " & strnumdoc & " del " & strDataDoc
                    End If

                    ' 1. assegno il risultato della funzione a una variabile
                    Dim data As Date? = ToNullableDate(readerDettPAg("DataPagamento"))

                    ' 2. test che data sia valorizzata
                    If data.HasValue Then

                        ' Each detail row gets an entry dated with its own payment date, for its
                        ' own paid amount (quota), and the year is taken from that date. Detail
                        ' rows with no date get no entry.
                        Dim Id_TabPrimaNOta As Integer = SQL_RegistraPrimaNOtaContabile(strTipoMovimento, data.Value, descrPagamento,
                                                                    Convert.ToDecimal(txtTotImportoPagamento.Text), strDescrizionePagamento,
                                                                    intIDUtenteConnesso, intIDBancaAzienda,
                                                                    strDatiBancaAzienda, data.Value.Year, intIDDoc, strAccreditoIn,
                                                                    intIDPag, intTipoDocumento, intIDAnagrafica, Trim(txtNomInModifica.Text),
                                                                    intTipoConto, quota, strTipoPagamento, strNote,
                                                                    IntRiga, cabContoBancaApp, capContoBancaApp, 0, 0)

                        ' Stores the detail row's ID on the ledger row just created, using the ID
                        ' the registration call returned.
                        cnSQL.UpdateQuery("UPDATE TabPrimaNotaContabile SET IDDettPagamento = @IDDettPagamento WHERE IDPrimaNotaContabile = @IDPrimaNota",
                                        New Dictionary(Of String, Object)() From {{"@IDDettPagamento", intIDDett}, {"@IDPrimaNota", Id_TabPrimaNOta}})
                    End If

                End While
                End Using

            ElseIf intConta = 0 Then
                ' With no detail rows, only settled instalments are posted. The amount is
                ' valImportoSaldato, not the instalment amount. The entry is not linked to any
                ' detail row, and its returned ID is not used.
                If bitSaldata = True Then

                    Dim descrPagamento As String

                    If bitAcconto Then
                        ' In this branch the word Acconto follows the operation label ("Incasso -
                        ' Acconto ..."). The detail-row branch above puts it first instead.
                        descrPagamento = strDescrOperazione & " Acconto " & strNomeDocumento & " N° " & strnumdoc & " del " & strDataDoc
                    Else
                        descrPagamento = strDescrOperazione & strNomeDocumento & " N° " & strnumdoc & " del " & strDataDoc
                    End If

                    If dtDataPAgamento.HasValue Then

                        Dim Id_TabPrimaNOta As Integer = SQL_RegistraPrimaNOtaContabile(strTipoMovimento, dtDataPAgamento.Value, descrPagamento,
                                                                        Convert.ToDecimal(txtTotImportoPagamento.Text), strDescrizionePagamento,
                                                                        intIDUtenteConnesso, intIDBancaAzienda, strDatiBancaAzienda,
                                                                        dtDataPAgamento.Value.Year, intIDDoc, strAccreditoIn, intIDPag, intTipoDocumento,
                                                                        intIDAnagrafica, Trim(txtNomInModifica.Text), intTipoConto, valImportoSaldato,
                                                                        strTipoPagamento, strNote,
                                                                        IntRiga, cabContoBancaApp, capContoBancaApp, 0, 0)

                    End If

                End If

            End If

            intNumeroRata = intNumeroRata + 1
        End While

        ' Refreshes the summary form so it shows the new payments, when that form is the owner.
        If VerificaFormAperto("Form_RiepilogoSaldo") AndAlso TypeOf Owner Is Form_RiepilogoSaldo Then
            CType(Owner, Form_RiepilogoSaldo).filtra()
        End If
    End Sub

    ''' <summary>
    ''' Scrive nuovo record nella tabella TabPagamentiDettagli e inserimento in TabPrimaNota, se bit pagamento è segnato come pagato
    ''' </summary>
    Private Sub SrvPagamenti_PrimaNOta(bitAcconto As Boolean, intIDDoc As Integer, intIDPag As Integer, strTipoPagamento As String, strDataPagamento As String,
                                       strNumDOc As String, strDataFatt As String, valImportoRata As Decimal,
                                       bitImpRataSaldato As Boolean, strDescrOperazione As String,
                                       strTipoMovimento As String, intIDBancaAzienda As Integer,
                                       valImportoRataSaldato As Decimal, intIDTipoConto As Integer,
                                       strDatiBancaAziendaNs As String, strAccreditoIn As String,
                                       strDescrPagamento As String, strNote As String)

        ' These values, and IDloggato, stay at 0 and are passed in position to every ledger call
        ' in this method.
        Dim IntRiga As Integer = 0

        Dim cabContoBancaApp As Decimal = Nothing
        Dim capContoBancaApp As Decimal = Nothing
        Dim IDloggato As Integer = 0

        ' For a down payment, any existing detail rows for this document and payment are deleted
        ' and replaced by one "Acconto / type" row for the full instalment amount. A ledger entry
        ' is then posted for the settled amount. If the insert adds the row, the count below is
        ' non-zero and the rebuild block at the end also runs in this call.
        If bitAcconto Then
            cnSQL._sql_comando(String.Format("DELETE FROM TabPagamentiDettagli WHERE IDDocumento = {0} And IDPagamento = {1}", intIDDoc, intIDPag), "")
            Dim descrizPag As String = "Acconto / " & strTipoPagamento
            Ins_TabPagamentiDettagli(intIDPag, strDataPagamento, descrizPag, valImportoRata, intIDDoc)

            Dim descrPagamento As String = strDescrOperazione & " Acconto " & strNomeDocumento & " N° " & strNumDOc & " del " & strDataFatt

            'Eseguo inserimento nella prima nota
            If IsDataValida(strDataPagamento) Or Len2(strDataPagamento) <> 0 Then

                ' Here the ledger year is intAnnoDocumento, the document's year.
                ' ScriviNeiPagamenti uses the payment date's year instead.
                SQL_RegistraPrimaNOtaContabile(strTipoMovimento, CDate(strDataPagamento), descrPagamento, Convert.ToDecimal(txtTotImportoPagamento.Text), strDescrPagamento,
                                                               intIDUtenteConnesso, intIDBancaAzienda, strDatiBancaAziendaNs,
                                                               intAnnoDocumento, intIDDoc, strAccreditoIn,
                                                               intIDPag, intTipoDocumento, intIDAnagrafica, Trim(txtNomInModifica.Text), intIDTipoConto, valImportoRataSaldato, strTipoPagamento,
                                                               strNote,
                                                               IntRiga, cabContoBancaApp, capContoBancaApp, IDloggato, 0)

            End If

        End If

        'Verifica se è già stato registrato un pagamento
        Dim strQueryDett As String = String.Format("SELECT COUNT(*) AS contaRighe FROM TabPagamentiDettagli WHERE IDDocumento = {0} And IDPagamento = {1}", intIDDoc, intIDPag)
        ' The count is taken after the down-payment branch, so it includes the detail row that
        ' branch may just have inserted.
        Dim intConta As Integer = cnSQL._sqlScalar_int(strQueryDett, Nothing)

        ' A settled, non-down-payment instalment with no detail rows gets a "Saldo / type" detail
        ' row for the full instalment amount and one ledger entry for the settled amount. intConta
        ' still holds the old 0, so the rebuild block below does not run in this call.
        If bitImpRataSaldato = True And bitAcconto = False And intConta = 0 Then

            ' registro dettaglio pagamento
            Dim descrizPag As String = "Saldo / " & strTipoPagamento
            Ins_TabPagamentiDettagli(intIDPag, strDataPagamento, descrizPag, valImportoRata, intIDDoc)

            'Creo la descrizione sulla prima nota
            Dim descrPagamento As String = strDescrOperazione & strNomeDocumento & " N° " & strNumDOc & " del " & strDataFatt

            'Eseguo inserimento nella prima nota
            If IsDataValida(strDataPagamento) Or Len2(strDataPagamento) <> 0 Then

                SQL_RegistraPrimaNOtaContabile(strTipoMovimento, CDate(strDataPagamento), descrPagamento, Convert.ToDecimal(txtTotImportoPagamento.Text), strDescrPagamento,
                                               intIDUtenteConnesso, intIDBancaAzienda, strDatiBancaAziendaNs,
                                               intAnnoDocumento, intIDDoc, strAccreditoIn,
                                               intIDPag, intTipoDocumento, intIDAnagrafica, Trim(txtNomInModifica.Text), intIDTipoConto, valImportoRataSaldato, strTipoPagamento,
                                               strNote,
                                               IntRiga, cabContoBancaApp, capContoBancaApp, IDloggato, 0)

            End If

        End If

        ' When detail rows exist, all ledger entries for this payment and document are deleted
        ' first. Then one entry is posted for each dated detail row. Deleting before re-posting
        ' keeps repeated saves from duplicating entries.
        If intConta > 0 Then

            Dim descrPagamento As String

            'Cancello prima i dati nella prima nota gia esitenti
            cnSQL._sql_comando(String.Format("DELETE FROM TabPrimaNotaContabile WHERE IDPagamento = {0} And IDDocumento = {1} ", intIDPag, intIDDoc), "")

            'Registro dettaglio pagamento
            Dim SqlCmdDett As SqlCommand = cnSQL._command_for_SqlDataReader("SELECT * FROM TabPagamentiDettagli WHERE IDDocumento = @IDDocumento And IDPagamento = @IDPagamento",
                                        Nothing,
                                        New Dictionary(Of String, Object)() From {{"@IDDocumento", intIDDoc}, {"@IDPagamento", intIDPag}}, 0)

            Using readerDettPAg As SqlDataReader = SqlCmdDett.ExecuteReader(CommandBehavior.CloseConnection)

            While readerDettPAg.Read()

                'Recupero iD dettaglio pagamento
                Dim intIDDett As Integer = CInt(readerDettPAg("IDDettPagamento"))
                ' strDataPagamento is a ByVal parameter, so overwriting it for each detail row
                ' does not affect the caller.
                Dim descrPagDettaglio As String = CStr(readerDettPAg("DescrizionePagamento"))

                ' A null or blank date becomes an empty string, which the guard below rejects, so
                ' that detail row gets no ledger entry.
                If IsDBNull(readerDettPAg("DataPagamento")) OrElse String.IsNullOrWhiteSpace(readerDettPAg("DataPagamento").ToString()) Then
                    strDataPagamento = ""
                Else
                    ' The date is turned into text with the current culture and parsed back with
                    ' CDate under the same culture.
                    strDataPagamento = readerDettPAg("DataPagamento").ToString()
                End If

                Dim quota As Decimal = CDec(readerDettPAg("ImportoPagato"))

                If descrPagDettaglio.ToLower().Contains("Acconto".ToLower()) Then
                    descrPAgamento = "Acconto " & strDescrOperazione & strNomeDocumento & " N° " & strNumDOc & " del " & strDataFatt
                Else
                    descrPAgamento = strDescrOperazione & strNomeDocumento & " N° " & strNumDOc & " del " & strDataFatt
                End If

                'Eseguo registrazione a prima nota
                If IsDataValida(strDataPagamento) Or Len2(strDataPagamento) <> 0 Then

                    ' Each entry uses the detail row's own amount (quota) and the document year.
                    ' The returned ID is then linked to the detail row.
                    Dim Id_TabPrimaNOta As Integer = SQL_RegistraPrimaNOtaContabile(strTipoMovimento, CDate(strDataPagamento), descrPagamento, Convert.ToDecimal(txtTotImportoPagamento.Text), strDescrPagamento,
                                                                    intIDUtenteConnesso, intIDBancaAzienda, strDatiBancaAziendaNs,
                                                                    intAnnoDocumento, intIDDoc, strAccreditoIn,
                                                                    intIDPag, intTipoDocumento, intIDAnagrafica, Trim(txtNomInModifica.Text), intIDTipoConto, quota, strTipoPagamento,
                                                                    strNote,
                                                                    IntRiga, cabContoBancaApp, capContoBancaApp, IDloggato, 0)

                    cnSQL.UpdateQuery("UPDATE TabPrimaNotaContabile SET IDDettPagamento = @IDDettPagamento WHERE IDPrimaNotaContabile = @IDPrimaNota", New Dictionary(Of String, Object)() From {{"@IDDettPagamento", intIDDett}, {"@IDPrimaNota", Id_TabPrimaNOta}})

                End If

            End While
            End Using

        End If

    End Sub

    ''' <summary>
    ''' Runs the checks in a fixed order: contact, payment types, minimum markup, pack quantities,
    ''' document number and stock. Any check that fails or is declined exits before anything is
    ''' saved. After that it saves the document as new or as a modification, then refreshes the open
    ''' items and the owner's summary.
    ''' </summary>
    Private Sub btnRegistra_Click(sender As Object, e As EventArgs) Handles btnRegistra.Click
        Dim intIDDoc As Integer

        If VerificaInserimentoNominativo() = False Then Exit Sub
        If TipologiaPagamenti_Inserita() = False Then Exit Sub

        ' An empty ID field gives 0, which is what ModificaDocumento then receives.
        If Len2(txtIDDoc.Text) = 0 Then
            intIDDoc = 0
        Else
            intIDDoc = Convert.ToInt32(txtIDDoc.Text)
        End If

        ' Document type code 4 skips the markup check. For other types the check runs only when
        ' the opzPercRicaricoMinimo option is ticked.
        If intTipoDocumento <> eTipoDoc.OrdineAlFornitore Then
            If _VisStatoCheckBox("opzPercRicaricoMinimo", "") Then
                If VerificaPercentualeRicaricoMinimoInDoc() Then
                    ' A True result from VerificaPercentualeRicaricoMinimoInDoc brings up the
                    ' warning. Answering No cancels the save.
                    If MessageBox.Show("Alcuni articoli hanno una percentuale di ricarico inferiore a quella impostata!" & vbCrLf & vbCrLf & "Vuoi proseguire?", "Attezione!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' The flag is read from TAB_PARAMETRI on every click, so a changed setting applies without
        ' reopening the form.
        Dim verificaNumeroConfezione As Boolean = cnSQL.sqlScalar_bit("SELECT AvvisaQtaInferioreAConfezione FROM TAB_PARAMETRI")

        If verificaNumeroConfezione Then
            If VerificaInserimentoCorrettoNColliDaQtaInserita() Then
                If MessageBox.Show("In alcuni articoli la quantità non è uguale o multipla a quella impostata per il singolo colle!" & vbCrLf & vbCrLf & "Vuoi proseguire?", "Attezione!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                    Exit Sub
                End If
            End If
        End If

        ' Only an empty number or exactly "0" is rejected: "00" or " 0" pass this check.
        If Len2(txtNumDoc.Text) = 0 Or txtNumDoc.Text = "0" Then
            MessageBoxAutoClose.Show("Numero documento non corretto!", "Errore")
            txtNumDoc.Focus()
            Exit Sub
        End If

        ' controllo che eventuali articoli in sottoscorta siano stati tolti dal documento
        ' la registrazione del documento viene annullata 
        ' SALTA SE VERIFICA VIENE FATTO DIRETTAMENTE NEI VETTORI 
        Dim verificaGiac = cnSQL.sqlScalar_bit("SELECT AvvisaQtaInferiore FROM TAB_PARAMETRI")
        ' When the stock setting is on, ConsentiInserimento gates both new and modified documents.
        ' It returns False on a shortage or on an error, and in both cases the cancellation
        ' message also appears.
        If verificaGiac = True Then
            If ConsentiInserimento() = True Then
                ' Registra chooses between creating a new document and updating the one with
                ' intIDDoc.
                If Registra = True Then
                    RegistraNuovoDoc()
                Else
                    ModificaDocumento(intIDDoc)
                End If
            Else
                'Annullo operazione
                MessageBoxAutoClose.Show("Inserimento annullato" & vbCrLf & "Eliminare gli articoli sottoscorta dal documento", "attenzione")
                Exit Sub
            End If
        Else
            If Registra = True Then
                RegistraNuovoDoc()
            Else
                ModificaDocumento(intIDDoc)
            End If
        End If

        ' This runs after either save path. The save routines return no result, so it runs
        ' whatever they did.
        FiltraPartiteAperte(intIDCliente, True)

        ' LE ISTRUZIONI SEGUENTI SERVONO PER AGGIORNARE LA DGRIEPILOGODOC
        If Owner.Name = "PannelloPrincipale" Then
            ' The owner is cast only when its name is PannelloPrincipale, so the list of open
            ' documents refreshes only for that owner.
            Dim pan As PannelloPrincipale = Me.Owner
            pan.RiepilogoDocAperti()
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when an existing document is being edited and its number belongs to
    ''' another document of the same type. For a new document, a clash gives the form today's date
    ''' and the next free number for that year, and the method returns False, so the caller cannot
    ''' tell that the number changed.
    ''' </summary>
    Function VerificaEsistNumDoc() As Boolean

        Dim intIDDoc As Integer

        If Len2(txtIDDoc.Text) = 0 Then
            intIDDoc = 0
        Else
            intIDDoc = Convert.ToInt32(txtIDDoc.Text)
        End If

        ' forzo il numero documento della domanda presente nel form
        Dim nuovoNumero As String

        ' An empty suffix becomes Nothing; Trim(Nothing) gives an empty string, so the composed
        ' number then has no suffix.
        If Len2(cmbNr2.Text) = 0 Then
            nuovoNumero = Nothing
        Else
            nuovoNumero = Trim(cmbNr2.Text)
        End If

        Dim annoDoc As String = Trim(txtNumerazAnno.Text)
        ' Built the same way as the number ScriviNeiPagamenti writes on payments, so the number
        ' checked is the number stored.
        Dim strnumdoc As String = Trim(txtNumDoc.Text) & annoDoc & Trim(nuovoNumero)

        If Registra = True Then

            ' verifico se il nuovo numero documento è già esistente in questa tipologia di documento
            If _VerificaNumerazioneEsistente(strnumdoc, 0, intTipoDocumento, True, intAnnoDocumento) > 0 Then
                ' se esiste incremento il successivo 

                Me.DataDocumento = DataNow.Date
                ' The date is reset before the number is requested, because the new number is
                ' taken for the year of this date together with the cmbNr2 suffix.
                Me.DataDoc.Value = Me.DataDocumento.Date
                Me.intAnnoDocumento = Convert.ToInt32(Me.DataDocumento.Year)
                Me.txtNumDoc.Text = SQL_NuovoNumeroDoc(Me.intAnnoDocumento, nuovoNumero, Me.intTipoDocumento)
                'setta annoDoc
                Me.txtNumerazAnno.Text = Trim("/" & Convert.ToString(Me.intAnnoDocumento))
                ' Returns False although the number on the form has changed; the user sees the new
                ' number in the text box.
                Return False
            End If

        Else 'modifica

            ' altrimenti verifico se il numero esiste ed è già stato assegnato ad altro documento
            If _VerificaNumerazioneEsistente(strnumdoc, intIDDoc, intTipoDocumento, False, intAnnoDocumento) > 0 Then
                ' se il numero documento è già assegnato
                MessageBoxAutoClose.Show("Il Numero Documento " & Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text) & " è già esistente!" & vbCrLf & vbCrLf & "E' necessario assegnare un altro numero" & vbCrLf, "attenzione")
                txtNumDoc.Focus()
                ' True tells the caller to stop: the number is taken, and focus is placed on the
                ' number field.
                Return True
            Else
                Return False
            End If

        End If


    End Function

    ''' <summary>
    ''' Sets the form-level InserisciOk to 1 or 0 and returns the matching Boolean. Document types
    ''' other than 1, 2, 5 and 8 pass at once. For those four types, each stock-unloading row is
    ''' compared with the available stock, and the rows that are short are shown in a dialog. Any
    ''' exception returns False.
    ''' </summary>
    Function ConsentiInserimento() As Boolean

        Dim ListaRagSoc As String

        Try

            'Spostato qua sennò non concedeva piu inserimenti di OR o PR senza vettorie
            InserisciOk = 0
            ' verifico che la tipologia del documento sia diversa da vendita
            If intTipoDocumento <> eTipoDoc.Ddt _
            And intTipoDocumento <> eTipoDoc.Fatture _
            And intTipoDocumento <> eTipoDoc.OrdiniCliente _
            And intTipoDocumento <> eTipoDoc.VenditaDiretta Then
                InserisciOk = 1
                Return True
            End If

            Dim Lista As Collection = New Collection

            For i As Integer = 0 To dgDettagli.RowCount - 1 Step 1

                ' The grid's new-row placeholder holds no article and is skipped.
                If dgDettagli.Rows(i).IsNewRow = False Then

                    ' A missing article ID becomes 0, and rows with ID 0, such as free-text lines,
                    ' are not checked.
                    Dim Idarticolo As Integer = If(dgDettagli(nCol_IDarticolo, i).Value Is Nothing OrElse IsDBNull(dgDettagli(nCol_IDarticolo, i).Value), 0, Convert.ToInt32(dgDettagli(nCol_IDarticolo, i).Value))

                    If Idarticolo <> 0 Then
                        ' A missing quantity becomes 0, which never exceeds a non-negative stock
                        ' level.
                        Dim quantita As Single = If(dgDettagli(nCol_Quantità, i).Value Is Nothing OrElse IsDBNull(dgDettagli(nCol_Quantità, i).Value), 0, Convert.ToSingle(dgDettagli(nCol_Quantità, i).Value))

                        ' ipostazione magazzino dettaglio
                        Dim IDMagazzino = If(dgDettagli("colIDMagazzino", i).Value Is Nothing OrElse IsDBNull(dgDettagli("colIDMagazzino", i).Value), 0, Convert.ToInt32(dgDettagli("colIDMagazzino", i).Value))

                        Dim descrArticolo As String = SafeText(dgDettagli(nCol_Descrizione, i).Value)
                        Dim idtipologia As Integer = If(dgDettagli(ncol_IDTipologiaArt, i).Value Is Nothing OrElse IsDBNull(dgDettagli(ncol_IDTipologiaArt, i).Value), 0, Convert.ToInt32(dgDettagli(ncol_IDTipologiaArt, i).Value))
                        Dim taglia As String = SafeText(dgDettagli(ncol_Taglia, i).Value)
                        Dim colore As String = SafeText(dgDettagli(ncol_Colore, i).Value)
                        Dim NumSerLotto As String = SafeText(dgDettagli(ncol_SerialeLotto, i).Value)
                        Dim DataScadLotto As Date? = ToNullableDate(dgDettagli(ncol_DataScadLotto, i).Value)
                        Dim DataProdLotto As Date? = ToNullableDate((dgDettagli(nCol_DataProdLotto, i).Value))
                        Dim idFornRif As Integer = If(dgDettagli(ncol_IdFornRif, i).Value Is Nothing OrElse IsDBNull(dgDettagli(ncol_IdFornRif, i).Value), 0, Convert.ToInt32(dgDettagli(ncol_IdFornRif, i).Value))
                        ' Only rows marked to unload stock are checked; other rows never appear in
                        ' the list.
                        Dim scaricaMag As Boolean = If(dgDettagli(nCol_ScaricaMagazzino, i).Value Is Nothing OrElse IsDBNull(dgDettagli(nCol_ScaricaMagazzino, i).Value), False, Convert.ToBoolean(dgDettagli(nCol_ScaricaMagazzino, i).Value))

                        If scaricaMag Then
                            ' verifico che la giacenza dell'articolo sia >= della quantità inserita nel documento
                            Dim giacenza As Single = SQL_RicavaGiacenzaArticoloPerTipologiaArt(Idarticolo, IDMagazzino, idtipologia, taglia, colore, NumSerLotto, DataScadLotto, DataProdLotto, idFornRif, intIDDocumento)

                            ' The test is strict: a quantity of 5 against a stock of 3 lists the
                            ' article, but 3 against 3 passes.
                            If quantita > giacenza Then
                                ' The description is added once per short row, so two short rows
                                ' with the same description both appear.
                                Lista.Add(descrArticolo)
                            End If
                        End If
                    End If
                End If

            Next

            ' The dialog is modal and its result is ignored: any shortage makes the method return
            ' False.
            If Lista.Count > 0 Then

                InserisciOk = 0

                Dim frm = New frmMsgListaArticoli With {
                    .Owner = Me,
                    ._nomeFormPadre = Me.Name
                }
                frm.strTipoLista.Text = "I seguenti articoli hanno una giacenza inferiore a quella inserita:"
                frm._collectionElementi = Lista
                frm.ShowDialog()

            Else
                InserisciOk = 1
            End If

            Return InserisciOk = 1

        Catch ex As Exception

            InserisciOk = 0
            MessageBoxAutoClose.Show("Errore in ConsentiInserimento:" & vbCrLf & ex.Message, "Attenzione")
            Return False

        End Try

    End Function

    ''' <summary>
    ''' When asked to, removes every detail row whose Col_nPos matches one of the given values. If
    ''' no rows remain, it clears the instalments; otherwise it recalculates totals and, for new
    ''' documents, rebuilds the instalments. Any exception is swallowed, so a failure leaves the
    ''' grids as far as they got.
    ''' </summary>
    Public Sub ConfermaCreazioneOrdine(bitEliminaArtSottoscortaDalDoc As Boolean, collectionArtInSottoscortaSelezionati As Collection)
        Try

            ' elimino gli articoli sottoscorta
            If bitEliminaArtSottoscortaDalDoc = True Then

                Dim contaRitardoMessaggio As Integer = dgDettagli.RowCount
                Dim nPos As Integer, nRiga As Integer

                ' Each element is compared with the Col_nPos values, and the whole grid is scanned
                ' once per element.
                For Each el In collectionArtInSottoscortaSelezionati

                    nRiga = 0

                    ' The index advances only when no row is removed, because RemoveAt moves the
                    ' next row into the same index. For rows with positions 3, 3, 7 and element 3,
                    ' both 3s are removed at index 0 and the loop ends at 7. RowCount is read
                    ' again on every pass.
                    While nRiga <> dgDettagli.RowCount
                        nPos = dgDettagli("Col_nPos", nRiga).Value
                        If el = nPos Then
                            dgDettagli.Rows.RemoveAt(nRiga)
                        Else
                            nRiga = nRiga + 1
                        End If

                    End While

                Next

                ' With no rows left, the instalments are cleared. The empty-instalment exit that
                ' follows then skips both totals recalculations.
                If dgDettagli.RowCount = 0 Then
                    ' se non ci sono articoli cancello le rate di pagamento
                    dgRatePagamenti.Rows.Clear()
                End If

                ' vado a ricalcolare e memorizzare le rate di pagamento
                If dgRatePagamenti.RowCount = 0 Then Exit Sub

                ' CalcoloTotali runs both before and after InserisciRateInCollection. Instalments
                ' are rebuilt only for new documents (Registra); an existing document keeps its
                ' instalment rows.
                CalcoloTotali()

                If Registra Then
                    InserisciRateInCollection(False, False)
                End If

                ' ricalcolo i totali
                CalcoloTotali()

            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
