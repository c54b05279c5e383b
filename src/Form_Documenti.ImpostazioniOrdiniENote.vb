Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets the form up for a purchase order to a supplier. Column visibility comes from the
    ''' _MostraColInOrdineAcq entries, and the footer and general notes come from the OrdineAcq
    ''' parameters. Only the controls named here are changed; anything else, such as
    ''' txtRifOrdineCliente or TabFatturaElettronica, keeps its designer or earlier state.
    ''' </summary>
    Public Sub Impostazioni_OrdineAlFornitore()
        TabControl1.TabPages.Remove(TabPageProvvigioni) ' non devo pagare provvigioni su acquisti

        ' qui non devo gestire un tubo
        panelScadenze.Visible = False
        ' The payment panels and the button that fills them from a list are hidden as a group, so
        ' no payment terms can be entered for this document type.
        panelInsScadenzeEPagamenti.Visible = False
        btnInsModPagDaElenco.Visible = False

        btnArticoliCLiente.Visible = False
        opzStampaSchedaTrasporto.Visible = False
        opzMovimentaMagazzino.Visible = False
        ' The warehouse option is unchecked as well as hidden, so a value left checked earlier
        ' cannot take effect while it is out of sight.
        opzMovimentaMagazzino.Checked = False
        cmbListino.Visible = False
        lblListino.Visible = False


        'legge le coolonne da visuallizzare per questo tipo di prev
        bitMostraGiacenza = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Giacenza")

        ' Delivered and still-to-deliver quantities are shown unconditionally for orders, without
        ' consulting any setting.
        dgDettagli.Columns("QtaConsegnata").Visible = True
        dgDettagli.Columns("QtaDaConsegnare").Visible = True

        dgDettagli.Columns("CodArticolo").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_CodArticolo")
        dgDettagli.Columns("categoria").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_categoria")
        dgDettagli.Columns("NumColli").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_NumColli")

        ' The visibility of the pack-count link comes from the _MostraColInPrev reading of
        ' vis_NumColli, set apart from the NumColli column's own setting on the line above.
        If Mod_CreaFileCfgPREV._MostraColInPrev("vis_NumColli") = True Then
            btnCalcolaNColli.Visible = True
        Else
            btnCalcolaNColli.Visible = False
        End If

        dgDettagli.Columns("AliquotaIVA").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_AliquotaIVA")
        ' For supplier orders no setting is read here: the price-list column stays hidden even if
        ' vis_ModListino is set.
        dgDettagli.Columns("ModListino").Visible = False ' sempre false

        dgDettagli.Columns("Sconto1").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Sconto1")
        dgDettagli.Columns("Sconto2").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Sconto2")
        dgDettagli.Columns("Sconto3").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Sconto3")
        dgDettagli.Columns("Sconto4").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Sconto4")
        dgDettagli.Columns("Sconto5").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Sconto5")
        dgDettagli.Columns("StoricoPrezzi").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_StoricoPrezzi")
        ' This is a two-level gate. The column is visible only when the CentriDiCosto parameter is
        ' True and the order setting vis_CentroDiCosto is also True. For example, parameter False
        ' with setting True leaves it hidden.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") = True Then ' centri di costo attivi
            dgDettagli.Columns("CentroDiCosto").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_CentroDiCosto")
        Else
            dgDettagli.Columns("CentroDiCosto").Visible = False
        End If
        dgDettagli.Columns("TotaleImponibile").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_TotaleImponibile")
        dgDettagli.Columns("TotaleImposta").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_TotaleImposta")
        dgDettagli.Columns("Provv").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Provv")
        dgDettagli.Columns("prezzoAcquisto").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_prezzoAcquisto")
        dgDettagli.Columns("Magazzino").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Magazzino")
        ' Colore and Taglia share the single key vis_TagliaColore, so they are always shown or
        ' hidden together. If ModuloTaglieEColori is any value other than 1, for example 0, both
        ' stay hidden whatever the setting says.
        If VariabiliGlobali.ModuloTaglieEColori = 1 Then
            dgDettagli.Columns("Colore").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_TagliaColore")
            dgDettagli.Columns("Taglia").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_TagliaColore")
        Else
            dgDettagli.Columns("Colore").Visible = False
            dgDettagli.Columns("Taglia").Visible = False
        End If
        dgDettagli.Columns("ScaricaMagazzino").Visible = False ' sempre false qui non operiamo sul magazzino
        ' Uses the value stored in bitMostraGiacenza earlier in this method, so the field and the
        ' column agree after this call.
        dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza ' se iscritto che legge da file vedo la giacenza

        ' When _GestLottiSeriali is off, all four lot and supplier-reference columns are forced
        ' hidden. When it is on, each one follows its own vis_ key.
        If Mod_CreaFileConfig._GestLottiSeriali = True Then ' è attivo
            dgDettagli.Columns("SerialeLotto").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_SerialeLotto")
            dgDettagli.Columns("DataScadLotto").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_DataScadLotto")
            dgDettagli.Columns("DataProdLotto").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_DataProdLotto")
            dgDettagli.Columns("NomeFornitoreRif").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_NomeFornitoreRif")
        Else ' niente colonne dedicate
            dgDettagli.Columns("SerialeLotto").Visible = False
            dgDettagli.Columns("DataScadLotto").Visible = False
            dgDettagli.Columns("DataProdLotto").Visible = False
            dgDettagli.Columns("NomeFornitoreRif").Visible = False
        End If

        ' These assignments replace whatever text is already in both boxes. If this method runs
        ' after a saved document's notes are loaded, those notes are overwritten by the parameter
        ' defaults.
        cmbNotePieDiPagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagOrdineAcq FROM TAB_PARAMETRI")
        txtNoteGeneriche.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenOrdineAcq FROM TAB_PARAMETRI")

        ' In a supplier order only the quote and customer order menu items stay available. The
        ' invoice, proforma, DDT and supplier order items are hidden.
        MnuIncludiFattura.Visible = False
        MnuIncludiFatturaProforma.Visible = False
        MnuIncludiDDT.Visible = False
        MnuIncludiPrev.Visible = True
        MnuIncludiOrdine.Visible = True
        MnuIncludiOrdineAlFornitore.Visible = False ' a prescindere

    End Sub
    ''' <summary>
    ''' Sets the form up for a customer order. It shows the customer order reference fields, removes
    ''' the shipping tab and reads columns, the VAT-included price option and notes from the
    ''' OrdineVen settings. Only the controls named here are changed; for instance, cmbListino,
    ''' btnArticoliCLiente and TabPageProvvigioni are left as they were.
    ''' </summary>
    Public Sub Impostazioni_OrdineCliente()
        txtRifOrdineCliente.Visible = True  ' visibile solo per gli ordini clienti
        lblRifOrdineCliente.Visible = True ' visibile solo per gli ordini clienti
        TabControl1.TabPages.Remove(TabPageSpedizioni) ' non sono gestiti i DDT quindi non è gestibile l'aspetto vettore

        ' qui non devo gestire un tubo
        panelScadenze.Visible = False
        panelInsScadenzeEPagamenti.Visible = False
        btnInsModPagDaElenco.Visible = False

        opzStampaSchedaTrasporto.Visible = False
        ' The warehouse option is unchecked before it is hidden, so a stale checked state cannot
        ' remain behind the hidden control.
        opzMovimentaMagazzino.Checked = False
        opzMovimentaMagazzino.Visible = False

        ' The checkbox is set from the order setting before SelezionaIvatoNonIvato runs, so that
        ' call sees the new state. Swapping the two lines would apply the previous state.
        opzInsPrzIvato.Checked = Mod_CreaFileCfgORDVEN._MostraPrzIvatiInOrdiniV
        SelezionaIvatoNonIvato()

        ' This assignment must come before the Giacenza column line further down, which reads the
        ' field.
        bitMostraGiacenza = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Giacenza") ' se iscritto che legge da file vedo la giacenza

        dgDettagli.Columns("QtaConsegnata").Visible = True
        dgDettagli.Columns("QtaDaConsegnare").Visible = True

        dgDettagli.Columns("CodArticolo").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_CodArticolo")
        dgDettagli.Columns("categoria").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_categoria")
        dgDettagli.Columns("NumColli").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_NumColli")

        If Mod_CreaFileCfgPREV._MostraColInPrev("vis_NumColli") = True Then
            btnCalcolaNColli.Visible = True
        Else
            btnCalcolaNColli.Visible = False
        End If

        dgDettagli.Columns("AliquotaIVA").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_AliquotaIVA")
        ' Unlike the supplier order layout, the price-list column here follows its vis_ModListino
        ' setting.
        dgDettagli.Columns("ModListino").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_ModListino")

        dgDettagli.Columns("Sconto1").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Sconto1")
        dgDettagli.Columns("Sconto2").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Sconto2")
        dgDettagli.Columns("Sconto3").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Sconto3")
        dgDettagli.Columns("Sconto4").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Sconto4")
        dgDettagli.Columns("Sconto5").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Sconto5")
        dgDettagli.Columns("StoricoPrezzi").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_StoricoPrezzi")
        ' Same two-level gate as for supplier orders. The column is shown only when both the
        ' CentriDiCosto parameter and vis_CentroDiCosto are True.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") = True Then ' centri di costo attivi
            dgDettagli.Columns("CentroDiCosto").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_CentroDiCosto")
        Else
            dgDettagli.Columns("CentroDiCosto").Visible = False
        End If
        dgDettagli.Columns("TotaleImponibile").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_TotaleImponibile")
        dgDettagli.Columns("TotaleImposta").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_TotaleImposta")
        dgDettagli.Columns("Provv").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Provv")
        dgDettagli.Columns("prezzoAcquisto").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_prezzoAcquisto")
        dgDettagli.Columns("Magazzino").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Magazzino")
        ' Colore and Taglia both follow the single key vis_TagliaColore, and only while
        ' ModuloTaglieEColori equals 1.
        If VariabiliGlobali.ModuloTaglieEColori = 1 Then
            dgDettagli.Columns("Colore").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_TagliaColore")
            dgDettagli.Columns("Taglia").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_TagliaColore")
        Else
            dgDettagli.Columns("Colore").Visible = False
            dgDettagli.Columns("Taglia").Visible = False
        End If
        ' The per-row warehouse column is always hidden for customer orders, in line with the
        ' hidden and unchecked warehouse option above.
        dgDettagli.Columns("ScaricaMagazzino").Visible = False ' sempre false qui non operiamo sul magazzino
        dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza

        If Mod_CreaFileConfig._GestLottiSeriali = True Then ' è attivo
            dgDettagli.Columns("SerialeLotto").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_SerialeLotto")
            dgDettagli.Columns("DataScadLotto").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_DataScadLotto")
            dgDettagli.Columns("DataProdLotto").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_DataProdLotto")
            dgDettagli.Columns("NomeFornitoreRif").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_NomeFornitoreRif")
        Else ' niente colonne dedicate
            dgDettagli.Columns("SerialeLotto").Visible = False
            dgDettagli.Columns("DataScadLotto").Visible = False
            dgDettagli.Columns("DataProdLotto").Visible = False
            dgDettagli.Columns("NomeFornitoreRif").Visible = False
        End If

        ' The customer order footer and general notes replace any text already in the two boxes.
        cmbNotePieDiPagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagOrdineVen FROM TAB_PARAMETRI") ' note pie di pag di ordine cliente
        txtNoteGeneriche.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenOrdineVen FROM TAB_PARAMETRI")

        MnuIncludiFattura.Visible = False
        MnuIncludiFatturaProforma.Visible = False
        MnuIncludiDDT.Visible = False
        MnuIncludiPrev.Visible = True
        ' The customer order layout differs from the supplier order layout only in hiding the
        ' order item as well, which leaves quotes as the only thing that can be included.
        MnuIncludiOrdine.Visible = False
        MnuIncludiOrdineAlFornitore.Visible = False ' a prescindere

    End Sub
    ''' <summary>
    ''' Sets the form up for a credit note. It hides costs and revenues, shows the instalment
    ''' totals, turns warehouse movement on, exposes the reference to the original invoice and reads
    ''' columns and notes from the NC settings. It also shows or hides the cash VAT option from the
    ''' current company's record and appends the e-invoice tab.
    ''' </summary>
    Public Sub Impostazioni_NotaDiAccredito()

        ' qui non devo gestire un tubo
        PanelCostiERicavi.Visible = False ' a nessuno interesano i costi e i ricavi
        ' This method does not change panelScadenze or panelInsScadenzeEPagamenti, so they keep
        ' their designer or earlier state while the instalment totals panel is shown.
        PanTotaliRate.Visible = True ' se ce sono rimborsi devo pagare
        TabControl1.TabPages.Remove(TabPageSpedizioni) ' escudo i dati per il vettore i colli ecc perchè non emetto DDT per nota di accredito

        opzStampaSchedaTrasporto.Visible = False ' nuovo e comune a tutti!
        opzMovimentaMagazzino.Visible = True
        ' The warehouse option is shown and always checked for credit notes. The user can still
        ' clear it, but every call to this method starts from checked.
        opzMovimentaMagazzino.Checked = True ' devo metterlo sempre
        btnRifFattura.Visible = True ' per mettere il riferimento alla fattura di partenza di questa nota di accredito

        ' The VAT-included price option is set before SelezionaIvatoNonIvato so that call works on
        ' the credit note setting, not on a previous layout's state.
        opzInsPrzIvato.Checked = Mod_CreaFileCfgNC._MostraPrzIvatiInNC
        SelezionaIvatoNonIvato()

        ' The field must be assigned here, before the Giacenza column line below reads it.
        bitMostraGiacenza = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Giacenza") ' se iscritto che legge da file vedo la giacenza

        dgDettagli.Columns("CodArticolo").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_CodArticolo")
        dgDettagli.Columns("categoria").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_categoria")
        dgDettagli.Columns("NumColli").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_NumColli")
        If Mod_CreaFileCfgPREV._MostraColInPrev("vis_NumColli") = True Then
            btnCalcolaNColli.Visible = True
        Else
            btnCalcolaNColli.Visible = False
        End If

        dgDettagli.Columns("AliquotaIVA").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_AliquotaIVA")
        dgDettagli.Columns("ModListino").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_ModListino")

        dgDettagli.Columns("Sconto1").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Sconto1")
        dgDettagli.Columns("Sconto2").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Sconto2")
        dgDettagli.Columns("Sconto3").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Sconto3")
        dgDettagli.Columns("Sconto4").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Sconto4")
        dgDettagli.Columns("Sconto5").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Sconto5")

        dgDettagli.Columns("StoricoPrezzi").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_StoricoPrezzi")

        ' The cost centre column needs both the CentriDiCosto parameter and the credit note's
        ' vis_CentroDiCosto setting to be True; if either is False it is hidden.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") = True Then ' centri di costo attivi
            dgDettagli.Columns("CentroDiCosto").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_CentroDiCosto")
        Else
            dgDettagli.Columns("CentroDiCosto").Visible = False
        End If

        dgDettagli.Columns("TotaleImponibile").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_TotaleImponibile")
        dgDettagli.Columns("TotaleImposta").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_TotaleImposta")
        dgDettagli.Columns("Provv").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Provv")
        dgDettagli.Columns("prezzoAcquisto").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_prezzoAcquisto")
        dgDettagli.Columns("Magazzino").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Magazzino")
        ' As in the other layouts, any ModuloTaglieEColori value other than 1 hides both Colore
        ' and Taglia regardless of vis_TagliaColore.
        If VariabiliGlobali.ModuloTaglieEColori = 1 Then
            dgDettagli.Columns("Colore").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_TagliaColore")
            dgDettagli.Columns("Taglia").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_TagliaColore")
        Else
            dgDettagli.Columns("Colore").Visible = False
            dgDettagli.Columns("Taglia").Visible = False
        End If

        dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza ' se iscritto che legge da file vedo la giacenza

        ' Lot, expiry, production date and supplier-reference columns appear only when
        ' _GestLottiSeriali is on and their own vis_ key is set.
        If Mod_CreaFileConfig._GestLottiSeriali = True Then ' è attivo
            dgDettagli.Columns("SerialeLotto").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_SerialeLotto")
            dgDettagli.Columns("DataScadLotto").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_DataScadLotto")
            dgDettagli.Columns("DataProdLotto").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_DataProdLotto")
            dgDettagli.Columns("NomeFornitoreRif").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_NomeFornitoreRif")
        Else ' non è gestito niente del genere lascio tutto invisibile
            dgDettagli.Columns("SerialeLotto").Visible = False
            dgDettagli.Columns("DataScadLotto").Visible = False
            dgDettagli.Columns("DataProdLotto").Visible = False
            dgDettagli.Columns("NomeFornitoreRif").Visible = False
        End If

        ' Shown unconditionally for credit notes, with no setting consulted, so each row can have
        ' its own warehouse flag alongside the form-level option set above.
        dgDettagli.Columns("ScaricaMagazzino").Visible = True

        ' The credit note footer and general notes replace any text already in the boxes.
        cmbNotePieDiPagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagNC FROM TAB_PARAMETRI") ' note pie di pag di nota credito
        txtNoteGeneriche.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenNC FROM TAB_PARAMETRI")

        ' Only invoices can be included in a credit note. Every other include item is hidden.
        MnuIncludiFattura.Visible = True
        MnuIncludiFatturaProforma.Visible = False
        MnuIncludiDDT.Visible = False
        MnuIncludiPrev.Visible = False
        MnuIncludiOrdine.Visible = False
        MnuIncludiOrdineAlFornitore.Visible = False

        ' Reads the IvaPerCassa flag of the company whose ID is held in intIDAziendaCorrente. The
        ' checkbox and lblSplitPayment always move together: both visible with the box checked
        ' when the flag is True, both hidden with the box unchecked otherwise.
        If cl.sqlScalar_bit("SELECT IvaPerCassa FROM AZIENDA WHERE IDAzienda = " & intIDAziendaCorrente) = True Then
            ' se la ditta è abilitata all'iva per cassa
            opzIvaPerCassa.Visible = True
            opzIvaPerCassa.Checked = True
            lblSplitPayment.Visible = True
        Else
            ' non è ditta abilitata iva per cassa
            opzIvaPerCassa.Visible = False
            ' Unchecking while hiding means a company without cash VAT never leaves the option
            ' checked from an earlier layout.
            opzIvaPerCassa.Checked = False
            lblSplitPayment.Visible = False
        End If

        ' legate alle fatt elettroniche  
        TabControl1.TabPages.Add(TabFatturaElettronica)
        ' The e-invoice tab is appended after the existing pages, and its fields button is made
        ' visible with it.
        btnCampiFattElttr.Visible = True

    End Sub
    ''' <summary>
    ''' Sets the form up for goods returned to a supplier. It hides the price list and customer
    ''' article controls, re-adds the shipping tab and reads columns from the
    ''' _MostraColInDDTResoAFornitore entries, with notes from the DDT parameters. It assigns
    ''' bitMostraGiacenza from the same entries before the Giacenza column reads it.
    ''' </summary>
    Public Sub Impostazioni_DocResoAFornitore()
        cmbListino.Visible = False
        lblListino.Visible = False
        btnArticoliCLiente.Visible = False
        ' The VAT-included option comes from _MostraPrezziIvatiInDoc with argument 14, and is set
        ' before SelezionaIvatoNonIvato runs further down.
        opzInsPrzIvato.Checked = Mod_CreaFileConfig._MostraPrezziIvatiInDoc(eTipoDoc.DocumentoDiTrasportoFornitore)
        ' The shipping tab is appended at the end of the tab strip, after any pages already
        ' present.
        TabControl1.TabPages.Add(TabPageSpedizioni)
        ' The automatic pack-count option restores its stored state, looked up by the option's
        ' name and this form's Name.
        opzCalcolaColliAut.Checked = Mod_CreaFileConfig._VisStatoCheckBox("opzCalcolaColliAut", Me.Name)


        ' qui non devo gestire un tubo
        panelScadenze.Visible = False
        panelInsScadenzeEPagamenti.Visible = False
        btnInsModPagDaElenco.Visible = False

        ' caratteristiche 
        opzStampaSchedaTrasporto.Visible = True ' visibile solo in ddt e fatture
        ' The warehouse option is made visible here, but its Checked state is not set, so it keeps
        ' its designer or earlier value.
        opzMovimentaMagazzino.Visible = True 'solo in DDT e NC
        ' colTipoConto is hidden only in this layout. The other three methods leave it as it is.
        dgDettagli.Columns("colTipoConto").Visible = False
        SelezionaIvatoNonIvato()

        dgDettagli.Columns("CodArticolo").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_CodArticolo")
        dgDettagli.Columns("categoria").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_categoria")
        dgDettagli.Columns("NumColli").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_NumColli")
        ' The pack-count link follows the general _MostraColInDDT reading of vis_NumColli, while
        ' the NumColli column above follows the return-specific reader.
        If Mod_CreaFileCfgDDT._MostraColInDDT("vis_NumColli") = True Then
            btnCalcolaNColli.Visible = True
        Else
            btnCalcolaNColli.Visible = False
        End If

        dgDettagli.Columns("AliquotaIVA").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_AliquotaIVA")
        ' The price-list column is always hidden for supplier returns, as it is for supplier
        ' orders.
        dgDettagli.Columns("ModListino").Visible = False

        dgDettagli.Columns("Sconto1").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_Sconto1")
        dgDettagli.Columns("Sconto2").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_Sconto2")
        dgDettagli.Columns("Sconto3").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_Sconto3")
        dgDettagli.Columns("Sconto4").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_Sconto4")
        dgDettagli.Columns("Sconto5").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_Sconto5")

        dgDettagli.Columns("StoricoPrezzi").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_StoricoPrezzi")
        ' The cost centre column requires both the CentriDiCosto parameter and the return's
        ' vis_CentroDiCosto setting to be True.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") = True Then ' centri di costo attivi
            dgDettagli.Columns("CentroDiCosto").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_CentroDiCosto")
        Else
            dgDettagli.Columns("CentroDiCosto").Visible = False
        End If
        dgDettagli.Columns("TotaleImponibile").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_TotaleImponibile")
        dgDettagli.Columns("TotaleImposta").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_TotaleImposta")
        dgDettagli.Columns("Provv").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_Provv")
        dgDettagli.Columns("prezzoAcquisto").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_prezzoAcquisto")
        dgDettagli.Columns("Magazzino").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_Magazzino")
        If VariabiliGlobali.ModuloTaglieEColori = 1 Then
            dgDettagli.Columns("Colore").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_TagliaColore")
            dgDettagli.Columns("Taglia").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_TagliaColore")
        Else
            dgDettagli.Columns("Colore").Visible = False
            dgDettagli.Columns("Taglia").Visible = False
        End If

        ' Unlike the other layouts, the per-row warehouse column here is configurable through
        ' vis_ScaricaMagazzino.
        dgDettagli.Columns("ScaricaMagazzino").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_ScaricaMagazzino")

        ' bitMostraGiacenza is refreshed here from the return setting before the column reads it.
        bitMostraGiacenza = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_Giacenza")
        dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza ' se iscritto che legge da file vedo la giacenza

        If Mod_CreaFileConfig._GestLottiSeriali = True Then ' è attivo
            dgDettagli.Columns("SerialeLotto").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_SerialeLotto")
            dgDettagli.Columns("DataScadLotto").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_DataScadLotto")
            dgDettagli.Columns("DataProdLotto").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_DataProdLotto")
            dgDettagli.Columns("NomeFornitoreRif").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_NomeFornitoreRif")
        Else ' niente colonne dedicate
            dgDettagli.Columns("SerialeLotto").Visible = False
            dgDettagli.Columns("DataScadLotto").Visible = False
            dgDettagli.Columns("DataProdLotto").Visible = False
            dgDettagli.Columns("NomeFornitoreRif").Visible = False
        End If

        ' Supplier returns take the DDT footer and general notes, replacing any text already in
        ' the two boxes.
        cmbNotePieDiPagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagDDT FROM TAB_PARAMETRI") ' note pie di pag di DDT
        txtNoteGeneriche.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenDDT FROM TAB_PARAMETRI")

        ' A supplier return can include a proforma, a quote or an order; the invoice, DDT and
        ' supplier order items are hidden.
        MnuIncludiFattura.Visible = False
        MnuIncludiFatturaProforma.Visible = True
        MnuIncludiDDT.Visible = False
        MnuIncludiPrev.Visible = True
        MnuIncludiOrdine.Visible = True
        MnuIncludiOrdineAlFornitore.Visible = False

    End Sub
End Class
