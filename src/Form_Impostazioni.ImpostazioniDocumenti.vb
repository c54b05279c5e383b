Imports ClosedXML.Excel
Imports Zen.Barcode

Partial Public Class Form_Impostazioni
    Inherits Form

    Private Sub btnVisibilitàColonne_Click(sender As Object, e As EventArgs)

        If dgElencoDoc.Rows.Count = 0 Then Exit Sub
        Dim rowT As Integer = dgElencoDoc.CurrentRow.Index
        Dim idTipoDoc As Integer = dgElencoDoc.Item("col_IDTipoDocumento", rowT).Value

        Dim imp As New FrmImpostaCol With {
            .Owner = Me,
            .FormChiamante = Me.Name,
            .intIDTipoDOc = idTipoDoc
        }
        imp.ShowDialog()
        imp.Dispose()

    End Sub

    Private Sub lnk_ImpPredefIntestazione_Click(sender As Object, e As EventArgs) Handles lnk_ImpPredefIntestazione.Click

        If dgElencoDoc.Rows.Count = 0 Then Exit Sub
        Dim rowT As Integer = dgElencoDoc.CurrentRow.Index
        Dim idTipoDoc As Object = dgElencoDoc.Item("col_IDTipoDocumento", rowT).Value

        Select Case idTipoDoc
            Case 1
                'Documento di Trasporto
                txtIntestazioneDocStampa.Text = "Documento di Trasporto"
                _AggIntestStampeDDT("Documento di Trasporto")
            Case 4
                txtIntestazioneDocStampa.Text = "Ordine"
                _AggIntestStampeOrdiniAcq("Ordine")
            Case 5
                txtIntestazioneDocStampa.Text = "Conferma d'Ordine Cliente"
                _AggIntestStampeOrdiniVendita("Conferma d'Ordine Cliente")
            Case 6
                txtIntestazioneDocStampa.Text = "Preventivo"
                _AggIntestStampePrev("Preventivo")
            Case 9
                txtIntestazioneDocStampa.Text = "Ricevuta Fiscale"
                _AggIntestStampeRicFIscale("Ricevuta Fiscale")

        End Select

    End Sub

    Sub PopolaCmbNumSec()

        cmbNr2.Items.Clear()
        cmbNr2.Items.Add("")
        Dim ds As DataSet = SQL_DSTabNumerazSec(Nothing)
        Dim descrNumSec As String
        For c = 0 To ds.Tables(0).Rows.Count - 1
            descrNumSec = ds.Tables(0).Rows(c).Item("Descrizione")
            cmbNr2.Items.Add(descrNumSec)
        Next

    End Sub

    Private Sub btnNumerazDoc_Click(sender As Object, e As EventArgs) Handles btnNumerazDoc.Click

        Try
            intElementoSel = 0
            Dim myComboText As String = cmbNr2.Text 'variabile che contiene il valore inserito dall'utente
            'x mantenere il testo imputato nel caso in cui si esca senza
            'selezionare alcun elemento dal form di scelta

            visNumSec()
            PopolaCmbNumSec()

            If intElementoSel = 0 Or intElementoSel = Nothing Then

                If Len2(myComboText) = 0 Then
                    cmbNr2.Text = Nothing
                Else
                    cmbNr2.Text = myComboText
                End If
            Else
                Dim descrBanca As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabNumerazioneSec WHERE IDNumSec = '" & intElementoSel & "'"))
                cmbNr2.Text = descrBanca
            End If

            If bitAttivaModificaInSkDoc = True Then AggiornaImpostazioniDoc()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub btnNUmFattPA_Click(sender As Object, e As EventArgs) Handles btnNUmFattPA.Click

        Try
            intElementoSel = 0
            Dim myComboText As String = Trim(txtNumFattPA.Text) 'variabile che contiene il valore inserito dall'utente
            'x mantenere il testo imputato nel caso in cui si esca senza
            'selezionare alcun elemento dal form di scelta

            visNumSec()

            If intElementoSel = 0 Or intElementoSel = Nothing Then

                txtNumFattPA.Text = myComboText
                Exit Sub

            Else
                Dim descrNumSec As String = cl.sqlScalar_str("SELECT Descrizione FROM TabNumerazioneSec WHERE IDNumSec = '" & intElementoSel & "'")
                'esco se il valore che ho selezionato e uguale all'ultimo numero di documento impostato
                If descrNumSec = Trim(cmbNr2.Text) And Len2(descrNumSec) <> 0 Then
                    MessageBox.Show("Valore giù utilizzato" & vbCrLf & "Utilizzare una numerazione distinta dalle fatture tradizionali", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                txtNumFattPA.Text = descrNumSec

            End If

            If bitAttivaModificaInSkDoc = True Then AggiornaImpostazioniDoc()

        Catch ex As Exception

        End Try


    End Sub


    Private Sub opzListinoPredFatt_Click(sender As Object, e As EventArgs) Handles opzAttivaListinoPredFatt.Click

        If opzAttivaListinoPredFatt.Checked = True Then
            Dim res As DialogResult = MessageBox.Show("Attivando questa opzione i listini associati ai Clienti non verranno considerati" & vbCrLf & "Proseguire?", "Messaggio di conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If res = DialogResult.Yes Then
                PopolaListPredefFatt()
                cmbListinoPredef.Enabled = True
                cmbListinoPredef.Focus()
            Else
                opzAttivaListinoPredFatt.Checked = False
            End If
        Else
            cmbListinoPredef.Enabled = False
            cmbListinoPredef.Text = Nothing

        End If

    End Sub

    Sub PopolaPagPredefVb()

        Dim ds As DataSet = cl._DataSet("SELECT IDModPagamento, descrizione FROM TabModalitaPagamento ", "TabModalitaPagamento")

        cmbPagPredefVB.DataSource = ds.Tables("TabModalitaPagamento")
        cmbPagPredefVB.DisplayMember = "descrizione"
        cmbPagPredefVB.ValueMember = "IDModPagamento"

    End Sub

    Private Sub btnPagPredefVb_Click(sender As Object, e As EventArgs) Handles btnPagPredefVB.Click
        intElementoSel = 0

        Dim testoInCorso As String = cmbPagPredefVB.Text

        visModPagamento(Me)

        PopolaPagPredefVb()

        If intElementoSel = 0 Or intElementoSel = Nothing Then
            If Len2(cmbPagPredefVB.Text) = 0 Then
                cmbPagPredefVB.Text = Nothing
            Else
                cmbPagPredefVB.Text = testoInCorso
            End If
        Else
            cmbPagPredefVB.SelectedValue = intElementoSel
        End If

        If bitAttivaModificaInSkDoc = True Then AggiornaImpostazioniDoc()
    End Sub

    Private Sub lnkCancPagPredVB_Click(sender As Object, e As EventArgs) Handles lnkCancPagPredVB.Click
        cmbPagPredefVB.Text = Nothing
    End Sub

    Private Sub del_piePagina_Click(sender As Object, e As EventArgs) Handles del_piePagina.Click
        txtNotePredefPiePagina.Text = Nothing
        If bitAttivaModificaInSkDoc = True Then AggiornaImpostazioniDoc()
    End Sub

    Private Sub del_noteAggiuntive_Click(sender As Object, e As EventArgs) Handles del_noteAggiuntive.Click
        txtNoteGenPredef.Text = Nothing
        If bitAttivaModificaInSkDoc = True Then AggiornaImpostazioniDoc()
    End Sub

    Private Sub btnNotePièDiPagina_Click(sender As Object, e As EventArgs) Handles btnNotePièDiPagina.Click

        Try

            intElementoSel = 0
            Dim myComboText As String = txtNotePredefPiePagina.Text 'variabile che contiene il valore inserito dall'utente
            'x mantenere il testo imputato nel caso in cui si esca senza
            'selezionare alcun elemento dal form di scelta

            DlgNotePieDiPagina.ShowDialog()

            If intElementoSel = 0 Or intElementoSel = Nothing Then

                If Len2(myComboText) = 0 Then
                    txtNotePredefPiePagina.Text = Nothing
                Else
                    txtNotePredefPiePagina.Text = myComboText
                End If
            Else
                Dim descrBanca As String = SQL_FiltraInTabNotePieDiPagina(intElementoSel)
                txtNotePredefPiePagina.Text = Trim(descrBanca)
            End If

            If bitAttivaModificaInSkDoc = True Then AggiornaImpostazioniDoc()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNoteGenerali_Click(sender As Object, e As EventArgs) Handles btnNoteGenerali.Click

        Try
            intElementoSel = 0
            Dim myComboText As String = Trim(txtNoteGenPredef.Text) 'variabile che contiene il valore inserito dall'utente
            'x mantenere il testo imputato nel caso in cui si esca senza
            'selezionare alcun elemento dal form di scelta

            DlgNoteDocumenti.ShowDialog()

            If intElementoSel = 0 Or intElementoSel = Nothing Then

                If Len2(myComboText) = 0 Then
                    txtNoteGenPredef.Text = Nothing
                Else
                    txtNoteGenPredef.Text = myComboText
                End If
            Else
                Dim descrBanca As String = SQL_FiltraInTabNoteDocumento(intElementoSel)
                txtNoteGenPredef.Text = Trim(descrBanca)
            End If

            If bitAttivaModificaInSkDoc = True Then AggiornaImpostazioniDoc()

        Catch ex As Exception

        End Try

    End Sub

    Sub AggiornaImpostazioniDoc()

        If dgElencoDoc.Rows.Count = 0 Then Exit Sub
        Dim rowT As Integer = dgElencoDoc.CurrentRow.Index
        Dim idNumPredef As Integer = cl._sqlScalar_int("SELECT IDNumSec FROM TabNumerazioneSec WHERE Descrizione = '" & Trim(Apici(cmbNr2.Text)) & "'", Nothing)
        Dim intSceltaNumDocPred As Integer
        If Len2(cmbNr2.Text) = 0 Then
            intSceltaNumDocPred = 0
        Else
            intSceltaNumDocPred = idNumPredef
        End If
        Dim idTipoDoc As Integer = dgElencoDoc.Item("col_IDTipoDocumento", rowT).Value
        If idTipoDoc <> 8 Then _Agg_bitSalvaMOdificheDocNoConfirmAllaChiusura(idTipoDoc, chkSalvaModifDocSenzaConferma.Checked)

        Select Case idTipoDoc

            Case 13
                'nessun evento da aggiornare...

            Case 1
                'Documento di Trasporto
                _AggIntestStampeDDT(Trim(txtIntestazioneDocStampa.Text))
                'se in futuro prevedo V e A
                'sarà necessario utilizzare appositamente solo [IDNumPredefDDTV] e creare un nuovo parametro stesso nome di sopra con [IDNumPredefDDTA]
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [IDNumPredefDDTV] = '" & intSceltaNumDocPred & "'", Nothing)

                'colonne da visualizzare nella griglia in DDT
                _Agg_MostraColInDDT("vis_NumColli", opzVisColNumColli.Checked)
                'carichiamo i valori in impostazioni della griglia
                _Agg_MostraColInDDT("par_HiddenScadLotto", opzNascondiDataScadLotto.Checked)
                _Agg_MostraColInDDT("par_HiddenDataProdLotto", opzNascondiDataProdLotto.Checked)

                'Visualizzazione prezzi ivati nei documenti
                _Agg_VisPrezziIvati_DDT(opzVisPrzIvati.Checked)

                'Note
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaPieDiPagDDT] = '" & Trim(Apici(txtNotePredefPiePagina.Text)) & "'", Nothing)
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaNotaGenDDT] = '" & Trim(Apici(txtNoteGenPredef.Text)) & "'", Nothing)


            Case 2
                ''Fatture
                If chkIntestFattImm.Checked = True Then
                    _AggIntestStampeFatture(Trim(txtIntestazDocFatture.Text), "FIMM")
                ElseIf chkIntestFattAcc.Checked = True Then
                    _AggIntestStampeFatture(Trim(txtIntestazDocFatture.Text), "FACC")
                End If
                ''se in futuro prevedo V e A
                ''sarà necessario utilizzare appositamente solo [IDNumPredefDDTV] e creare un nuovo parametro stesso nome di sopra con [IDNumPredefDDTA]
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [IDNumPredefFV] = '" & intSceltaNumDocPred & "'", Nothing)
                _Agg_MostraColInFattureV("vis_NumColli", opzVisColNumColli.Checked)

                Dim numFatturaPA As String = Trim(txtNumFattPA.Text)

                'e uguale all'ultimo numero di documento impostato
                If numFatturaPA = Trim(cmbNr2.Text) And Len2(numFatturaPA) <> 0 Then
                    MessageBox.Show("Valore non corretto nella numerazione secondaria delle Fatture Elettroniche" & vbCrLf & "Utilizzare una numerazione distinta dalle fatture tradizionali", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NumFattPA] = '" & Trim(Apici(txtNumFattPA.Text)) & "'", Nothing)

                'Visualizzazione prezzi ivati nei documenti
                _Agg_VisPrezziIvati_Fatture(opzVisPrzIvati.Checked)

                'listino Predefinito
                _Agg_AttivaListinoPrefefInFattura(opzAttivaListinoPredFatt.Checked)
                _Agg_IDListinoPredefInFatt(CInt(cmbListinoPredef.SelectedValue))

                'Note
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaPieDiPagFatt] = '" & Trim(Apici(txtNotePredefPiePagina.Text)) & "'", Nothing)
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaNotaGenFatt] = '" & Trim(Apici(txtNoteGenPredef.Text)) & "'", Nothing)

            Case 7
                'Visualizzazione prezzi ivati nei documenti
                _Agg_VisPrezziIvati_FattProforma(opzVisPrzIvati.Checked)
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaPieDiPagFattProf] = '" & Trim(Apici(txtNotePredefPiePagina.Text)) & "'", Nothing)
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaNotaGenFattProf] = '" & Trim(Apici(txtNoteGenPredef.Text) & "'"), Nothing)

            Case 6
                ''Preventivo
                _Agg_StatoCheckBox("chkStampaPrevDC", "", chkStampaPrevDC.Checked)
                _AggIntestStampePrev(Trim(txtIntestazioneDocStampa.Text))
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [IDNumPredefPREV] = '" & intSceltaNumDocPred & "'", Nothing)
                'Visualizzazione prezzi ivati nei documenti
                _Agg_VisPrezziIvati_PREV(opzVisPrzIvati.Checked)
                'visualizzazione intestazione in stampe  (default: True)
                _Agg_bitVisIntestazioneAziendaInPrev(bitVisIntestazioneAzienda.Checked)
                'visualizzazione scritta totale acconto da pagare (default: False)
                _Agg_MostraTotIvatiInStampaPrev(bitNonVisTotIvatiInStampa.Checked)

                'Note
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaPieDiPagPrev] = '" & Trim(Apici(txtNotePredefPiePagina.Text)) & "'", Nothing)
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaNotaGenPrev] = '" & Trim(Apici(txtNoteGenPredef.Text)) & "'", Nothing)

            Case 4
                ''Ordini D'Acquisto (Invariato) da gestire

                ''stato check stampa CBC articolo per gli ordini d'acquisto
                _Agg_StatoCheckBox("chkStampaCodiceFornitore", "", chkStampaCodiceFornitore.Checked)
                ''stato check prezzi nullo per gli ordini d'acquisto
                _Agg_StatoCheckBox("opzOrdiniNoPrz", "", opzOrdiniNoPrz.Checked)

                ''Ordini D'acquisto
                _AggIntestStampeOrdiniAcq(Trim(txtIntestazioneDocStampa.Text))
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [IDNumPredefOrdAcq] = '" & intSceltaNumDocPred & "'", Nothing)
                'Visualizzazione prezzi ivati nei documenti
                _Agg_VisPrezziIvati_ORDACQ(opzVisPrzIvati.Checked)
                'Note
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaPieDiPagOrdineAcq] = '" & Trim(Apici(txtNotePredefPiePagina.Text)) & "'", Nothing)
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaNotaGenOrdineAcq] = '" & Trim(Apici(txtNoteGenPredef.Text)) & "'", Nothing)

            Case 8
                'Vendita a Banco : stato Mostra schermo intero
                _AggiornaVBSkIntero(opzMOstraSkInteroVB.Checked)
                'salvataggio della numerazione documentale..
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [IDNumPredefVB] = '" & intSceltaNumDocPred & "'", Nothing)
                'Visualizzazione prezzi ivati nei documenti
                _Agg_VisPrezziIvati_VBanco(opzVisPrzIvati.Checked)

                'aggiorno lo stato post avvio della Vendita a Banco
                opzMOstraSkInteroVB.Checked = _MostraVBancoFullScreen()

                'aggiorno la modalita di pagamento predefinita in Vendita a Banco
                Dim intModElem As Integer = cmbPagPredefVB.SelectedValue
                _Agg_ModPagPredefVB(CStr(intModElem))

                'Note
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaPieDiPagVB] = '" & Trim(Apici(txtNotePredefPiePagina.Text)) & "'", Nothing)
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaNotaGenVB] = '" & Trim(Apici(txtNoteGenPredef.Text)) & "'", Nothing)

                'parametri Registratore di Cassa
                _AggiornaMOdello_ECR(Trim(cmbModRegCassa.Text))
                _AggiornaPortaCOM_ECR(Trim(cmbPortaCom.Text))
                _AggiornaIdentificativoCassa(Trim(txtIDCassa.Text))
                _AggiornaCodSbloccoECR(Trim(txtCodAttivazioneECR.Text))
                _AggiornaPathECR(Trim(txtPercorsoECR.Text))

                ''parametri specifici per la v.Banco
                _Agg_bitVisIntestazioneAziendaInVB(bitVisIntestazioneAzienda.Checked)
                _Agg_MostraTotIvatiInStampaVB(bitNonVisTotIvatiInStampa.Checked)

                'listino Predefinito in Vendita a Banco
                Dim idListinoPredef As Integer
                If Len2(cmbListinoPredef.Text) = 0 Then
                    idListinoPredef = 0
                Else
                    idListinoPredef = cmbListinoPredef.SelectedValue
                End If

                If idListinoPredef = 0 Then Exit Sub
                If Registra = True Then Exit Sub


                'verifichiamo se il listino impostato e attivo..
                If cl.sqlScalar_bit("SELECT abilitato FROM TabListiniDescrizione WHERE IDListino ='" & idListinoPredef & "'") = False Then
                    MessageBox.Show("Attenzione è stato disabilitato il listino predefinito della Vendita a Banco!" & vbCrLf & "Impostare un nuovo listino ", "INFORMAZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                _AggListinoPredefCasseVBanco(idListinoPredef)

            Case 9
                ''Ricevuta Fiscale
                _AggIntestStampeRicFIscale(Trim(txtIntestazioneDocStampa.Text))
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [IDNumPredefRF] = '" & intSceltaNumDocPred & "'", Nothing)
                _Agg_MostraPrezziIvatiInDoc(9, opzVisPrzIvati.Checked)

                'Note
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaPieDiPagRF] = '" & Trim(Apici(txtNotePredefPiePagina.Text)) & "'", Nothing)
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaNotaGenRF] = '" & Trim(Apici(txtNoteGenPredef.Text)) & "'", Nothing)

            Case 12
                ''Nota di Credito
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [IDNumPredefNC] = '" & intSceltaNumDocPred & "'", Nothing)
                _Agg_VisPrezziIvati_NC(opzVisPrzIvati.Checked)

                'Note
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaPieDiPagNC] = '" & Trim(Apici(txtNotePredefPiePagina.Text)) & "'", Nothing)
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaNotaGenNC] = '" & Trim(Apici(txtNoteGenPredef.Text)) & "'", Nothing)

            Case 5
                ''Ordine Vendita (Invariato)
                ''Ordini Di Vendita
                _AggIntestStampeOrdiniVendita(Trim(txtIntestazioneDocStampa.Text))
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [IDNumPredefOrdV] = '" & intSceltaNumDocPred & "'", Nothing)
                'Visualizzazione prezzi ivati nei documenti
                _Agg_VisPrezziIvati_ORDV(opzVisPrzIvati.Checked)
                'visualizzazione intestazione in stampe
                _Agg_bitVisIntestazioneAziendaInOrdiniV(bitVisIntestazioneAzienda.Checked)
                'visualizzazione scritta totale acconto da pagare (default: False)
                _Agg_MostraTotIvatiInStampaOrdiniV(bitNonVisTotIvatiInStampa.Checked)

                'Note
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaPieDiPagOrdineVen] = '" & Trim(Apici(txtNotePredefPiePagina.Text)) & "'", Nothing)
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaNotaGenOrdineVen] = '" & Trim(Apici(txtNoteGenPredef.Text)) & "'", Nothing)

            Case 3
                ''Fattura Immediata di Carico/Scarico
                _Agg_MostraPrezziIvatiInDoc(3, opzVisPrzIvati.Checked)
                ''stato check aggiornaPrz acquisto automatico
                _Agg_ImpostaPrzAcqAutomatic(chk_AggPrzAcq.Checked)

            Case 10
                ''Fattura Accompagnatoria
                ''Visualizzazione prezzi ivati nei documenti
                _Agg_VisPrezziIvati_FattCarico(opzVisPrzIvati.Checked)
                ''stato check aggiornaPrz acquisto automatico
                _Agg_ImpostaPrzAcqAutomatic(chk_AggPrzAcq.Checked)

                If opzPrezziEScontiAcqDaAnagrafica.Checked = True Then
                    _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaAnagrafica")
                ElseIf opzPrezziEScontiAcqDaFattura.Checked = True Then
                    _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaFattura")
                ElseIf opzPrezziEScontiAcqDaMovimenti.Checked = True Then
                    _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaMovimenti")
                End If

            Case 11
                '' Bolle di Carico
                ''Visualizzazione prezzi ivati nei documenti
                _Agg_MostraPrezziIvatiInDoc(11, opzVisPrzIvati.Checked)
                ''stato check aggiornaPrz acquisto automatico
                _Agg_ImpostaPrzAcqAutomatic(chk_AggPrzAcq.Checked)

                If opzPrezziEScontiAcqDaAnagrafica.Checked = True Then
                    _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaAnagrafica")
                ElseIf opzPrezziEScontiAcqDaFattura.Checked = True Then
                    _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaFattura")
                ElseIf opzPrezziEScontiAcqDaMovimenti.Checked = True Then
                    _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaMovimenti")
                End If

            Case 14
                'Visualizzazione prezzi ivati nei documenti
                _Agg_MostraPrezziIvatiInDoc(14, opzVisPrzIvati.Checked)
                'Note
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaPieDiPagDDT] = '" & Trim(Apici(txtNotePredefPiePagina.Text)) & "'", Nothing)
                cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NotaStampaNotaGenDDT] = '" & Trim(Apici(txtNoteGenPredef.Text)) & "'", Nothing)

            Case 15
                'Visualizzazione prezzi ivati nei documenti
                _Agg_MostraPrezziIvatiInDoc(15, opzVisPrzIvati.Checked)

            Case 16
                'Visualizzazione prezzi ivati nei documenti
                _Agg_MostraPrezziIvatiInDoc(16, opzVisPrzIvati.Checked)

        End Select


    End Sub

End Class
