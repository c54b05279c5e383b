Partial Class Form_Impostazioni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the document type id from the col_IDTipoDocumento cell of row numriga in dgElencoDoc.
    ''' It first returns every type-specific control to a neutral state. A Select Case on that id
    ''' then enables, shows and fills only the controls that type uses, reading values from
    ''' TAB_PARAMETRI, TabNumerazioneSec, TabListiniDescrizione and the form's setting helpers.
    ''' Because the reset runs on every call, choosing another row never leaves options from the
    ''' previously selected type active.
    ''' </summary>
    Public Sub SelezionaDOcumentiInDg(ByVal numriga As Integer)

        ' Options that belong to a single type (quotes for chkStampaPrevDC, credit notes for
        ' chkStessaNumerazFatture, purchase orders for the supplier code and no-price options)
        ' start disabled and unchecked; only the matching Case turns them back on.
        chkStampaPrevDC.Enabled = False
        chkStampaPrevDC.Checked = False
        chkStessaNumerazFatture.Enabled = False
        chkStessaNumerazFatture.Checked = False
        chkStampaCodiceFornitore.Enabled = False
        chkStampaCodiceFornitore.Checked = False
        opzOrdiniNoPrz.Enabled = False
        opzOrdiniNoPrz.Checked = False
        ' Cleared here and set True at the end of every Case branch, so it stays False only when
        ' the id matches none of the Cases below.
        bitAttivaModificaInSkDoc = False

        ' The header box is editable and empty by default. Delivery notes, quotes, purchase
        ' orders, fiscal receipts and sales orders fill it with their own header text. Every other
        ' branch disables it together with the default-header link.
        txtIntestazioneDocStampa.Enabled = True
        lnk_ImpPredefIntestazione.Enabled = True
        txtIntestazioneDocStampa.Text = Nothing


        ' Each of these is switched on again by only one or two branches: the parcel column by
        ' delivery notes and invoices, PA numbering by invoices, btnGestReparti by counter sales,
        ' the company-header option by quotes, counter sales and sales orders, and
        ' pan_opzRegFattFornitore by ids 10 and 11.
        opzVisColNumColli.Checked = False
        opzVisColNumColli.Visible = False
        txtNumFattPA.Visible = False
        btnNUmFattPA.Visible = False
        lblNUmFattPA.Visible = False
        btnGestReparti.Enabled = False
        ' opzVisPrzIvati must be re-enabled on every call because the corrispettivi branch (13) is
        ' the only one that disables it.
        opzVisPrzIvati.Enabled = True
        opzVisPrzIvati.Checked = False
        bitVisIntestazioneAzienda.Enabled = False
        bitVisIntestazioneAzienda.Checked = False
        pan_opzRegFattFornitore.Visible = False

        ' The numbering label, combo and button are made visible but disabled, with an empty
        ' combo. Branches with a default numbering enable them and write its description. Branches
        ' 7, 3, 10, 11, 13, 14, 15 and 16 hide them again.
        lblNumPredef.Visible = True
        btnNumerazDoc.Visible = True
        cmbNr2.Visible = True
        cmbNr2.Enabled = False
        cmbNr2.Text = Nothing
        btnNumerazDoc.Enabled = False


        'Listino predefinito in documenti vendita
        PopolaListPredefFatt()
        lblListinoPredef.Visible = False
        opzAttivaListinoPredFatt.Visible = False
        opzAttivaListinoPredFatt.Checked = False
        cmbListinoPredef.Visible = False
        cmbListinoPredef.Text = Nothing

        'pag predefinita vb
        PopolaPagPredefVb()
        lblPagPredefVB.Visible = False
        cmbPagPredefVB.Visible = False
        lnkCancPagPredVB.Visible = False
        btnPagPredefVB.Visible = False

        'registratore di cassa
        pan_RegCassa.Visible = False

        'note in stampa documento
        txtNotePredefPiePagina.Text = Nothing
        ' Only the note texts are emptied here, not the visibility of the note labels, boxes and
        ' buttons. Each Case sets that visibility itself, so an id matching no Case keeps whatever
        ' visibility the previous selection left.
        txtNoteGenPredef.Text = Nothing

        ' bitNonVisTotIvatiInStampa is enabled only by quotes, counter sales and sales orders. The
        ' two lot-date options are enabled only by delivery notes, and opzMOstraSkInteroVB only by
        ' counter sales.
        bitNonVisTotIvatiInStampa.Enabled = False
        opzNascondiDataScadLotto.Enabled = False
        opzNascondiDataProdLotto.Enabled = False
        opzNascondiDataScadLotto.Checked = False
        opzNascondiDataProdLotto.Checked = False
        ' Both captions go back to their generic wording because the quote, counter sale and sales
        ' order branches rewrite them to name their document.
        bitVisIntestazioneAzienda.Text = "Nascondi intestazione Azienda nella stampa"
        bitNonVisTotIvatiInStampa.Text = "Nascondi Totali Ivati nella stampa"
        opzMOstraSkInteroVB.Enabled = False
        opzMOstraSkInteroVB.Checked = False

        opzVisPrzIvati.Checked = False
        bitVisIntestazioneAzienda.Checked = False
        bitNonVisTotIvatiInStampa.Checked = False
        opzNascondiDataScadLotto.Checked = False
        opzNascondiDataProdLotto.Checked = False
        opzMOstraSkInteroVB.Checked = False
        ' Branch 10 enables this box and loads it from _bitImpostaPrzAcqAutomatic. Branch 11 does
        ' the same while also setting Visible.
        chk_AggPrzAcq.Checked = False
        chk_AggPrzAcq.Enabled = False
        ' Touch mode is enabled and loaded only in the counter-sale branch.
        chkModalitàTouch.Enabled = False
        chkModalitàTouch.Checked = False
        ' CInt raises InvalidCastException if the cell holds DBNull or non-numeric text. The grid
        ' indexer throws ArgumentOutOfRangeException if numriga is not an existing row, so callers
        ' must pass a valid row index.
        Dim iddoc As Integer = CInt(dgElencoDoc.Item("col_IDTipoDocumento", numriga).Value)
        ' Counter sales (8) hide the save-without-confirmation option and force it unchecked.
        ' Every other id shows it, checked with the value
        ' _bitSalvaMOdificheDocNoConfirmAllaChiusura returns for that same iddoc.
        If iddoc <> 8 Then
            chkSalvaModifDocSenzaConferma.Visible = True
            chkSalvaModifDocSenzaConferma.Checked = _bitSalvaMOdificheDocNoConfirmAllaChiusura(iddoc)
        Else
            chkSalvaModifDocSenzaConferma.Checked = False
            chkSalvaModifDocSenzaConferma.Visible = False
        End If
        ' The standard header panel is the default; only the invoice branch swaps it for
        ' PanGestIntestazDocFatture.
        PanGestIntestazDocFatture.Visible = False
        PanGestIntestazDoc.Visible = True

        ' The reorder-below-stock option is re-enabled only by invoices (2) and counter sales (8).
        ' The hide-logo option is re-enabled only by invoices.
        chkGenOrdineArtSottoscorta.Enabled = False
        chkGenOrdineArtSottoscorta.Checked = False
        chkNascondiLogoEIntestazione.Enabled = False
        chkNascondiLogoEIntestazione.Checked = False

        ' idNr2 receives the default secondary-numbering id stored for the current type. It is
        ' used only to look up the description written into cmbNr2.Text, so the combo shows text
        ' rather than a SelectedValue.
        Dim idNr2 As Integer
        Select Case iddoc
            ' For delivery notes, the header text, VAT-inclusive prices and the parcel-count
            ' column are loaded. The two lot-date options are enabled and filled through
            ' _MostraColInDDT, which is given the column names par_HiddenScadLotto and
            ' par_HiddenDataProdLotto.
            Case 1 'ddt
                txtIntestazioneDocStampa.Text = _IntestStampeDDT()
                opzVisPrzIvati.Checked = _MostraPrzIvatiInDDT()
                cmbNr2.Enabled = True
                ' Example: if IDNumPredefDDTV holds 3, the next SQL selects the Descrizione of the
                ' TabNumerazioneSec row whose IDNumSec is '3', and that text becomes cmbNr2.Text.
                idNr2 = cl._sqlScalar_int("SELECT IDNumPredefDDTV FROM TAB_PARAMETRI", Nothing)
                cmbNr2.Text = cl.sqlScalar_str("SELECT Descrizione FROM TabNumerazioneSec WHERE IDNumSec = '" & idNr2 & "'")
                opzVisColNumColli.Visible = True
                opzVisColNumColli.Checked = _MostraColInDDT("vis_NumColli")

                btnNumerazDoc.Enabled = True
                opzNascondiDataScadLotto.Enabled = True
                opzNascondiDataProdLotto.Enabled = True

                opzNascondiDataScadLotto.Checked = _MostraColInDDT("par_HiddenScadLotto")
                opzNascondiDataProdLotto.Checked = _MostraColInDDT("par_HiddenDataProdLotto")
                ' The note controls must be made visible explicitly in each branch, because
                ' branches 3, 10, 11, 13, 15 and 16 hide them.
                lblInsNotePiePagina.Visible = True
                txtNotePredefPiePagina.Visible = True
                btnNotePièDiPagina.Visible = True
                del_piePagina.Visible = True
                lblInsNoteAggiuntive.Visible = True
                txtNoteGenPredef.Visible = True
                del_noteAggiuntive.Visible = True
                btnNoteGenerali.Visible = True

                ' Footer and general notes come from the DDT-specific columns of TAB_PARAMETRI.
                ' Each type reads its own pair of columns, except purchase DDTs (14), which read
                ' these same two.
                txtNotePredefPiePagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagDDT FROM TAB_PARAMETRI").ToString
                txtNoteGenPredef.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenDDT FROM TAB_PARAMETRI").ToString

                bitAttivaModificaInSkDoc = True

            ' Invoices disable the plain header box and link and show the invoice header panel
            ' instead. FiltroChkTipoIntestazStampaFatt is called only after that panel swap.
            Case 2 'fatture
                txtIntestazioneDocStampa.Enabled = False
                lnk_ImpPredefIntestazione.Enabled = False
                PanGestIntestazDocFatture.Visible = True
                PanGestIntestazDoc.Visible = False
                FiltroChkTipoIntestazStampaFatt()
                opzVisPrzIvati.Checked = _MostraPrzIvatiInFattureV()
                opzVisColNumColli.Visible = True
                opzVisColNumColli.Checked = _MostraColInFattureV("vis_NumColli")
                cmbNr2.Enabled = True
                idNr2 = cl._sqlScalar_int("SELECT IDNumPredefFV FROM TAB_PARAMETRI", Nothing)
                cmbNr2.Text = cl.sqlScalar_str("SELECT Descrizione FROM TabNumerazioneSec WHERE IDNumSec = '" & idNr2 & "'")
                btnNumerazDoc.Enabled = True
                ' The PA numbering box, button and label are shown only in this branch; the box is
                ' filled from the NumFattPA column.
                txtNumFattPA.Visible = True
                btnNUmFattPA.Visible = True
                lblNUmFattPA.Visible = True
                txtNumFattPA.Text = cl.sqlScalar_str("SELECT NumFattPA FROM TAB_PARAMETRI")

                lblListinoPredef.Visible = True
                opzAttivaListinoPredFatt.Visible = True
                cmbListinoPredef.Visible = True
                ' The combo is enabled and set to _IDListinoPredefInFatt only when
                ' _AttivaListinoPrefefInFattura returns True; otherwise it is disabled and
                ' blanked. The checkbox then mirrors the same flag, which is read a second time.
                If _AttivaListinoPrefefInFattura() Then
                    cmbListinoPredef.Enabled = True
                    cmbListinoPredef.SelectedValue = _IDListinoPredefInFatt()
                Else
                    cmbListinoPredef.Enabled = False
                    cmbListinoPredef.Text = Nothing
                End If
                opzAttivaListinoPredFatt.Checked = _AttivaListinoPrefefInFattura()

                lblInsNotePiePagina.Visible = True
                txtNotePredefPiePagina.Visible = True
                btnNotePièDiPagina.Visible = True
                del_piePagina.Visible = True
                lblInsNoteAggiuntive.Visible = True
                txtNoteGenPredef.Visible = True
                del_noteAggiuntive.Visible = True
                btnNoteGenerali.Visible = True

                txtNotePredefPiePagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagFatt FROM TAB_PARAMETRI").ToString
                txtNoteGenPredef.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenFatt FROM TAB_PARAMETRI").ToString

                bitAttivaModificaInSkDoc = True

                ' Passes CStr(iddoc), here "2", as the second argument to _VisStatoCheckBox, as
                ' the counter-sale branch does with "8". The quote and purchase order checkboxes
                ' pass an empty string instead.
                chkGenOrdineArtSottoscorta.Enabled = True
                chkGenOrdineArtSottoscorta.Checked = _VisStatoCheckBox("chkGenOrdineArtSottoscorta", CStr(iddoc))
                chkNascondiLogoEIntestazione.Enabled = True
                chkNascondiLogoEIntestazione.Checked = _VisStatoCheckBox("chkNascondiLogoEIntestazione", CStr(iddoc))
            ' Proforma invoices have no default numbering, so the numbering label, combo and
            ' button are hidden as well as disabled. Their notes come from the FattProf columns.
            Case 7 'fattureproforma
                txtIntestazioneDocStampa.Enabled = False
                lnk_ImpPredefIntestazione.Enabled = False
                opzVisPrzIvati.Checked = _MostraPrzIvatiInFattProforma()
                lblNumPredef.Visible = False
                cmbNr2.Visible = False
                btnNumerazDoc.Visible = False
                cmbNr2.Enabled = False
                btnNumerazDoc.Enabled = False
                lblInsNotePiePagina.Visible = True
                txtNotePredefPiePagina.Visible = True
                btnNotePièDiPagina.Visible = True
                del_piePagina.Visible = True
                lblInsNoteAggiuntive.Visible = True
                txtNoteGenPredef.Visible = True
                del_noteAggiuntive.Visible = True
                btnNoteGenerali.Visible = True
                txtNotePredefPiePagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagFattProf FROM TAB_PARAMETRI").ToString
                txtNoteGenPredef.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenFattProf FROM TAB_PARAMETRI").ToString

                bitAttivaModificaInSkDoc = True

            ' Quotes enable chkStampaPrevDC and both hide-on-print checkboxes, fill them from
            ' quote settings, and rename their captions to mention quotes.
            Case 6 'preventivi
                chkStampaPrevDC.Enabled = True
                chkStampaPrevDC.Checked = _VisStatoCheckBox("chkStampaPrevDC", "")
                txtIntestazioneDocStampa.Text = _IntestStampePrev()
                opzVisPrzIvati.Checked = _MostraPrzIvatiInPREV()
                cmbNr2.Enabled = True
                idNr2 = cl._sqlScalar_int("SELECT IDNumPredefPREV FROM TAB_PARAMETRI", Nothing)
                cmbNr2.Text = cl.sqlScalar_str("SELECT Descrizione FROM TabNumerazioneSec WHERE IDNumSec = '" & idNr2 & "'")

                btnNumerazDoc.Enabled = True
                bitVisIntestazioneAzienda.Enabled = True
                bitNonVisTotIvatiInStampa.Enabled = True
                bitVisIntestazioneAzienda.Checked = _NascondiIntestazioneAziendaInPrev()
                bitNonVisTotIvatiInStampa.Checked = _NascondiTotIvatiInStampaPrev()
                bitVisIntestazioneAzienda.Text = "Nascondi intestazione Azienda nella stampa dei Preventivi"
                bitNonVisTotIvatiInStampa.Text = "Nascondi Totali Ivati nella stampa dei Preventivi"
                lblInsNotePiePagina.Visible = True
                txtNotePredefPiePagina.Visible = True
                btnNotePièDiPagina.Visible = True
                del_piePagina.Visible = True
                lblInsNoteAggiuntive.Visible = True
                txtNoteGenPredef.Visible = True
                del_noteAggiuntive.Visible = True
                btnNoteGenerali.Visible = True
                txtNotePredefPiePagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagPrev FROM TAB_PARAMETRI").ToString
                txtNoteGenPredef.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenPrev FROM TAB_PARAMETRI").ToString

                bitAttivaModificaInSkDoc = True

            ' Purchase orders enable the supplier-code and no-price print options, both read
            ' through _VisStatoCheckBox with an empty second argument.
            Case 4 'ordini acquisto
                chkStampaCodiceFornitore.Enabled = True
                chkStampaCodiceFornitore.Checked = _VisStatoCheckBox("chkStampaCodiceFornitore", "")
                opzOrdiniNoPrz.Enabled = True
                opzOrdiniNoPrz.Checked = _VisStatoCheckBox("opzOrdiniNoPrz", "")
                txtIntestazioneDocStampa.Text = _IntestStampeOrdiniAcq()

                opzVisPrzIvati.Checked = _MostraPrzIvatiInOrdiniAcq()

                cmbNr2.Enabled = True
                idNr2 = cl._sqlScalar_int("SELECT IDNumPredefOrdAcq FROM TAB_PARAMETRI", Nothing)
                cmbNr2.Text = cl.sqlScalar_str("SELECT Descrizione FROM TabNumerazioneSec WHERE IDNumSec = '" & idNr2 & "'")
                btnNumerazDoc.Enabled = True

                lblInsNotePiePagina.Visible = True
                txtNotePredefPiePagina.Visible = True
                btnNotePièDiPagina.Visible = True
                del_piePagina.Visible = True
                lblInsNoteAggiuntive.Visible = True
                txtNoteGenPredef.Visible = True
                del_noteAggiuntive.Visible = True
                btnNoteGenerali.Visible = True

                txtNotePredefPiePagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagOrdineAcq FROM TAB_PARAMETRI").ToString
                txtNoteGenPredef.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenOrdineAcq FROM TAB_PARAMETRI").ToString

                bitAttivaModificaInSkDoc = True

            ' Counter sales keep the header box disabled, but this is the only branch that loads
            ' all of the following: numbering, full-screen layout, department management, price
            ' list, default payment, cash register, notes, the hide-on-print options, touch mode
            ' and the reorder option.
            Case 8 'vendite banco
                txtIntestazioneDocStampa.Enabled = False
                lnk_ImpPredefIntestazione.Enabled = False
                cmbNr2.Enabled = True
                idNr2 = cl._sqlScalar_int("SELECT IDNumPredefVB FROM TAB_PARAMETRI", Nothing)
                cmbNr2.Text = cl.sqlScalar_str("SELECT Descrizione FROM TabNumerazioneSec WHERE IDNumSec = '" & idNr2 & "'")
                opzVisPrzIvati.Checked = _MostralPrzIvatiInVB()
                opzMOstraSkInteroVB.Enabled = True
                opzMOstraSkInteroVB.Checked = _MostraVBancoFullScreen()
                btnNumerazDoc.Enabled = True
                btnGestReparti.Enabled = True
                lblListinoPredef.Visible = True
                cmbListinoPredef.Visible = True
                cmbListinoPredef.Enabled = True
                ' Example: if _ListinoPredefCasseVBanco returns 5 and the abilitato flag of list 5
                ' in TabListiniDescrizione is not True, the combo is set to list 1 instead. The
                ' stored list is kept only when it is enabled.
                Dim IDListinoPredefinito As Integer = _ListinoPredefCasseVBanco()
                If cl.sqlScalar_bit("SELECT abilitato FROM TabListiniDescrizione WHERE IDListino ='" & IDListinoPredefinito & "'") = True Then
                    cmbListinoPredef.SelectedValue = IDListinoPredefinito
                Else
                    cmbListinoPredef.SelectedValue = 1
                End If
                lblPagPredefVB.Visible = True
                cmbPagPredefVB.Visible = True
                lnkCancPagPredVB.Visible = True
                btnPagPredefVB.Visible = True

                ' The cash-register panel is shown only here. It is filled with model, COM port,
                ' register id (with surrounding spaces removed by Trim), activation code and
                ' exchange-file path.
                pan_RegCassa.Visible = True
                cmbModRegCassa.Text = _LeggiModelloECR()
                cmbPortaCom.Text = _PortaCOM_ECR()
                txtIDCassa.Text = Trim(_IdentificativoCASSA())
                txtCodAttivazioneECR.Text = _CodAttivazioneECR()
                txtPercorsoECR.Text = _PathFileScambioECR()

                Dim idPag As Integer
                ' When Len2 of the stored payment is 0, idPag becomes 0. Otherwise the text is
                ' parsed with Convert.ToInt32, which throws FormatException on non-numeric text
                ' and OverflowException on values beyond Int32.
                If Len2(_PagamentoPredefVB()) = 0 Then
                    idPag = 0
                Else
                    idPag = Convert.ToInt32(_PagamentoPredefVB())
                End If
                cmbPagPredefVB.SelectedValue = idPag

                lblInsNotePiePagina.Visible = True
                txtNotePredefPiePagina.Visible = True
                btnNotePièDiPagina.Visible = True
                del_piePagina.Visible = True
                lblInsNoteAggiuntive.Visible = True
                txtNoteGenPredef.Visible = True
                del_noteAggiuntive.Visible = True
                btnNoteGenerali.Visible = True
                txtNotePredefPiePagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagVB FROM TAB_PARAMETRI").ToString
                txtNoteGenPredef.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenVB FROM TAB_PARAMETRI").ToString

                bitAttivaModificaInSkDoc = True
                bitVisIntestazioneAzienda.Enabled = True
                bitNonVisTotIvatiInStampa.Enabled = True
                bitVisIntestazioneAzienda.Checked = _NascondiIntestazioneAziendaInVB()
                bitNonVisTotIvatiInStampa.Checked = _NascondiTotIvatiInStampaVB()
                bitVisIntestazioneAzienda.Text = "Nascondi intestazione Azienda nella stampa della Vendita a Banco"
                bitNonVisTotIvatiInStampa.Text = "Nascondi Totali Ivati nella stampa della Vendita a Banco"
                chkModalitàTouch.Enabled = True
                chkModalitàTouch.Checked = _VisStatoCheckBox("chkModalitàTouch", "")

                chkGenOrdineArtSottoscorta.Enabled = True
                chkGenOrdineArtSottoscorta.Checked = _VisStatoCheckBox("chkGenOrdineArtSottoscorta", CStr(iddoc))
            ' Fiscal receipts read VAT-inclusive prices through the generic
            ' _MostraPrezziIvatiInDoc with id 9. Branches 3, 11, 14, 15 and 16 call the same
            ' function with their own ids.
            Case 9 'ric fiscali
                txtIntestazioneDocStampa.Text = _IntestStampeRicFiscale()
                opzVisPrzIvati.Checked = _MostraPrezziIvatiInDoc(9)
                cmbNr2.Enabled = True
                idNr2 = cl._sqlScalar_int("SELECT IDNumPredefRF FROM TAB_PARAMETRI", Nothing)
                cmbNr2.Text = cl.sqlScalar_str("SELECT Descrizione FROM TabNumerazioneSec WHERE IDNumSec = '" & idNr2 & "'")
                btnNumerazDoc.Enabled = True

                lblInsNotePiePagina.Visible = True
                txtNotePredefPiePagina.Visible = True
                btnNotePièDiPagina.Visible = True
                del_piePagina.Visible = True
                lblInsNoteAggiuntive.Visible = True
                txtNoteGenPredef.Visible = True
                del_noteAggiuntive.Visible = True
                btnNoteGenerali.Visible = True
                txtNotePredefPiePagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagRF FROM TAB_PARAMETRI").ToString
                txtNoteGenPredef.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenRF FROM TAB_PARAMETRI").ToString

                bitAttivaModificaInSkDoc = True

            ' Credit notes enable chkStessaNumerazFatture. Its checked state is loaded last, from
            ' NumerazUgualFatt_NotaCredito, after numbering and notes are filled.
            Case 12 'note credito
                chkStessaNumerazFatture.Enabled = True
                txtIntestazioneDocStampa.Enabled = False
                lnk_ImpPredefIntestazione.Enabled = False
                opzVisPrzIvati.Checked = _MostraPrzIvatiInNC()
                cmbNr2.Enabled = True
                idNr2 = cl._sqlScalar_int("SELECT IDNumPredefNC FROM TAB_PARAMETRI", Nothing)
                cmbNr2.Text = cl.sqlScalar_str("SELECT Descrizione FROM TabNumerazioneSec WHERE IDNumSec = '" & idNr2 & "'")
                btnNumerazDoc.Enabled = True

                lblInsNotePiePagina.Visible = True
                txtNotePredefPiePagina.Visible = True
                btnNotePièDiPagina.Visible = True
                del_piePagina.Visible = True
                lblInsNoteAggiuntive.Visible = True
                txtNoteGenPredef.Visible = True
                del_noteAggiuntive.Visible = True
                btnNoteGenerali.Visible = True
                txtNotePredefPiePagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagNC FROM TAB_PARAMETRI").ToString
                txtNoteGenPredef.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenNC FROM TAB_PARAMETRI").ToString

                bitAttivaModificaInSkDoc = True

                Dim stessaNumerazioneInvoice As Boolean = cl.sqlScalar_bit("SELECT NumerazUgualFatt_NotaCredito FROM TAB_PARAMETRI")
                chkStessaNumerazFatture.Checked = stessaNumerazioneInvoice


            ' Sales orders load header, VAT-inclusive prices, numbering and both hide-on-print
            ' options from order-specific settings, with captions renamed to mention orders.
            Case 5 'ordini vendita
                txtIntestazioneDocStampa.Text = _IntestStampeOrdiniVendita()

                opzVisPrzIvati.Checked = _MostraPrzIvatiInOrdiniV()

                cmbNr2.Enabled = True
                idNr2 = cl._sqlScalar_int("SELECT IDNumPredefOrdV FROM TAB_PARAMETRI", Nothing)
                cmbNr2.Text = cl.sqlScalar_str("SELECT Descrizione FROM TabNumerazioneSec WHERE IDNumSec = '" & idNr2 & "'")
                btnNumerazDoc.Enabled = True
                bitVisIntestazioneAzienda.Enabled = True
                bitNonVisTotIvatiInStampa.Enabled = True
                bitVisIntestazioneAzienda.Checked = _NascondiIntestazioneAziendaInOrdiniV()
                bitNonVisTotIvatiInStampa.Checked = _NascondiTotIvatiInOrdiniV()
                bitVisIntestazioneAzienda.Text = "Nascondi intestazione Azienda nella stampa degli Ordini"
                bitNonVisTotIvatiInStampa.Text = "Nascondi Totali Ivati nella stampa degli Ordini"

                lblInsNotePiePagina.Visible = True
                txtNotePredefPiePagina.Visible = True
                btnNotePièDiPagina.Visible = True
                del_piePagina.Visible = True
                lblInsNoteAggiuntive.Visible = True
                txtNoteGenPredef.Visible = True
                del_noteAggiuntive.Visible = True
                btnNoteGenerali.Visible = True
                txtNotePredefPiePagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagOrdineVen FROM TAB_PARAMETRI").ToString
                txtNoteGenPredef.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenOrdineVen FROM TAB_PARAMETRI").ToString

                bitAttivaModificaInSkDoc = True

            ' For bolla carico, numbering and notes are all hidden, leaving the VAT-inclusive
            ' price option as the only loaded setting.
            Case 3 'bolla carico
                txtIntestazioneDocStampa.Enabled = False
                lnk_ImpPredefIntestazione.Enabled = False
                opzVisPrzIvati.Checked = _MostraPrezziIvatiInDoc(3)
                lblNumPredef.Visible = False
                cmbNr2.Visible = False
                btnNumerazDoc.Visible = False
                cmbNr2.Enabled = False
                btnNumerazDoc.Enabled = False

                lblInsNotePiePagina.Visible = False
                txtNotePredefPiePagina.Visible = False
                btnNotePièDiPagina.Visible = False
                del_piePagina.Visible = False
                lblInsNoteAggiuntive.Visible = False
                txtNoteGenPredef.Visible = False
                del_noteAggiuntive.Visible = False
                btnNoteGenerali.Visible = False
                bitAttivaModificaInSkDoc = True

            ' Purchase invoices enable chk_AggPrzAcq and show the supplier panel. One of three
            ' radio buttons is selected by comparing the text stored under
            ' PrezzoArticoloInDocAcquisto with each button's name.
            Case 10 'fatture acquisto acq
                txtIntestazioneDocStampa.Enabled = False
                lnk_ImpPredefIntestazione.Enabled = False
                opzVisPrzIvati.Checked = _MostraPrzIvatiInFattCarico()
                lblNumPredef.Visible = False
                cmbNr2.Visible = False
                btnNumerazDoc.Visible = False
                cmbNr2.Enabled = False
                btnNumerazDoc.Enabled = False

                lblInsNotePiePagina.Visible = False
                txtNotePredefPiePagina.Visible = False
                btnNotePièDiPagina.Visible = False
                del_piePagina.Visible = False
                lblInsNoteAggiuntive.Visible = False
                txtNoteGenPredef.Visible = False
                del_noteAggiuntive.Visible = False
                btnNoteGenerali.Visible = False
                chk_AggPrzAcq.Enabled = True
                chk_AggPrzAcq.Checked = _bitImpostaPrzAcqAutomatic()
                pan_opzRegFattFornitore.Visible = True
                ' If the stored text matches none of the three names, for example when it is
                ' empty, no branch runs and the radio buttons keep the state they already had.
                ' _VisStatoCampoTesto may be called up to three times.
                If _VisStatoCampoTesto("PrezzoArticoloInDocAcquisto", "") = "opzPrezziEScontiAcqDaAnagrafica" Then
                    opzPrezziEScontiAcqDaAnagrafica.Checked = True
                    opzPrezziEScontiAcqDaFattura.Checked = False
                    opzPrezziEScontiAcqDaMovimenti.Checked = False
                ElseIf _VisStatoCampoTesto("PrezzoArticoloInDocAcquisto", "") = "opzPrezziEScontiAcqDaFattura" Then
                    opzPrezziEScontiAcqDaMovimenti.Checked = False
                    opzPrezziEScontiAcqDaFattura.Checked = True
                    opzPrezziEScontiAcqDaAnagrafica.Checked = False
                ElseIf _VisStatoCampoTesto("PrezzoArticoloInDocAcquisto", "") = "opzPrezziEScontiAcqDaMovimenti" Then
                    opzPrezziEScontiAcqDaAnagrafica.Checked = False
                    opzPrezziEScontiAcqDaFattura.Checked = False
                    opzPrezziEScontiAcqDaMovimenti.Checked = True
                End If

                bitAttivaModificaInSkDoc = True
            ' This branch hides numbering and notes, loads chk_AggPrzAcq from
            ' _bitImpostaPrzAcqAutomatic, and selects the price-source radio buttons with the same
            ' comparison as branch 10.
            Case 11 'reg fatt acq
                txtIntestazioneDocStampa.Enabled = False
                lnk_ImpPredefIntestazione.Enabled = False
                opzVisPrzIvati.Checked = _MostraPrezziIvatiInDoc(11)
                lblNumPredef.Visible = False
                cmbNr2.Visible = False
                btnNumerazDoc.Visible = False
                cmbNr2.Enabled = False
                btnNumerazDoc.Enabled = False

                lblInsNotePiePagina.Visible = False
                txtNotePredefPiePagina.Visible = False
                btnNotePièDiPagina.Visible = False
                del_piePagina.Visible = False
                lblInsNoteAggiuntive.Visible = False
                txtNoteGenPredef.Visible = False
                del_noteAggiuntive.Visible = False
                btnNoteGenerali.Visible = False

                chk_AggPrzAcq.Visible = True
                chk_AggPrzAcq.Enabled = True
                chk_AggPrzAcq.Checked = _bitImpostaPrzAcqAutomatic()
                pan_opzRegFattFornitore.Visible = True
                If _VisStatoCampoTesto("PrezzoArticoloInDocAcquisto", "") = "opzPrezziEScontiAcqDaAnagrafica" Then
                    opzPrezziEScontiAcqDaAnagrafica.Checked = True
                    opzPrezziEScontiAcqDaFattura.Checked = False
                    opzPrezziEScontiAcqDaMovimenti.Checked = False
                ElseIf _VisStatoCampoTesto("PrezzoArticoloInDocAcquisto", "") = "opzPrezziEScontiAcqDaFattura" Then
                    opzPrezziEScontiAcqDaMovimenti.Checked = False
                    opzPrezziEScontiAcqDaFattura.Checked = True
                    opzPrezziEScontiAcqDaAnagrafica.Checked = False
                ElseIf _VisStatoCampoTesto("PrezzoArticoloInDocAcquisto", "") = "opzPrezziEScontiAcqDaMovimenti" Then
                    opzPrezziEScontiAcqDaAnagrafica.Checked = False
                    opzPrezziEScontiAcqDaFattura.Checked = False
                    opzPrezziEScontiAcqDaMovimenti.Checked = True
                End If

                bitAttivaModificaInSkDoc = True
            ' Corrispettivi is the only type that disables opzVisPrzIvati and forces it unchecked;
            ' numbering and notes are hidden as well.
            Case 13 'corrispettivi
                txtIntestazioneDocStampa.Enabled = False
                lnk_ImpPredefIntestazione.Enabled = False
                opzVisPrzIvati.Enabled = False
                opzVisPrzIvati.Checked = False
                lblNumPredef.Visible = False
                cmbNr2.Visible = False
                btnNumerazDoc.Visible = False
                cmbNr2.Enabled = False
                btnNumerazDoc.Enabled = False

                lblInsNotePiePagina.Visible = False
                txtNotePredefPiePagina.Visible = False
                btnNotePièDiPagina.Visible = False
                del_piePagina.Visible = False
                lblInsNoteAggiuntive.Visible = False
                txtNoteGenPredef.Visible = False
                del_noteAggiuntive.Visible = False
                btnNoteGenerali.Visible = False
                bitAttivaModificaInSkDoc = True
            ' Purchase DDTs hide numbering but show the notes, reading them from the same DDT
            ' columns as branch 1, so both types display the same stored texts.
            Case 14 'ddt acquisto
                txtIntestazioneDocStampa.Enabled = False
                lnk_ImpPredefIntestazione.Enabled = False
                opzVisPrzIvati.Checked = _MostraPrezziIvatiInDoc(14)
                lblNumPredef.Visible = False
                cmbNr2.Visible = False
                btnNumerazDoc.Visible = False
                cmbNr2.Enabled = False
                btnNumerazDoc.Enabled = False

                lblInsNotePiePagina.Visible = True
                txtNotePredefPiePagina.Visible = True
                btnNotePièDiPagina.Visible = True
                del_piePagina.Visible = True
                lblInsNoteAggiuntive.Visible = True
                txtNoteGenPredef.Visible = True
                del_noteAggiuntive.Visible = True
                btnNoteGenerali.Visible = True

                lblInsNotePiePagina.Visible = True
                txtNotePredefPiePagina.Visible = True
                btnNotePièDiPagina.Visible = True
                del_piePagina.Visible = True
                lblInsNoteAggiuntive.Visible = True
                txtNoteGenPredef.Visible = True
                del_noteAggiuntive.Visible = True
                btnNoteGenerali.Visible = True

                txtNotePredefPiePagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagDDT FROM TAB_PARAMETRI").ToString
                txtNoteGenPredef.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenDDT FROM TAB_PARAMETRI").ToString


                bitAttivaModificaInSkDoc = True

            ' Debit notes (15) and payment slips (16) follow the same pattern: numbering and notes
            ' hidden, and only the VAT-inclusive price flag loaded for their own id.
            Case 15 'nota debito
                txtIntestazioneDocStampa.Enabled = False
                lnk_ImpPredefIntestazione.Enabled = False
                opzVisPrzIvati.Checked = _MostraPrezziIvatiInDoc(15)

                lblNumPredef.Visible = False
                cmbNr2.Visible = False
                btnNumerazDoc.Visible = False
                cmbNr2.Enabled = False
                btnNumerazDoc.Enabled = False

                lblInsNotePiePagina.Visible = False
                txtNotePredefPiePagina.Visible = False
                btnNotePièDiPagina.Visible = False
                del_piePagina.Visible = False
                lblInsNoteAggiuntive.Visible = False
                txtNoteGenPredef.Visible = False
                del_noteAggiuntive.Visible = False
                btnNoteGenerali.Visible = False
                bitAttivaModificaInSkDoc = True
            Case 16 'modulo versamento
                txtIntestazioneDocStampa.Enabled = False
                lnk_ImpPredefIntestazione.Enabled = False
                opzVisPrzIvati.Checked = _MostraPrezziIvatiInDoc(16)

                lblNumPredef.Visible = False
                cmbNr2.Visible = False
                btnNumerazDoc.Visible = False
                cmbNr2.Enabled = False
                btnNumerazDoc.Enabled = False

                lblInsNotePiePagina.Visible = False
                txtNotePredefPiePagina.Visible = False
                btnNotePièDiPagina.Visible = False
                del_piePagina.Visible = False
                lblInsNoteAggiuntive.Visible = False
                txtNoteGenPredef.Visible = False
                del_noteAggiuntive.Visible = False
                btnNoteGenerali.Visible = False
                bitAttivaModificaInSkDoc = True
        End Select

    End Sub


End Class
