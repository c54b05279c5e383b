Partial Public Class Form_RegNCreditoForn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the edited credit note in a fixed order: check the rows and the dates, settle the
    ''' payment-schedule choice, read the totals from the form, rewrite the header, rows, payments
    ''' and accounting entries, then refresh the owner form. Every early Exit Sub comes before the
    ''' first database write, so leaving there changes nothing stored.
    ''' </summary>
    Sub ModificaDoc(intIDDoc As Integer)

        ' A note with no detail rows is refused before any check or write.
        If dgDettagli.RowCount = 0 Then
            MessageBox.Show("Non sono presenti i dettagli del documento! Impossibile salvare!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Only the date part is kept. DataDocumento is later used for the year, the description
        ' text and the new saved registration date.
        DataDocumento = dteDataRegDoc.Value.Date

        ' Nullable so it can be compared with _dataDocumentoFornitoreOriginale, which may hold no
        ' value.
        Dim datData2 As Date? = dteDataFattura.Value.Date

        '****************************
        'la data di registrazione non può essere inferiore alla data dell'ultimo documento registrato.
        If Not ConfermaCambioAnnoRegistrazione(DataDocumento) Then Exit Sub
        '****************************

        If VerificaEsistNumDoc() = True Then Exit Sub

        ' ********************************************************************************************************
        ' VERIFICA DELLE RATE ED AGGIORNAMENTO - Se la DATA DEL FORNITORE è variata senza modificare 
        ' la data di registrazione del documento, poichè la data di scadenza potrebbe essere basata
        ' sulla data del fornitore, viene effettuata la domanda se aggiornare o meno le rate!
        ' ********************************************************************************************************
        Dim bitDataFornitoreVariata As Boolean
        ' The supplier date counts as changed only when both values exist and their dates differ.
        ' For example, a note loaded with 10/03 and saved with 12/03 counts as changed.
        If _dataDocumentoFornitoreOriginale.HasValue AndAlso datData2.HasValue Then
            bitDataFornitoreVariata = (_dataDocumentoFornitoreOriginale.Value.Date <> datData2.Value.Date)
        Else
            ' If either date is missing the code cannot compare them, so it treats the date as
            ' changed and asks the schedule question.
            bitDataFornitoreVariata = True
        End If

        ' Cleared on every save so that an answer from an earlier save is never reused. After the
        ' dialog closes, the field is read to pick the branch below.
        _ChooseAggRate = Nothing
        ' The dialog also appears when lblNotaRate shows any text, even if the supplier date is
        ' unchanged.
        If bitDataFornitoreVariata OrElse VerificaLunghezzaNulla.Len2(lblNotaRate.Text) > 0 Then
            Dim frmScelta = New frmMsgAggRate With {
                .Owner = Me,
                .frmName = Me.Name
            }
            ' Modal, with this form as Owner. After it closes, the value of _ChooseAggRate decides
            ' which of the three branches runs.
            frmScelta.ShowDialog()
        End If

        ' "AggRateSalvaDoc" regenerates the schedule, "NoAggRateSalvaDoc" keeps it, and Nothing
        ' asks a plain save question. Because VB's = treats an empty string like Nothing, an empty
        ' answer also takes the question branch; any other text skips all three and saves without
        ' asking.
        If _ChooseAggRate = "AggRateSalvaDoc" Then
            ' ********************************************************************************************************
            ' Prima di aggiornare le rate si verifica che non ci siano pagamenti protetti. 
            ' Se ci sono non si fa più l'aggiornamento delle rate.
            ' ********************************************************************************************************
            If PagamentiProtettiPresenti(intIDDoc) = True Then
                ' If protected payments exist, the choice is switched to the keep-schedule branch.
                ' The note is still saved, with its stored instalments unchanged.
                MessageBox.Show("Le scadenze non possono essere rigenerate perché esistono pagamenti saldati, parzialmente saldati, bloccati, già pagati oppure associati a Ri.Ba.
Il documento verrà salvato conservando le scadenze esistenti.", My.Application.Info.Title,
                                      MessageBoxButtons.OK, MessageBoxIcon.Information)
                _ChooseAggRate = "NoAggRateSalvaDoc"
            Else
                ' Rebuilds the instalments before saving, so that ScriviNeiPagamenti further down
                ' writes the new schedule.
                InserisciRateInCollectionDaPulsante(True)
            End If
        ElseIf _ChooseAggRate = "NoAggRateSalvaDoc" Then
            ' Non fa niente, in questo caso il documento viene salvato lasciando
            ' inalterate le scadenze che sono già state memorizzate al variare
            ' della Modalità di pagamento. 
        ElseIf _ChooseAggRate = Nothing Then
            ' Nel caso in cui non sia stata fatta la scelta sulle rate
            ' si mostra il messaggio di conferma del salvataggio.        
            If Mod_CreaFileConfig._bitSalvaMOdificheDocNoConfirmAllaChiusura(intTipoDocumento) = True Then
            Else
                ' Answering No ends the method with nothing written.
                If MessageBox.Show("Salvare eventuali modifiche apportate al documento?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Else
                    Exit Sub
                End If
            End If
        End If

        '****************************
        Dim datdataSaldoDocumento As Date? = Nothing
        ' Reads the settlement date into datdataSaldoDocumento. If that fails, the save stops
        ' here, still before any write. The date is used only in the last database step.
        If Not TryLeggiDataSaldoDocumento(datdataSaldoDocumento) Then
            Exit Sub
        End If

        ' The document year always follows the registration date in effect at save time.
        intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)

        Dim intIDFornitore As Integer
        Dim strPREDOC, strNUMDOC As String

        ' txtIDFornitore must hold a whole number, because Convert.ToInt32 throws on empty or
        ' non-numeric text.
        intIDFornitore = Convert.ToInt32(txtIDFornitore.Text)

        ImpostaRitAccTrue_False()

        Dim sglPercRitAcconto, sglPercRitAccSuImp As Single

        ' An empty withholding percentage is saved as 0.
        If VerificaLunghezzaNulla.Len2(txtPercRitAcconto.Text) = 0 Then
            sglPercRitAcconto = 0
        Else
            sglPercRitAcconto = Convert.ToSingle(txtPercRitAcconto.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtPercRitAccSuImp.Text) = 0 Then
            ' An empty percentage for the taxable share defaults to 100, not 0.
            sglPercRitAccSuImp = 100
        Else
            sglPercRitAccSuImp = Convert.ToSingle(txtPercRitAccSuImp.Text)
        End If

        Dim cur_NET_To_PAY, cur_G_TOT_DOC, cur_TOT_IVA As Decimal

        If VerificaLunghezzaNulla.Len2(txtNettoAPagare.Text) = 0 Then
            cur_NET_To_PAY = 0
        Else
            cur_NET_To_PAY = Convert.ToDecimal(txtNettoAPagare.Text)
        End If

        'ID MODALITA PAGAMENTO
        Dim intIDTipoPagamento As Integer
        If VerificaLunghezzaNulla.Len2(cmbPagamento.Text) = 0 Then
            intIDTipoPagamento = 0
        Else
            ' The ID comes from SelectedValue, but the emptiness test is on the visible text, so a
            ' blank combo gives ID 0.
            intIDTipoPagamento = Convert.ToInt32(cmbPagamento.SelectedValue)
        End If

        If VerificaLunghezzaNulla.Len2(txtTotIvato.Text) = 0 Then
            cur_G_TOT_DOC = 0
        Else
            cur_G_TOT_DOC = Convert.ToDecimal(txtTotIvato.Text)
        End If

        Dim curTotImponibile As Decimal
        If VerificaLunghezzaNulla.Len2(txtTotImponibile.Text) = 0 Then
            curTotImponibile = 0
        Else
            curTotImponibile = Convert.ToDecimal(txtTotImponibile.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtTotIVA.Text) = 0 Then
            cur_TOT_IVA = 0
        Else
            cur_TOT_IVA = Convert.ToDecimal(txtTotIVA.Text)
        End If

        Dim curImportoAcconto As Decimal
        If VerificaLunghezzaNulla.Len2(txtAcconto.Text) = 0 Then
            curImportoAcconto = Convert.ToDecimal(0)
        Else
            curImportoAcconto = Convert.ToDecimal(txtAcconto.Text)
        End If


        'ID TIPOLOGIA SOGGETTO
        Dim intIDTipoSogg As Integer
        If VerificaLunghezzaNulla.Len2(txtIDTipologiaSoggetto.Text) = 0 Then
            intIDTipoSogg = 0
        Else
            intIDTipoSogg = Convert.ToInt32(txtIDTipologiaSoggetto.Text)
        End If

        'ID TIPO CONTATTO
        Dim intTipoContatto As Integer
        If VerificaLunghezzaNulla.Len2(txtTipoContatto.Text) = 0 Then
            intTipoContatto = 0
        Else
            intTipoContatto = Convert.ToInt32(txtTipoContatto.Text)
        End If

        'PREDOC 
        If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
            ' An empty prefix is stored as Nothing. The number sent as strNUMDOC is the number
            ' followed by the trimmed prefix: "15" with prefix "A" gives "15A", and "15" with no
            ' prefix stays "15".
            strPREDOC = Nothing
        Else
            strPREDOC = Trim(cmbNr2.Text)
        End If

        'NUMDOC
        strNUMDOC = Trim(txtNumDoc.Text) & Trim(strPREDOC)

        'NUMFATT
        Dim stNumDocumento As String = Trim(txtNumFatt.Text)

        'LNSALDARE
        Dim curLNSALDARE As Decimal = Convert.ToDecimal(txtDaSaldare.Text)

        'FLINCASSO
        Dim bitSTATOPAG As Boolean
        ' The note is marked paid only when the amount still to settle is exactly zero. For
        ' example, "0,00" gives paid and "0,01" gives unpaid.
        If curLNSALDARE = 0 Then
            bitSTATOPAG = True
        Else
            bitSTATOPAG = False
        End If

        ' The form's option button is updated to match before the value is saved.
        opzPagato.Checked = bitSTATOPAG

        'NOMIN        
        Dim strNOMIN As String = Trim(txtNomInModifica.Text)

        ' elementi che preseleziono ma che possono essere comunque modificati nell'inserimento dei dettaglio fattura
        Dim curPrezzoUnitario As Decimal = 0
        ' These line-level values are fixed blanks and zeros passed to SQL_ModificaDoc. The real
        ' detail rows are written separately by ScriviNeiDetaagli.
        Dim CODART As String = ""
        Dim DESCR As String = ""

        Dim intQT As Decimal = 0

        Dim curImportoRiga As Decimal = 0

        Dim strUM As String = 0

        Dim strIVA As String = ""
        Dim curAliquotaIVA As Decimal = 0
        Dim curImportoIva As Decimal = 0

        ' Converted from the text box, with empty text read as 0. The same value is then subtracted
        ' from the grand total, replacing the net to pay read from txtNettoAPagare. For example,
        ' 1220 minus 200 gives 1020.
        Dim curDO_RIGA_IA As Decimal = If(VerificaLunghezzaNulla.Len2(txtRitAccontoSuImp.Text) = 0, 0D, Convert.ToDecimal(txtRitAccontoSuImp.Text))

        Dim curDO_RIGA_SOC As Decimal = 0

        Dim curDO_RIGA_SIA As Decimal = 0

        ' txtSaldato and txtDaSaldare are converted without an emptiness check, so they must hold
        ' numbers.
        Dim curSaldato_ModPag As Decimal = Convert.ToDecimal(txtSaldato.Text)

        Dim intTipoSelezionePeriodo As New Integer

        '*********************************************************************************
        cur_NET_To_PAY = cur_G_TOT_DOC - curDO_RIGA_IA

        ' The wait cursor and the Attendere form stay up until the refresh steps near the end,
        ' where both are restored.
        Me.Cursor = Cursors.WaitCursor
        Attendere.Show()


        '********************************************************************************************
        'salva le stringhe della descrizione primanota
        '********************************************************************************************

        Dim StringaDoc As String = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intTipoDocumento)

        ' The text is built from the document-type description, the supplier number, the supplier
        ' name, the supplier date, the registration number and the registration date.
        ' ScriviNeiPagamenti uses it for the payment and accounting entries.
        Dim strDescrPrimaNota As String = StringaDoc & " N° " & Trim(txtNumFatt.Text) & " (" & Trim(txtNomInModifica.Text) & ") " &
                     " del " & dteDataFattura.Text & " - Reg. Doc. N. " & txtNumDoc.Text & " effettuato il " & dteDataRegDoc.Text

        '********************************************************************************************

        Dim strIDEseguitoDa As String = Trim(Mod_CreaFileConfig._IdentificativoCASSA())

        ' The category is looked up from the supplier ID and stored with the document header.
        Dim intIDCategoriaAlClienteAlRegistroDocumento As Integer = Mod_FunzioniSQL.SQL_RecuperaIDCategoriaCliente(intIDFornitore)

        Dim bitRitAccontoVisibile, bitRitAccontoSuImpVisibile As Boolean

        bitRitAccontoVisibile = False
        bitRitAccontoSuImpVisibile = False

        Dim intIDCartaFidelizzare As Integer = 0

        Dim intIDScadenzarioRiferimento As Integer = 0

        '*************************************
        Dim curImportoIva4 As Decimal = 0
        Dim curPercSpeseTrasporto As Decimal = 0


        '********************************************************************************************
        '*** Variabili del salvataggio campi del PIE fattura 
        '********************************************************************************************
        Dim strLibero1 As String = Trim(txtLibero1.Text)
        Dim strLibero2 As String = Trim(txtLibero2.Text)
        Dim strLibero3 As String = Trim(txtLibero3.Text)
        Dim intIDProgetto As Integer = 0

        Dim txt As String = Mod_SqlDataHelper.DataPerDescrizione(datData2)
        Dim dataoggi = Mod_SqlDataHelper.DataPerDescrizione(DataDocumento)

        ' *** memorizzo la data di DocSuccessivo nella tabtestatfattimm
        ' *** lettura del documento successivo della stessa tipologia del documento
        Dim dat_DocSuccess As Date? = Nothing
        ' Left as Nothing in the header update. The settlement date read earlier is stored
        ' afterwards by SQL_AggiornaDataSaldoTotNeiDoc.
        Dim dat_DataSaldoDoc As Date? = Nothing
        Dim strDESTINATARIO_DATI As String = ""


        ' Rewrites the document header from the values gathered above. The arguments are
        ' positional, so the order must match the parameter list exactly. Empty strings, zeros and
        ' False fill fields that this screen does not edit.
        ModSQL_AggDocumenti.SQL_ModificaDoc(intIDDoc, intTipoDocumento, "", intIDFornitore,
                    intTipoContatto, intIDTipoSogg, strNOMIN,
                    strIndirizzo, strCitta, strProvincia, strCAP, strNazione,
                    strPiva, strCF, strRagSoc2, strIndirizzo2, strCitta2,
                    strProvincia2, strCAP2, strNazione2,
                    intTipoSelezionePeriodo, Convert.ToInt32(Trim(txtNumDoc.Text)), strPREDOC,
                    strNUMDOC, intAnnoDocumento, DataDocumento, cmbPagamento.Text, "", "",
                    "", "", "",
                    "", Convert.ToSingle(curPrezzoUnitario), curTotImponibile, cur_TOT_IVA, cur_G_TOT_DOC, cur_NET_To_PAY, "", Trim(txtNotaDescrizione.Text), dat_DataSaldoDoc, CODART, intIDTipoPagamento, intIDUtenteConnesso, 0, DESCR, intQT, curImportoRiga,
                    strIVA, curAliquotaIVA, curImportoIva, sglPercRitAcconto,
                    sglPercRitAccSuImp, Convert.ToSingle(curDO_RIGA_IA), Convert.ToSingle(curDO_RIGA_SOC), Convert.ToSingle(curDO_RIGA_SIA), curSaldato_ModPag, curLNSALDARE, curImportoAcconto,
                                    bitSTATOPAG, stNumDocumento,
                    datData2, strDESTINATARIO_DATI, dat_DocSuccess, strIDEseguitoDa, "", False, intIDCategoriaAlClienteAlRegistroDocumento,
                    bitRitAccontoVisibile, bitRitAccontoSuImpVisibile,
                    intIDCartaFidelizzare, "", 0, intIDScadenzarioRiferimento, 0, curImportoIva4, curPercSpeseTrasporto, opzInsPrzIvato.Checked, strLibero1, strLibero2, strLibero3, intIDProgetto, "")


        '************************************************************************************
        'CANCELLA EVENTUALI PAGAMENTI NELLA TabRegFatturaPagamenti_Dettaglio
        '************************************************************************************

        ModSQLTabRegFatturaPagamenti.SQL_DeleteInTabRegFatturaPagamenti_Dettaglio(intIDDoc)

        '*************************
        'qui deve reinserire i percorsi
        'prima deve cancellare tutto x evitare che si possano avere dei doppioni
        ScriviNeiDettagli(intIDDoc)

        ' All payments for this document ID and type are deleted, together with their accounting
        ' entries, before ScriviNeiPagamenti writes them again. Without this step each save would
        ' add a second copy of the schedule.
        ModSQL_TabPagamenti.SQL_EliminaPagamento(" AND IDDocumento = '" & intIDDoc &
                                                                         "' AND TipoDocumento = '" & intTipoDocumento & "'")

        '********************************************************************************************
        'cancella i pagamenti nella primaNotaContabile
        '********************************************************************************************
        ModSQL_TabPrimaNotaContabile.SQL_DeleteInTabPrimaNotaCont(0, Nothing,
                    intIDDoc, intTipoDocumento)

        '*********************************************************************************

        ScriviNeiPagamenti(intIDDoc, strDescrPrimaNota)

        '*********************************************************************************
        ' memorizzazione data pagamento - controllo sull'archivio documenti
        Modulo_AggiornaSaldoTotali.SQL_AggiornaDataSaldoTotNeiDoc(intIDDoc, cur_NET_To_PAY, datdataSaldoDocumento)


        '************************************************

        Try
            ' The owner is refreshed only when ArchivioDocumenti is open, and the cast assumes
            ' that form is the owner. Any error in this refresh is caught and ignored, so the save
            ' still counts as complete.
            If ModuloFormAperti.VerificaFormAperto("ArchivioDocumenti") = True Then
                CType(Me.Owner, ArchivioDocumenti).AggiornaRigaModificata()
            End If
        Catch ex As Exception
        End Try


        ' Owners named SituazionePagamenti or Form_RiepilogoSaldo reload their filtered lists. Any
        ' other owner is not refreshed.
        Select Case Me.Owner.Name
            Case "SituazionePagamenti"
                CType(Me.Owner, SituazionePagamenti).Filtra()
            Case "Form_RiepilogoSaldo"
                CType(Me.Owner, Form_RiepilogoSaldo).filtra()
        End Select

        Me.Cursor = Cursors.Default
        Attendere.Close()

        MessageBox.Show("Il documento è stato modificato correttamente!")

        ' After the first save the form stays in edit mode. Later clicks modify the document, the
        ' attachment export flags are written at once, and the date validation no longer assigns a
        ' new number.
        Registra = False
        btnRegistra.Text = "Modifica"

        ' The saved dates become the new baseline, so the next save asks about the schedule again
        ' only if the supplier date changes or lblNotaRate has text.
        _dataRegistrazioneOriginale = DataDocumento
        _dataDocumentoFornitoreOriginale = datData2

    End Sub

    ''' <summary>
    ''' Allows only digits, backspace, control code 24 and a single decimal comma. "." is turned
    ''' into a comma, so typing 12.5 shows "12,5". The other four amount handlers below repeat this
    ''' logic exactly, so a change here must be made in all five.
    ''' </summary>
    Private Sub txtTotImponibile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotImponibile.KeyPress
        Dim codice As Short
        codice = Asc(e.KeyChar)

        ' ASCII codes 48 to 57 are the digits. Any other code below 48 is cleared unless it is 24,
        ' 8, "." or ",". Everything above 57, including letters, is cleared by the next branch.
        If codice < 48 And codice <> 24 And codice <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            codice = 0
        ElseIf codice > 57 Then
            codice = 0
        End If
        If e.KeyChar = "." Then
            ' 44 is the comma, so any point is treated as a comma from here on.
            codice = 44
        End If
        ' A comma cannot be the first character typed.
        If txtTotImponibile.TextLength = 0 And codice = 44 Then
            codice = 0
        End If
        ' A second comma is rejected once the text already has one after its first character.
        If codice = 44 And txtTotImponibile.Text.IndexOf(",") > 0 Then
            codice = 0
        End If
        ' Writing character 0 back into KeyChar is how a rejected key is dropped. Accepted keys
        ' are written back unchanged, or as a comma if a point was typed.
        e.KeyChar = Chr(codice)
    End Sub

    ''' <summary>
    ''' Same digit-and-comma filter as txtTotImponibile_KeyPress, applied to the VAT total.
    ''' </summary>
    Private Sub txtTotIVA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotIVA.KeyPress
        Dim codice As Short
        codice = Asc(e.KeyChar)

        If codice < 48 And codice <> 24 And codice <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            codice = 0
        ElseIf codice > 57 Then
            codice = 0
        End If
        If e.KeyChar = "." Then
            codice = 44
        End If
        If txtTotIVA.TextLength = 0 And codice = 44 Then
            codice = 0
        End If
        If codice = 44 And txtTotIVA.Text.IndexOf(",") > 0 Then
            codice = 0
        End If
        e.KeyChar = Chr(codice)
    End Sub

    ''' <summary>
    ''' Same filter, applied to the grand total that ModificaDoc uses to compute the net to pay.
    ''' </summary>
    Private Sub txtTotIvato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotIvato.KeyPress
        Dim codice As Short
        codice = Asc(e.KeyChar)

        If codice < 48 And codice <> 24 And codice <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            codice = 0
        ElseIf codice > 57 Then
            codice = 0
        End If
        If e.KeyChar = "." Then
            codice = 44
        End If
        If txtTotIvato.TextLength = 0 And codice = 44 Then
            codice = 0
        End If
        If codice = 44 And txtTotIvato.Text.IndexOf(",") > 0 Then
            codice = 0
        End If
        e.KeyChar = Chr(codice)
    End Sub

    ''' <summary>
    ''' Same filter. This field's text is used directly as a number in ModificaDoc, for both the
    ''' withholding amount and the net to pay.
    ''' </summary>
    Private Sub txtRitAccontoSuImp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRitAccontoSuImp.KeyPress
        Dim codice As Short
        codice = Asc(e.KeyChar)

        If codice < 48 And codice <> 24 And codice <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            codice = 0
        ElseIf codice > 57 Then
            codice = 0
        End If
        If e.KeyChar = "." Then
            codice = 44
        End If
        If txtRitAccontoSuImp.TextLength = 0 And codice = 44 Then
            codice = 0
        End If
        If codice = 44 And txtRitAccontoSuImp.Text.IndexOf(",") > 0 Then
            codice = 0
        End If
        e.KeyChar = Chr(codice)
    End Sub

    ''' <summary>
    ''' Same filter, applied to the net to pay. ModificaDoc recomputes the net to pay anyway, so the
    ''' value typed here is not the one saved.
    ''' </summary>
    Private Sub txtNettoAPagare_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNettoAPagare.KeyPress
        Dim codice As Short
        codice = Asc(e.KeyChar)

        If codice < 48 And codice <> 24 And codice <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            codice = 0
        ElseIf codice > 57 Then
            codice = 0
        End If
        If e.KeyChar = "." Then
            codice = 44
        End If
        If txtNettoAPagare.TextLength = 0 And codice = 44 Then
            codice = 0
        End If
        If codice = 44 And txtNettoAPagare.Text.IndexOf(",") > 0 Then
            codice = 0
        End If
        e.KeyChar = Chr(codice)
    End Sub

    Private Sub lnkCancellaDataSaldo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkCancellaDataSaldo.LinkClicked
        ' Only clears the text box. The stored settlement date changes only when the document is
        ' saved.
        txtDataSaldoDoc.Text = ""
    End Sub

    Private Sub linkModDataSaldoDoc_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkModDataSaldoDoc.LinkClicked
        Dim frmModDataSaldoDoc As New FrmAggDataSaldoDoc
        Dim strDataSaldoDoc As String
        ' Converted implicitly from txtIDFattura, which must hold a whole number.
        Dim intIDDocumento As Integer = txtIDFattura.Text

        frmModDataSaldoDoc.Owner = Me

        ' "  /  /" is what the masked box shows when empty, and it is passed on as Nothing rather
        ' than as a date.
        If txtDataSaldoDoc.Text = "  /  /" Then
            strDataSaldoDoc = Nothing
        Else
            strDataSaldoDoc = Trim(txtDataSaldoDoc.Text)
        End If


        ' The dialog receives this form, the document ID and the current date text before it is
        ' shown modally.
        frmModDataSaldoDoc.Inizializza(Me, intIDDocumento, strDataSaldoDoc)

        frmModDataSaldoDoc.ShowDialog()

    End Sub


    ''' <summary>
    ''' Keeps intAnnoDocumento in step with the registration date whenever the date control passes
    ''' validation.
    ''' </summary>
    Private Sub dteDataRegDoc_Validated(sender As Object, e As EventArgs) Handles dteDataRegDoc.Validated
        Dim datData As Date = dteDataRegDoc.Value

        intAnnoDocumento = Convert.ToInt32(datData.Year)

        ' Only a new document (Registra True) gets a number proposed for the year, prefix and
        ' type. Here an empty prefix is sent as "", while ModificaDoc sends Nothing.
        If Registra = True Then
            Dim strPREDOC As String
            If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
                strPREDOC = ""

            Else
                strPREDOC = Trim(cmbNr2.Text)
            End If
            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strPREDOC, intTipoDocumento)

        End If
    End Sub


    ''' <summary>
    ''' Returns False, after warning the user, when no payment method is chosen. It also returns
    ''' False when the first instalment row has method ID 0 and is not marked as a down payment.
    ''' Only the first row is checked, and an empty instalment grid passes.
    ''' </summary>
    Public Function TipologiaPagamenti_Inserita() As Boolean
        If VerificaLunghezzaNulla.Len2(cmbPagamento.Text) = 0 Then
            MessageBox.Show("Attenzione!! Non è stata scelta la modalità di pagamento!
Selezionarla dal menù a tendina e rigenerare i pagamenti nella scheda: Scadenze Pagamenti", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            If dgRatePagamenti.RowCount <> 0 Then
                If dgRatePagamenti("dgIDModPagamento", 0).Value = 0 And dgRatePagamenti("dgAcconto", 0).Value = False Then
                    MessageBox.Show("Attenzione!! Non è stata scelta la modalità di pagamento!
Selezionarla dal menù a tendina 
e rigenerare i pagamenti nella scheda: Scadenze Pagamenti.", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If
        End If

    End Function


    '****************************************************************************************
    'Tab File Allegati
    '****************************************************************************************
    Public Sub Tab_FileAllegati(intIDDocumento As Integer)

        ' The grid is cleared first, so calling this again reloads the list without duplicates.
        dgFileAllegati.Rows.Clear()

        Dim Riga As Integer = 0
        ' Only attachments whose table name is 'TabDocumenti' and whose table ID is this document
        ' are loaded.
        Dim tbd As System.Data.DataSet = cl._DataSet("SELECT * FROM TabFileAllegati WHERE IDTabella = '" & intIDDocumento & "' AND NomeTabella = 'TabDocumenti'", "TabFileAllegati")
        For iRiga As Integer = 0 To tbd.Tables(0).Rows.Count - 1


            Dim IDAllegato As Integer = CInt(tbd.Tables(0).Rows(iRiga)("IDallegato"))
            Dim strPERCORSO As String = tbd.Tables(0).Rows(iRiga)("Percorso").ToString
            Dim strNOMEFILE As String = tbd.Tables(0).Rows(iRiga)("NomeFile").ToString
            Dim strNOMETABELLA As String = tbd.Tables(0).Rows(iRiga)("NomeTabella").ToString
            Dim strIDTABELLA As Integer = CInt(tbd.Tables(0).Rows(iRiga)("IDTabella"))

            Dim bitEsportaInFattPA As Boolean
            ' A NULL export flag is shown as unticked.
            If tbd.Tables(0).Rows(iRiga)("EsportaInFattPA") Is System.DBNull.Value Then
                bitEsportaInFattPA = False
            Else
                bitEsportaInFattPA = CBool(tbd.Tables(0).Rows(iRiga)("EsportaInFattPA"))
            End If


            ' The row count is read before Add, so Riga is the index of the row about to be added.
            Riga = dgFileAllegati.RowCount
            dgFileAllegati.Rows.Add()
            dgFileAllegati.Item("col_IDallegato", Riga).Value = IDAllegato

            dgFileAllegati.Item("col_Percorso", Riga).Value = strPERCORSO
            dgFileAllegati.Item("col_NomeFile", Riga).Value = strNOMEFILE
            dgFileAllegati.Item("col_NomeTabella", Riga).Value = strNOMETABELLA
            dgFileAllegati.Item("col_IDTabella", Riga).Value = CInt(strIDTABELLA)
            dgFileAllegati.Item("col_ExpInFattPA", Riga).Value = CBool(bitEsportaInFattPA)

            Riga += 1
        Next iRiga


    End Sub

    ''' <summary>
    ''' A click on the export column flips that attachment's flag. A click on any other column
    ''' previews the file. Any exception ends the handler silently, including the one raised by a
    ''' header click where RowIndex is -1.
    ''' </summary>
    Private Sub dgFileAllegati_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgFileAllegati.CellClick
        Try
            PictureBox1.Visible = False
            WebBrowser1.Visible = True
            ' The preview is reset on every click before the clicked column is examined.
            WebBrowser1.Navigate("")

            If dgFileAllegati.RowCount = 0 Then Exit Sub
            Dim intColSel = dgFileAllegati.CurrentCell.ColumnIndex

            Dim strNomeFile As String, strPathFileName As String

            Dim ColNumber As Integer = FnumCol(dgFileAllegati, "col_ExpInFattPA")
            ' Read before the toggle, so the new value is the opposite of this one.
            Dim bitExpInFattPA As Boolean = dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value
            Dim IDAllegato As Integer = dgFileAllegati("col_IDallegato", e.RowIndex).Value
            If intColSel = ColNumber Then
                'evento in corrispondenza della colonna "col_ExpInFattPA"
                Dim rowIndex As Integer = dgFileAllegati.CurrentRow.Index


                If bitExpInFattPA = False Then
                    dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value = True

                    'memorizza subito l'info se siamo nella modifica del documento
                    'perchè in inserimento nuovo documento saranno spuntati tutti i flag "EsportaInFattPA"
                    If Registra = False Then
                        ' When editing a saved document the flag is written at once. For a new
                        ' document it stays only in the grid.
                        cl.UpdateQuery("UPDATE TabFileAllegati SET [EsportaInFattPA] = 'True' WHERE IDallegato = '" & IDAllegato & "'", Nothing)
                    End If
                Else
                    dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value = False

                    'memorizza subito l'info se siamo nella modifica del documento
                    'perchè in inserimento nuovo documento saranno spuntati tutti i flag "EsportaInFattPA"
                    If Registra = False Then
                        cl.UpdateQuery("UPDATE TabFileAllegati SET [EsportaInFattPA] = 'False' WHERE IDallegato = '" & IDAllegato & "'", Nothing)
                    End If
                End If
            Else
                'apre il file in base all'estensione
                Dim strPERCORSO As String = dgFileAllegati.Item("col_Percorso", e.RowIndex).Value()
                strNomeFile = dgFileAllegati.Item("col_NomeFile", e.RowIndex).Value
                strPathFileName = strPERCORSO & "\" & strNomeFile

                ' Dots are removed and the result is lowercased, so ".PDF" becomes "pdf".
                Dim estensioneFile As String = RicavaEstensioneFileDaPATH_NomeFile(strPERCORSO & "\" & strNomeFile)
                estensioneFile = estensioneFile.Replace(".", "").ToLower

                ' PDF, text and image files open in the embedded browser. Word files and every
                ' other type hide the browser and show the picture box instead.
                If estensioneFile = "pdf" Or estensioneFile = "txt" Or estensioneFile = "jpg" Or
               estensioneFile = "gif" Then
                    AnteprimaFIle(strPathFileName)
                ElseIf estensioneFile = "png" Then
                    AnteprimaFIle(strPathFileName)
                ElseIf estensioneFile = "docx" Or estensioneFile = "doc" Then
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

        End Try

    End Sub

    ''' <summary>
    ''' Navigates only when the path is not empty and the grid has rows. If navigation throws, the
    ''' display falls back to the picture box.
    ''' </summary>
    Sub AnteprimaFIle(strPathFileName As String)
        Try
            If strPathFileName.Length <> 0 Then
                If dgFileAllegati.Rows.Count <> 0 Then
                    WebBrowser1.Navigate(strPathFileName)
                End If
            End If
        Catch ex As Exception
            PictureBox1.Visible = True
            WebBrowser1.Visible = False
            WebBrowser1.Navigate("")
        End Try
    End Sub

    Private Sub btnApriAllegato_Click(sender As Object, e As EventArgs) Handles btnApriAllegato.Click
        If dgFileAllegati.Rows.Count <> 0 Then
            ' Opens the file in the grid's current row, not the row last previewed by a click.
            Dim rowIndex As Integer = dgFileAllegati.CurrentRow.Index

            Dim strNomeFile As String, strPathFileName As String

            Dim strPERCORSO As String = dgFileAllegati.Item("col_Percorso", rowIndex).Value()
            strNomeFile = dgFileAllegati.Item("col_NomeFile", rowIndex).Value
            strPathFileName = strPERCORSO & "\" & strNomeFile

            ApriFileSelezionato(strPathFileName)
        End If
    End Sub

    ''' <summary>
    ''' If the file is missing, the user gets a message and nothing is started. Any error from
    ''' Process.Start is reported as no associated application.
    ''' </summary>
    Sub ApriFileSelezionato(strPathFile As String)
        Try
            If System.IO.File.Exists(strPathFile) = False Then
                MessageBox.Show("Il file nel percorso " & strPathFile & vbCrLf &
                               "non esiste!")
                Exit Sub
            End If

            ' Opens the file with whatever program Windows has for that file type.
            Process.Start(strPathFile)
        Catch
            MessageBox.Show("Nessuna applicazione associata al file specificato")
        End Try
    End Sub

    ''' <summary>
    ''' The selection and saving of the file are handled by SelezionaEInserisciAllegato.
    ''' </summary>
    Private Sub btnInsAllegato_Click(sender As Object, e As EventArgs) Handles btnInsAllegato.Click

        SelezionaEInserisciAllegato()

    End Sub


End Class
