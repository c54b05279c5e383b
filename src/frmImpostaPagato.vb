Imports System.Windows.Forms

''' <summary>
''' Dialog that sets the paid state of one or more installments. The public fields
''' CollectionPagSelect and _intIDpag, together with one of the setup methods, decide which
''' installments btnConfermaPagato_Click processes. Each installment goes through _ConfermaPagato,
''' which either settles it directly or hands it to Modificapagamento. Modificapagamento then
''' rewrites the installment, the journal and the document totals.
''' </summary>
Public Class frmImpostaPagato
    Private strRagSociale As String
    Private strNumDoc As String
    Private strTipoDoc As String
    ''' <summary>
    ''' Document of the installment being processed. ImpostaPerSingoloPagamento sets it for single
    ''' mode, and the multi-selection loop overwrites it for each ID.
    ''' </summary>
    Private intIDDoc As Integer
    ''' <summary>
    ''' Year of the payment date, shared between methods. _ConfermaPagato sets it first,
    ''' Modificapagamento may overwrite it, and its value is what SQL_RegistraPrimaNOtaContabile
    ''' receives.
    ''' </summary>
    Private intAnnoDocumento As Integer
    ''' <summary>
    ''' Installment IDs to process. Its Count chooses single mode (1) or loop mode (more than 1).
    ''' With 0 entries the confirm button refuses to run, and Modificapagamento reads account and
    ''' method from the combos.
    ''' </summary>
    Public CollectionPagSelect As New Collection
    ''' <summary>
    ''' Current installment ID. The multi-selection loop reassigns it for each item, so after the
    ''' loop it holds the last processed ID.
    ''' </summary>
    Public _intIDpag As Integer
    ''' <summary>
    ''' Outcome of the last Modificapagamento call; _ConfermaPagato sets it to True before starting.
    ''' </summary>
    Private bitModificaRiuscita As Boolean = True


    ''' <summary>
    ''' Load runs when the form is first shown. If the setup methods are called before that, this
    ''' handler runs after them and overrides their caption and the visibility of
    ''' opzDataPagMultipli.
    ''' </summary>
    Private Sub frmImpostaPagato_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()

        If opzRataSaldata.Checked = True Then
            panInfoStatoPagamRata.BackColor = Color.LightGreen
            opzRataSaldata.Text = "Saldata"
        Else
            panInfoStatoPagamRata.BackColor = Color.Salmon
            opzRataSaldata.Text = "Non Saldata"
        End If

        ' Count 1 hides the option to apply shared values; any other count shows it. With 3
        ' selected, the option is shown and the caption ends in "N° record: 3".
        If CollectionPagSelect.Count = 1 Then
            opzDataPagMultipli.Visible = False
        Else
            opzDataPagMultipli.Visible = True
        End If

        Me.Text = "Imposta Stato Pagamento per N° record: " + CollectionPagSelect.Count.ToString
    End Sub
    ''' <summary>
    ''' Binds the payment-method combo to the codification rows of type 'MP'. The rest of the form
    ''' compares cmbTipoPagamento.Text, so checks such as "Assegno" depend on the Descrizione text.
    ''' </summary>
    Public Sub PopolaTipoPagamentoFattPA()
        Dim ds As New DataSet
        Dim clDatiDoc As New ClDatiDocumento

        clDatiDoc.DSTabCodificaFattPA("WHERE TipoCodifica = 'MP'")
        ds = clDatiDoc.DS_TabCodificaFattPA
        cmbTipoPagamento.DataSource = ds.Tables("TabCodificaFattPA")
        cmbTipoPagamento.DisplayMember = "Descrizione"
        cmbTipoPagamento.ValueMember = "IDCodifica"
    End Sub

    ''' <summary>
    ''' Fills the dialog from the installment _intIDpag, so that field must be set before the call.
    ''' It also stores intIDDoc, which the single-mode confirm path passes to _ConfermaPagato.
    ''' </summary>
    Public Sub ImpostaPerSingoloPagamento()
        Try
            Me.Text = $"Impostare e confermare lo stato di pagamento - ID Pag: {_intIDpag}"
            ' Checking this option makes Modificapagamento and _ConfermaPagato use the on-screen
            ' date, account and method instead of the stored due date and values.
            opzDataPagMultipli.Visible = True
            opzDataPagMultipli.Checked = True

            Dim bitStatoPag As Boolean = False
            Dim bitAssegnoincassato As Boolean = False
            Dim dtDataPagamento As Date? = Nothing
            Dim dtDataVersAssegno As Date? = Nothing
            Dim strAccredInConto As String = ""
            Dim strTipoPagamento As String = ""

            ' When no row is found, the method warns and exits, and intIDDoc keeps its previous
            ' value.
            Dim dsPagamenti As DataSet = ModSQL_TabPagamenti.SQL_DSTabPagamenti("AND IDPagamento = " & _intIDpag, Nothing)
            If dsPagamenti Is Nothing OrElse dsPagamenti.Tables.Count = 0 OrElse dsPagamenti.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Pagamento non trovato oppure non più disponibile.", "Imposta pagamento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' One row is expected per ID; if several rows come back, the last one wins.
            For i = 0 To dsPagamenti.Tables(0).Rows.Count - 1
                With dsPagamenti.Tables(0).Rows(i)
                    intIDDoc = Mod_SqlDataHelper.DbInteger(.Item("IDDocumento"))
                    bitStatoPag = Mod_SqlDataHelper.DbBoolean(.Item("Saldato"))
                    opzRataSaldata.Checked = bitStatoPag

                    strAccredInConto = Mod_SqlDataHelper.SafeText(.Item("AccreditoIn")).Trim()
                    strTipoPagamento = Mod_SqlDataHelper.SafeText(.Item("TipoPagamento")).Trim()
                    ' Setting Text on these drop-down lists selects the item whose text matches
                    ' the stored value.
                    cmbAccreditoIn.Text = strAccredInConto
                    cmbTipoPagamento.Text = strTipoPagamento

                    ' An unpaid installment proposes today's date. A paid one shows its stored
                    ' date, falls back to today when that is null, and relabels the button
                    ' "Modifica".
                    If bitStatoPag = False Then
                        lblMsg.Text = "Impostare e confermare lo stato di pagamento "
                        dtDataPagamento = Date.Today
                    Else
                        lblMsg.Text = "Il pagamento è stato saldato nella data indicata"
                        btnConfermaPagato.Text = "Modifica"
                        dtDataPagamento = Mod_SqlDataHelper.ToNullableDate(.Item("DataPagamento"))
                        If dtDataPagamento Is Nothing Then dtDataPagamento = Date.Today
                    End If

                    Mod_SqlDataHelper.ImpostaDateTimePickerSicura(dteDataPagamento, dtDataPagamento)
                    bitAssegnoincassato = Mod_SqlDataHelper.DbBoolean(.Item("AssegnoIncassato"))
                    dtDataVersAssegno = Mod_SqlDataHelper.ToNullableDate(.Item("DataVersamentoAssegno"))
                End With
            Next

            ' Shows the document's Pagato flag in opzDocSaldato, which the designer disables, so
            ' the checkbox is display-only.
            Dim dsDoc As DataSet = MosSQL_tabelle.SQL_DSTabDocumenti(intIDDoc)
            If dsDoc IsNot Nothing AndAlso dsDoc.Tables.Count > 0 Then
                For j = 0 To dsDoc.Tables(0).Rows.Count - 1
                    opzDocSaldato.Checked = Mod_SqlDataHelper.DbBoolean(dsDoc.Tables(0).Rows(j).Item("Pagato"))
                Next
            End If

            ' The cheque panel is enabled only for "Assegno" or "Assegno circolare". Otherwise its
            ' values are cleared, so Modificapagamento saves no cheque data.
            If cmbTipoPagamento.Text = "Assegno" OrElse cmbTipoPagamento.Text = "Assegno circolare" Then
                panStatoAssegni.Enabled = True
                panStatoAssegni.BackColor = Color.LightGreen
                chkAssegnoIncassato.Checked = bitAssegnoincassato
                Mod_SqlDataHelper.ImpostaMaskedDateSicura(txtDataVersAssegno, dtDataVersAssegno)
            Else
                panStatoAssegni.Enabled = False
                panStatoAssegni.BackColor = Color.Transparent
                chkAssegnoIncassato.Checked = False
                txtDataVersAssegno.Clear()
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante il caricamento dei dati del pagamento." & vbCrLf & ex.Message, "Imposta pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' In multi-selection mode the state is locked to paid, so this mode can only settle
    ''' installments. The inputs stay disabled until opzDataPagMultipli is checked. While it is
    ''' unchecked, each installment keeps its stored account and method and is paid on its due date.
    ''' </summary>
    Public Sub ImpostaPerSelezioneMUltipla(_collPag As Collection)
        opzRataSaldata.Checked = True
        opzRataSaldata.Enabled = False
        opzDataPagMultipli.Visible = True
        dteDataPagamento.Enabled = False
        cmbAccreditoIn.Enabled = False
        cmbTipoPagamento.Enabled = False
        ImpostaSaldatoNonSaldato()
        lblInfoMsgSelMultipla.Visible = True
        opzDocSaldato.Visible = False
        CollectionPagSelect = _collPag
    End Sub

    ''' <summary>
    ''' Re-reads the installment and decides the final date, account and method. It validates the
    ''' cheque date and the payment date, writes the installment, and then updates, creates or
    ''' deletes the journal row. After that it recomputes the document totals and saldo date and
    ''' refreshes the owner list. A failure shows a message and leaves the writes already made in
    ''' place.
    ''' </summary>
    Public Sub Modificapagamento(intIDPag As Integer, bitStatoPagamento As Boolean, strAccreditoIn As String, dataPagamento As Date?, strTipoPagamento As String)
        Try
            Dim strNomeDocum As String
            Dim strTipoPag As String
            Dim bitEntrataUscita As Boolean
            Dim decImporroRata, decImportoDoc As Decimal
            Dim intAnnoPagamento, intIDDocumento, intIDTipoConto, intIDTipoDoc, intIDCliFor, strIDBancaAzienda As Integer
            Dim strNote, strRagSociale, strNomeBancaAzienda, strDescrPagamento, strNumDocumento As String
            Dim dtDataScadenzaPagamento, dtDataDocumento As Date?

            dtDataScadenzaPagamento = Nothing
            dtDataDocumento = Nothing

            Dim ds As DataSet = ModSQL_TabPagamenti.SQL_DSTabPagamenti("AND IDPagamento = " & intIDPag, Nothing)
            If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Pagamento non trovato oppure non più disponibile.", "Modifica pagamento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Reads the installment's document data. If several rows are returned, the last row's
            ' values win.
            For i = 0 To ds.Tables(0).Rows.Count - 1
                With ds.Tables(0).Rows(i)
                    intIDDocumento = Mod_SqlDataHelper.DbInteger(.Item("IDDocumento"))
                    strNumDocumento = Mod_SqlDataHelper.SafeText(.Item("NumeroDocumento")).Trim()
                    dtDataDocumento = Mod_SqlDataHelper.ToNullableDate(.Item("DataFattura"))
                    strRagSociale = Mod_SqlDataHelper.SafeText(.Item("RagSociale_Nominativo")).Trim()
                    decImportoDoc = Mod_SqlDataHelper.DbDecimal(.Item("ImportoDocumento"))
                    decImporroRata = Mod_SqlDataHelper.DbDecimal(.Item("ImportoRata"))
                    bitEntrataUscita = Mod_SqlDataHelper.DbBoolean(.Item("Entrata"))
                    Mod_SqlDataHelper.DbBoolean(.Item("Uscita"))
                    intIDTipoConto = Mod_SqlDataHelper.DbInteger(.Item("IDTipoConto"))
                    strDescrPagamento = Mod_SqlDataHelper.SafeText(.Item("DescrizionePagamento")).Trim()
                    strNomeDocum = Mod_SqlDataHelper.SafeText(.Item("DescrizioneDoc")).Trim()
                    intIDTipoDoc = Mod_SqlDataHelper.DbInteger(.Item("TipoDocumento"))
                    intIDCliFor = Mod_SqlDataHelper.DbInteger(.Item("IDAnagrafica"))
                    strIDBancaAzienda = Mod_SqlDataHelper.DbInteger(.Item("IDBancaAzienda"))
                    strNomeBancaAzienda = Mod_SqlDataHelper.SafeText(.Item("DescrBancaAzienda")).Trim()
                    strNote = Mod_SqlDataHelper.SafeText(.Item("Note")).Trim()
                    dtDataScadenzaPagamento = Mod_SqlDataHelper.ToNullableDate(.Item("DataScadenzaRata"))

                    ' With the option unchecked, the arguments are replaced by the stored values.
                    ' For example, a due date of the 31st and a picker date of the 15th give a
                    ' payment date of the 31st.
                    If opzDataPagMultipli.Checked = False Then
                        dataPagamento = dtDataScadenzaPagamento
                        strAccreditoIn = Mod_SqlDataHelper.SafeText(.Item("AccreditoIn")).Trim()
                        strTipoPagamento = Mod_SqlDataHelper.SafeText(.Item("TipoPagamento")).Trim()
                    End If
                End With
            Next

            If bitEntrataUscita = True Then
                strTipoPag = "Entrata"
            Else
                strTipoPag = "Uscita"
            End If

            ' With an empty selection, the combos override whatever account and method were passed
            ' in or read from the row.
            If CollectionPagSelect.Count = 0 Then
                strAccreditoIn = Trim(cmbAccreditoIn.Text)
                strTipoPagamento = Trim(cmbTipoPagamento.Text)
            End If

            ' This runs after the row loop, so a checked option always ends with the picker date
            ' and the method combo. The account stays as passed in; _ConfermaPagato passes it from
            ' the combo.
            If opzDataPagMultipli.Checked = True Then
                dataPagamento = Mod_SqlDataHelper.DataDaDateTimePicker(dteDataPagamento)
                strTipoPagamento = Trim(cmbTipoPagamento.Text)
            End If

            Dim dtDataVersAssegno As Date? = Nothing
            Dim bitAssegnoIncassato As Boolean

            ' The test is on the combo text, not on strTipoPagamento. An empty mask stores no
            ' cheque date, and a filled but unparsable mask stops the method before any write.
            If cmbTipoPagamento.Text = "Assegno" OrElse cmbTipoPagamento.Text = "Assegno circolare" Then
                If Mod_SqlDataHelper.MaskedDateIsEmpty(txtDataVersAssegno) = False Then
                    dtDataVersAssegno = Mod_SqlDataHelper.ToNullableDate(txtDataVersAssegno.Text)
                    If dtDataVersAssegno Is Nothing Then
                        MessageBox.Show("La data di versamento dell'assegno non è valida.", "Errore di inserimento data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtDataVersAssegno.Focus()
                        bitModificaRiuscita = False
                        Exit Sub
                    End If
                End If
                bitAssegnoIncassato = If(chkAssegnoIncassato.Checked = True, True, False)
            Else
                dtDataVersAssegno = Nothing
                bitAssegnoIncassato = False
            End If

            ' A paid state needs a date. An unpaid state with a date still updates
            ' intAnnoDocumento to that date's year.
            If bitStatoPagamento = True AndAlso dataPagamento Is Nothing Then
                MessageBox.Show("La data di pagamento non è valida.", "Modifica pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                bitModificaRiuscita = False
                Exit Sub
            ElseIf dataPagamento IsNot Nothing Then
                intAnnoDocumento = dataPagamento.Value.Year
            End If

            ' The installment row is written first; the journal, totals and saldo date below
            ' follow from the same values.
            ModSQL_TabPagamenti.SQL_AggiornaPagato(intIDPag, bitStatoPagamento, dataPagamento, decImporroRata, strAccreditoIn, strTipoPagamento, bitAssegnoIncassato, dtDataVersAssegno)

            Dim strTipoOper As String
            Dim strCodDocumento As String
            Dim strDscrPagam As String
            ' Maps the document type to an operation prefix and a description. Type 2 looks up
            ' CodDocumento and maps four codes; types 7 and 8 are incomes; types 3, 10, 12 and 13
            ' are payments. Any other type, or another code under type 2, leaves both strings
            ' Nothing, and interpolation turns them into empty text.
            If intIDTipoDoc = 2 Then
                strCodDocumento = VariabiliGlobali.cl.sqlScalar_str("SELECT CodDocumento FROM TabDocumenti WHERE IDDocumento = " & intIDDocumento).ToString
                strTipoOper = "Incasso - "
                If strCodDocumento = "FIMM" Then
                    strDscrPagam = "Fattura Immediata"
                ElseIf strCodDocumento = "FACC" Then
                    strDscrPagam = "Fattura Accompagnatoria"
                ElseIf strCodDocumento = "FPRO" Then
                    strDscrPagam = "Fattura Proforma"
                ElseIf strCodDocumento = "FNDA" Then
                    strDscrPagam = "Fattura Nota di Addebito"
                End If
            ElseIf intIDTipoDoc = 8 Then
                strTipoOper = "Incasso - "
                strDscrPagam = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intIDTipoDoc)
            ElseIf intIDTipoDoc = 7 Then
                strTipoOper = "Incasso - "
                strDscrPagam = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intIDTipoDoc)
            ElseIf intIDTipoDoc = 12 Then
                strTipoOper = "Pagamento - "
                strDscrPagam = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intIDTipoDoc)
            ElseIf intIDTipoDoc = 10 Then
                strTipoOper = "Pagamento - "
                strDscrPagam = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intIDTipoDoc)
            ElseIf intIDTipoDoc = 3 Then
                strTipoOper = "Pagamento - "
                strDscrPagam = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intIDTipoDoc)
            ElseIf intIDTipoDoc = 13 Then
                strTipoOper = "Pagamento - "
                strDscrPagam = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intIDTipoDoc)
            End If

            ' For type 12 with description "X" and number "15", this gives "Pagamento - X N° 15
            ' del " followed by the formatted document date. The Trim applied below removes the
            ' leading space when the prefix is empty.
            Dim strCausale As String = $"{strTipoOper}{strDscrPagam} N° {strNumDocumento} del {Mod_SqlDataHelper.DataPerDescrizione(dtDataDocumento)}"
            Dim intCodConto As Integer = 0
            Dim decFondoIniziale As Decimal = 0
            Dim decFondoFinale As Decimal = 0

            ' Four cases: existing journal row and paid means update it; existing row and unpaid
            ' means delete it; no row and paid means register a new one; no row and unpaid means
            ' no journal change.
            If ModSQL_TabPrimaNotaContabile.SQL_verEsistRecordInPrimaNotaC(intIDPag) = True Then
                If bitStatoPagamento = True Then
                    ' dataPagamento.Value cannot be Nothing here, because a paid state without a
                    ' date already exited above.
                    ModSQL_TabPrimaNotaContabile.Sql_ModificaStatoPagamentoInPrimaNOtaContabile(strAccreditoIn, dataPagamento.Value, decImporroRata, strTipoPag, intIDDocumento, intIDPag)
                Else
                    ModSQL_TabPrimaNotaContabile.SQL_DeleteInTabPrimaNotaCont(0, intIDPag, Nothing, Nothing)
                End If
            ElseIf bitStatoPagamento = True Then
                ModSQL_TabPrimaNotaContabile.SQL_RegistraPrimaNOtaContabile(strTipoPag, dataPagamento.Value, Trim(strCausale), decImportoDoc, strDescrPagamento, VariabiliGlobali.intIDUtenteConnesso, strIDBancaAzienda, strNomeBancaAzienda, intAnnoDocumento, intIDDocumento, strAccreditoIn, intIDPag, intIDTipoDoc, intIDCliFor, Trim(strRagSociale), intIDTipoConto, decImporroRata, strTipoPagamento, strNote, intCodConto, decFondoIniziale, decFondoFinale, 0, 0D)
            End If

            ' Recomputes the document's paid totals after the installment change, passing the
            ' document amount.
            Modulo_AggiornaSaldoTotali.SQL_AggiornaTotaleSaldatoNeiDoc(intIDTipoDoc, intIDDocumento, decImportoDoc)

            ' If the document is now flagged Pagato, its saldo date is set when a payment date is
            ' known. Otherwise DataSaldoDoc receives the value DbDateValue gives for no date.
            If VariabiliGlobali.cl.sqlScalar_bit("SELECT Pagato FROM TabDocumenti WHERE IDDocumento = " & intIDDocumento) = True Then
                If dataPagamento IsNot Nothing Then
                    Modulo_AggiornaSaldoTotali.SQL_AggiornaDataSaldoTotNeiDoc(intIDDocumento, decImportoDoc, dataPagamento.Value)
                End If
            Else
                VariabiliGlobali.cl.UpdateQuery("UPDATE TabDocumenti SET DataSaldoDoc = @DataSaldoDoc WHERE IDDocumento = @IDDocumento", New Dictionary(Of String, Object) From {{"@DataSaldoDoc", Mod_SqlDataHelper.DbDateValue(Nothing)}, {"@IDDocumento", intIDDocumento}})
            End If

            ' Only owners named "SituazionePagamenti" or "FrmSituazioneAssegni" are refreshed.
            ' This runs for every installment, so a multi-selection refreshes the list once per
            ' item.
            If Me.Owner IsNot Nothing Then
                If Me.Owner.Name = "SituazionePagamenti" Then
                    CType(Me.Owner, SituazionePagamenti).Filtra()
                ElseIf Me.Owner.Name = "FrmSituazioneAssegni" Then
                    CType(Me.Owner, FrmSituazioneAssegni).Filtra()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiornamento del pagamento e del saldo documento." & vbCrLf & ex.Message, "Modifica pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
            bitModificaRiuscita = False
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the panel colour and label in step with the checkbox after each user click.
    ''' </summary>
    Private Sub opzRataSaldata_Click(sender As Object, e As EventArgs) Handles opzRataSaldata.Click
        ImpostaSaldatoNonSaldato()
    End Sub

    ''' <summary>
    ''' Uses the same colour and text rule as Load: green and "Saldata" when checked, salmon and
    ''' "Non Saldata" otherwise.
    ''' </summary>
    Public Sub ImpostaSaldatoNonSaldato()
        If opzRataSaldata.Checked = True Then
            panInfoStatoPagamRata.BackColor = Color.LightGreen
            opzRataSaldata.Text = "Saldata"
        Else
            panInfoStatoPagamRata.BackColor = Color.Salmon
            opzRataSaldata.Text = "Non Saldata"
        End If
    End Sub


    ''' <summary>
    ''' Unlocks the date, account and method only while shared values are requested. Locking them
    ''' again makes each installment's stored values apply.
    ''' </summary>
    Private Sub opzDataPagMultipli_Click(sender As Object, e As EventArgs) Handles opzDataPagMultipli.Click
        If opzDataPagMultipli.Checked = True Then
            dteDataPagamento.Enabled = True
            cmbAccreditoIn.Enabled = True
            cmbTipoPagamento.Enabled = True

            ' Fills an empty method with "Non definito" so the required-field check in the confirm
            ' path can pass.
            If VerificaLunghezzaNulla.Len2(cmbTipoPagamento.Text) = 0 Then
                cmbTipoPagamento.Text = "Non definito"
            End If
        Else
            dteDataPagamento.Enabled = False
            cmbAccreditoIn.Enabled = False
            cmbTipoPagamento.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on user choices, so programmatic Text changes in
    ''' ImpostaPerSingoloPagamento are handled there instead. Leaving a cheque method clears the
    ''' cashed flag but not the deposit date mask.
    ''' </summary>
    Private Sub cmbTipoPagamento_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipoPagamento.SelectionChangeCommitted
        If cmbTipoPagamento.Text = "Assegno" Or cmbTipoPagamento.Text = "Assegno circolare" Then
            panStatoAssegni.Enabled = True
            panStatoAssegni.BackColor = Color.LightGreen
        Else
            panStatoAssegni.Enabled = False
            panStatoAssegni.BackColor = Color.Transparent
            chkAssegnoIncassato.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The 17-pixel picker works as a calendar button beside the mask; the chosen date is copied
    ''' into the mask as a date only.
    ''' </summary>
    Private Sub dteDataversAssegni_ValueChanged(sender As Object, e As EventArgs) Handles dteDataversAssegni.ValueChanged
        Mod_SqlDataHelper.ImpostaMaskedDateSicura(txtDataVersAssegno, dteDataversAssegni.Value.Date)
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Closes without writing anything.
    ''' </summary>
    Private Sub btnAnnulla_Click_1(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the inputs, then confirms the single installment or loops over the selection. The
    ''' loop stops at the first failure; installments already processed stay written and the dialog
    ''' stays open. The dialog closes only when every installment succeeds.
    ''' </summary>
    Private Sub btnConfermaPagato_Click(sender As Object, e As EventArgs) Handles btnConfermaPagato.Click
        Try
            Dim intconta As Integer = CollectionPagSelect.Count

            If intconta = 0 Then
                MessageBox.Show("Non risultano pagamenti da aggiornare.", "Conferma pagamento", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Account and method are required only when on-screen values are used. In multi mode
            ' with the option unchecked, each installment's stored values apply instead.
            If intconta = 1 OrElse opzDataPagMultipli.Checked Then
                If VerificaLunghezzaNulla.Len2(cmbAccreditoIn.Text) = 0 Then
                    MessageBox.Show("Selezionare l'Accredito in conto", "Campo obbligatorio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                If VerificaLunghezzaNulla.Len2(cmbTipoPagamento.Text) = 0 Then
                    MessageBox.Show("Selezionare il tipo di pagamento", "Campo obbligatorio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            Dim bitImpostaStatoPag As Boolean = opzRataSaldata.Checked

            ' Marking as unpaid deletes detail rows in _ConfermaPagato, so the user must agree
            ' first.
            If bitImpostaStatoPag = False AndAlso MessageBox.Show("Eventuali pagamenti parziali verranno eliminati. Procedere comunque?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If

            ' The picker date is required even when due dates will be used. _ConfermaPagato uses
            ' this value only for a provisional year.
            Dim dataPagamento As Date? = Mod_SqlDataHelper.DataDaDateTimePicker(dteDataPagamento)
            If dataPagamento Is Nothing Then
                MessageBox.Show("La data di pagamento non è valida.", "Conferma pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim dtDataPag As Date = dataPagamento.Value.Date

            ' Single mode relies on _intIDpag and intIDDoc set by ImpostaPerSingoloPagamento.
            If intconta = 1 Then
                If Not _ConfermaPagato(_intIDpag, intIDDoc, bitImpostaStatoPag, dtDataPag) Then
                    Exit Sub
                End If
            Else
                ProgressBar1.Visible = True
                ProgressBar1.Minimum = 0
                ProgressBar1.Value = ProgressBar1.Minimum
                ProgressBar1.Maximum = intconta

                Dim intProgress As Integer = 0

                ' The progress maximum equals the item count and advances only after each success.
                ' With 4 items and a failure on the third, the bar stops at 2, items 1 and 2 are
                ' written, and the dialog stays open.
                For Each intIDPagamento In CollectionPagSelect
                    _intIDpag = Mod_SqlDataHelper.DbInteger(intIDPagamento)
                    If _intIDpag = 0 Then
                        MessageBox.Show("È stato rilevato un ID pagamento non valido.", "Conferma pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    ' The document is re-read for each ID, because intIDDoc from the setup method
                    ' belongs to one installment only. A result of 0 means no row was found.
                    intIDDoc = VariabiliGlobali.cl._sqlScalar_int($"SELECT IDDocumento FROM TabPagamenti WHERE IDPagamento = {_intIDpag}", Nothing)
                    If intIDDoc = 0 Then
                        MessageBox.Show("Documento non trovato per il pagamento ID " & _intIDpag & ".", "Conferma pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    If Not _ConfermaPagato(_intIDpag, intIDDoc, bitImpostaStatoPag, dtDataPag) Then
                        Exit Sub
                    End If

                    intProgress += 1
                    ProgressBar1.Value = intProgress
                Next

                MessageBox.Show("Aggiornamento eseguito!", "Conferma pagamento", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Errore durante la conferma dello stato di pagamento." & vbCrLf & ex.Message, "Conferma pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True without writing when the stored Saldato already equals the requested state.
    ''' Otherwise it branches on whether partial-payment detail rows exist. It returns False after
    ''' showing a message on invalid input or an exception.
    ''' </summary>
    Private Function _ConfermaPagato(intIDPag As Integer, intIDDoc As Integer, bitImpostaStatoPag As Boolean, dataOperazione As DateTime) As Boolean
        Try
            Dim intRowsPagDett As Integer
            Dim strAccreditoIn As String
            Dim dtDataPagamento As Date? = Nothing
            Dim dtDataVersAssegno As Date? = Nothing
            Dim bitAssegnoincassato As Boolean
            Dim strTipoPagamento As String

            ' Provisional year; it is overwritten once the real payment date is known.
            intAnnoDocumento = dataOperazione.Year
            bitModificaRiuscita = True

            ' The combo values are the defaults; the multi-selection branches below may replace
            ' them.
            strAccreditoIn = Trim(cmbAccreditoIn.Text)
            strTipoPagamento = Trim(cmbTipoPagamento.Text)

            If VariabiliGlobali.cl.sqlScalar_bit($"SELECT Saldato FROM TabPagamenti WHERE IDPagamento = {intIDPag}") <> bitImpostaStatoPag Then
                Dim sql As String = $"SELECT COUNT(*) AS contaRighe FROM TabPagamentiDettagli WHERE IDDocumento = {intIDDoc} And IDPagamento = {intIDPag}"
                intRowsPagDett = VariabiliGlobali.cl._sqlScalar_int(sql, Nothing)

                ' With partial payments present, marking as paid settles the remaining amount
                ' here, and marking as unpaid deletes the details and hands over to
                ' Modificapagamento.
                If intRowsPagDett > 0 Then
                    If bitImpostaStatoPag Then
                        dtDataPagamento = Mod_SqlDataHelper.DataDaDateTimePicker(dteDataPagamento)

                        ' In a multi-selection the source depends on the option: unchecked uses
                        ' the stored account, method and due date, checked revalidates and uses
                        ' the on-screen values. Single mode keeps the picker and combo values.
                        If CollectionPagSelect.Count > 1 Then
                            If opzDataPagMultipli.Checked = False Then
                                Dim dsPag As DataSet = VariabiliGlobali.cl._DataSet($"SELECT AccreditoIn, TipoPagamento, DataScadenzaRata FROM TabPagamenti WHERE IDPagamento = {intIDPag}", "TabPagamenti")
                                If dsPag Is Nothing OrElse dsPag.Tables.Count = 0 OrElse dsPag.Tables(0).Rows.Count = 0 Then
                                    MessageBox.Show("Pagamento non trovato oppure non più disponibile.", "Conferma pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return False
                                End If

                                With dsPag.Tables(0).Rows(0)
                                    strAccreditoIn = Mod_SqlDataHelper.SafeText(.Item("AccreditoIn")).Trim()
                                    strTipoPagamento = Mod_SqlDataHelper.SafeText(.Item("TipoPagamento")).Trim()
                                    dtDataPagamento = Mod_SqlDataHelper.ToNullableDate(.Item("DataScadenzaRata"))
                                End With
                            Else
                                If VerificaLunghezzaNulla.Len2(cmbAccreditoIn.Text) = 0 Then
                                    MessageBox.Show("Selezionare l'Accredito in conto", "Campo obbligatorio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If

                                If VerificaLunghezzaNulla.Len2(cmbTipoPagamento.Text) = 0 Then
                                    MessageBox.Show("Selezionare Il tipo di Pagamento", "Campo obbligatorio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If

                                dtDataPagamento = Mod_SqlDataHelper.DataDaDateTimePicker(dteDataPagamento)
                                strTipoPagamento = Trim(cmbTipoPagamento.Text)
                                strAccreditoIn = Trim(cmbAccreditoIn.Text)
                            End If
                        End If

                        If dtDataPagamento Is Nothing Then
                            MessageBox.Show("La data di pagamento non è valida per il pagamento ID " & intIDPag & ".", "Conferma pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If

                        intAnnoDocumento = dtDataPagamento.Value.Year
                        ' Detail description such as "Saldo / Bonifico", built from the chosen
                        ' method.
                        Dim strCausaleStorno As String = "Saldo / " & strTipoPagamento
                        Dim dtDatOpera As Date = dtDataPagamento.Value.Date
                        ' The residual is read before the detail row is written, so the detail
                        ' records the amount still owed. For example, an installment of 1000 with
                        ' 400 already paid gives a residual of 600, which is recorded as a 600
                        ' detail. The installment then shows 1000 paid and 0 residual.
                        Dim decImportoResiduo As Decimal = VariabiliGlobali.cl._sqlScalar_dec($"SELECT ImportoResiduo FROM TabPagamenti WHERE IDPagamento = {intIDPag}")
                        Dim intIDpagDett As Integer = ModSQL_TabPagamenti.Ins_TabPagamentiDettagliPerSaldo(intIDPag, dtDatOpera, strCausaleStorno, decImportoResiduo, intIDDoc)
                        Dim decRataSaldata As Decimal = VariabiliGlobali.cl._sqlScalar_dec($"SELECT ImportoRata FROM TabPagamenti WHERE IDPagamento = {intIDPag} AND IDDocumento = {intIDDoc}")

                        VariabiliGlobali.cl.UpdateQuery("UPDATE TabPagamenti 
                                SET Saldato = @Saldato, DataPagamento = @DataPagamento, AccreditoIn = @AccreditoIn, TipoPagamento = @TipoPagamento,
                                ImportoSaldato = @ImportoSaldato, ImportoResiduo = @ImportoResiduo 
                                WHERE IDPagamento = @IDPagamento AND IDDocumento = @IDDocumento", New Dictionary(Of String, Object) From {{"@Saldato", bitImpostaStatoPag}, {"@DataPagamento", Mod_SqlDataHelper.DbDateValue(dtDataPagamento)}, {"@AccreditoIn", strAccreditoIn}, {"@ImportoSaldato", decRataSaldata}, {"@ImportoResiduo", 0}, {"@TipoPagamento", strTipoPagamento}, {"@IDDocumento", intIDDoc}, {"@IDPagamento", intIDPag}})

                        ' Recomputes the document totals as Modificapagamento does, and sets the
                        ' payment date as its saldo date only when the document ends up paid.
                        Dim dsDocPag As DataSet = ModSQL_TabPagamenti.SQL_DSTabPagamenti("AND IDPagamento = " & intIDPag, Nothing)
                        Dim decImportoDocumento As Decimal = Mod_SqlDataHelper.DbDecimal(dsDocPag.Tables(0).Rows(0).Item("ImportoDocumento"))
                        Modulo_AggiornaSaldoTotali.SQL_AggiornaTotaleSaldatoNeiDoc(Mod_SqlDataHelper.DbInteger(dsDocPag.Tables(0).Rows(0).Item("TipoDocumento")), intIDDoc, decImportoDocumento)
                        If VariabiliGlobali.cl.sqlScalar_bit("SELECT Pagato FROM TabDocumenti WHERE IDDocumento = " & intIDDoc) = True Then
                            Modulo_AggiornaSaldoTotali.SQL_AggiornaDataSaldoTotNeiDoc(intIDDoc, decImportoDocumento, dtDataPagamento.Value)
                        End If

                        ' The journal entry is linked to the new detail row and carries the
                        ' residual amount, not the full installment.
                        ModSQL_TabPrimaNotaContabile.InsPrimaNota(intIDPag, intIDpagDett, decImportoResiduo, intIDDoc, dtDataPagamento.Value)
                    Else
                        ' Details and journal rows go first. Modificapagamento then writes the
                        ' unpaid state and recomputes the totals.
                        dtDataPagamento = Nothing
                        VariabiliGlobali.cl._sql_comando($"DELETE FROM TabPagamentiDettagli WHERE IDPagamento = {intIDPag} AND IDDocumento = {intIDDoc}", "")
                        VariabiliGlobali.cl._sql_comando($"DELETE FROM TabPrimaNotaContabile WHERE IDPagamento = {intIDPag} AND IDDocumento = {intIDDoc}", "")
                        Modificapagamento(intIDPag, bitImpostaStatoPag, strAccreditoIn, dtDataPagamento, strTipoPagamento)
                    End If
                ElseIf intRowsPagDett = 0 Then
                    If bitImpostaStatoPag Then
                        dtDataPagamento = Mod_SqlDataHelper.DataDaDateTimePicker(dteDataPagamento)
                        If dtDataPagamento Is Nothing Then
                            MessageBox.Show("La data di pagamento non è valida.", "Conferma pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If
                        Modificapagamento(intIDPag, bitImpostaStatoPag, strAccreditoIn, dtDataPagamento, strTipoPagamento)
                    Else
                        ' Journal rows are deleted here before Modificapagamento, which then finds
                        ' no row to delete and makes no journal change.
                        dtDataPagamento = Nothing
                        VariabiliGlobali.cl._sql_comando($"DELETE FROM TabPrimaNotaContabile WHERE IDPagamento = {intIDPag} AND IDDocumento = {intIDDoc}", "")
                        Modificapagamento(intIDPag, bitImpostaStatoPag, strAccreditoIn, dtDataPagamento, strTipoPagamento)
                    End If
                End If
            End If

            Return bitModificaRiuscita
        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiornamento del pagamento ID " & intIDPag & "." & vbCrLf & ex.Message, "Conferma pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Uses the same mapping as the chain in Modificapagamento. Type 2 is resolved through the four
    ''' invoice codes, and any other code gives an empty string; every other type comes from
    ''' DSFiltraDescrDocumento.
    ''' </summary>
    Private Function NomeDocumento(intTipoDocumento As Integer, strTipoFatt As String) As String
        Dim strTipoDoc As String = ""
        If intTipoDocumento = 2 Then
            If strTipoFatt = "FIMM" Then
                strTipoDoc = "Fattura Immediata"
            ElseIf strTipoFatt = "FACC" Then
                strTipoDoc = "Fattura Accompagnatoria"
            ElseIf strTipoFatt = "FPRO" Then
                strTipoDoc = "Fattura Proforma"
            ElseIf strTipoFatt = "FNDA" Then
                strTipoDoc = "Fattura Nota di Addebito"
            End If
        Else
            strTipoDoc = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intTipoDocumento)
        End If
        Return strTipoDoc
    End Function


End Class
