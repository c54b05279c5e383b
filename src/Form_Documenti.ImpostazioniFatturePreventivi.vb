Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Whether the stock-on-hand column Giacenza is shown. Each Impostazioni_ method first reads
    ''' this from the saved column setting for its own document type, then applies it to the grid,
    ''' so the field holds the setting of the last method that ran.
    ''' </summary>
    Private bitMostraGiacenza As Boolean
    ''' <summary>
    ''' Display name of the document. Only Impostazioni_Fattura sets it, and only for the codes
    ''' FIMM, FNDA and FACC; with FPRO or any other code it keeps the value it already had.
    ''' </summary>
    Private strNomeDocumento As String
    ''' <summary>
    ''' Invoice type code that Impostazioni_Fattura branches on, so it has to be set before that
    ''' method runs. The recognised codes are FIMM, FNDA, FACC and FPRO. Any other value skips every
    ''' tab and option branch, but the columns, notes and menus are still configured from the
    ''' invoice settings.
    ''' </summary>
    Private strTipoFatt As String

    ''' <summary>
    ''' Added to TabControl1 only by Impostazioni_Fattura for FIMM, FNDA and FACC; none of the
    ''' methods here remove it.
    ''' </summary>
    Friend WithEvents TabFatturaElettronica As System.Windows.Forms.TabPage
    Friend WithEvents btnGeneraOrdineSottoscorta As System.Windows.Forms.Button

    ''' <summary>
    ''' Configures the screen for a fiscal receipt: shipping tab removed, warehouse movement option
    ''' off, price default and grid columns from the receipt settings, receipt footer and notes, and
    ''' a restricted set of inclusion menus. Every _MostraColonna call here passes the same "9"
    ''' argument next to the column key, and _MostraPrezziIvatiInDoc gets 9 as well.
    ''' </summary>
    Public Sub Impostazioni_RicevutaFiscale()
        'rimuove il tab spedzioni
        TabControl1.TabPages.Remove(TabPageSpedizioni)

        'Movimenta magazzino
        opzMovimentaMagazzino.Visible = False
        ' The option is both hidden and unchecked, so a checked state left from earlier cannot
        ' stay in effect while the user can no longer see or change it.
        opzMovimentaMagazzino.Checked = False

        'Prezzoi dettaglio
        opzInsPrzIvato.Checked = _MostraPrezziIvatiInDoc(eTipoDoc.RicevuteFiscale)

        ' Called only after opzInsPrzIvato has received its saved default, so the checkbox state
        ' is already final when it runs; every Impostazioni_ method keeps this order.
        SelezionaIvatoNonIvato()

        'gestisce la visibilità della colonna della giacenza
        '------------------------------------------------------------------------------------------------
        bitMostraGiacenza = _MostraColonna("vis_Giacenza", "9")

        'gestisce la visibilità delle colonne
        '------------------------------------------------------------------------------------------------
        dgDettagli.Columns("CodArticolo").Visible = _MostraColonna("vis_CodArticolo", "9")
        dgDettagli.Columns("categoria").Visible = _MostraColonna("vis_categoria", "9")
        dgDettagli.Columns("NumColli").Visible = _MostraColonna("vis_NumColli", "9")

        ' The colli calculation button follows the same saved key as the NumColli column: with
        ' vis_NumColli True both are shown, with False both are hidden. The setting is read a
        ' second time here rather than reusing the column's value.
        If _MostraColonna("vis_NumColli", "9") = True Then
            btnCalcolaNColli.Visible = True
        Else
            btnCalcolaNColli.Visible = False
        End If
        dgDettagli.Columns("AliquotaIVA").Visible = _MostraColonna("vis_AliquotaIVA", "9")
        dgDettagli.Columns("ModListino").Visible = _MostraColonna("vis_ModListino", "9")
        dgDettagli.Columns("Sconto1").Visible = _MostraColonna("vis_Sconto1", "9")
        dgDettagli.Columns("Sconto2").Visible = _MostraColonna("vis_Sconto2", "9")
        dgDettagli.Columns("Sconto3").Visible = _MostraColonna("vis_Sconto3", "9")
        dgDettagli.Columns("Sconto4").Visible = _MostraColonna("vis_Sconto4", "9")
        dgDettagli.Columns("Sconto5").Visible = _MostraColonna("vis_Sconto5", "9")
        dgDettagli.Columns("StoricoPrezzi").Visible = _MostraColonna("vis_StoricoPrezzi", "9")

        ' The cost-centre column needs two conditions: the CentriDiCosto flag in TAB_PARAMETRI and
        ' the saved column setting. With the flag False the column stays hidden even when
        ' vis_CentroDiCosto is True.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") = True Then
            dgDettagli.Columns("CentroDiCosto").Visible = _MostraColonna("vis_CentroDiCosto", "9")
        Else
            dgDettagli.Columns("CentroDiCosto").Visible = False
        End If

        dgDettagli.Columns("TotaleImponibile").Visible = _MostraColonna("vis_TotaleImponibile", "9")
        dgDettagli.Columns("TotaleImposta").Visible = _MostraColonna("vis_TotaleImposta", "9")
        dgDettagli.Columns("Provv").Visible = _MostraColonna("vis_Provv", "9")
        dgDettagli.Columns("prezzoAcquisto").Visible = _MostraColonna("vis_prezzoAcquisto", "9")
        dgDettagli.Columns("Magazzino").Visible = _MostraColonna("vis_Magazzino", "9")

        ' Size and colour share the single key vis_TagliaColore, so they are always shown or
        ' hidden together; when ModuloTaglieEColori is anything other than 1, both are hidden
        ' without consulting the setting.
        If ModuloTaglieEColori = 1 Then
            dgDettagli.Columns("Colore").Visible = _MostraColonna("vis_TagliaColore", "9")
            dgDettagli.Columns("Taglia").Visible = _MostraColonna("vis_TagliaColore", "9")
        Else
            dgDettagli.Columns("Colore").Visible = False
            dgDettagli.Columns("Taglia").Visible = False
        End If

        dgDettagli.Columns("ScaricaMagazzino").Visible = _MostraColonna("vis_ScaricaMagazzino", "9")

        ' Applies the value read into bitMostraGiacenza at the start of the method.
        dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza

        ' The four lot and serial columns are gated by _GestLottiSeriali: when it returns False
        ' all four are hidden whatever their saved keys say; when True each follows its own key.
        If _GestLottiSeriali() = True Then
            dgDettagli.Columns("SerialeLotto").Visible = _MostraColonna("vis_SerialeLotto", "9")
            dgDettagli.Columns("DataScadLotto").Visible = _MostraColonna("vis_DataScadLotto", "9")
            dgDettagli.Columns("DataProdLotto").Visible = _MostraColonna("vis_DataProdLotto", "9")
            dgDettagli.Columns("NomeFornitoreRif").Visible = _MostraColonna("vis_NomeFornitoreRif", "9")
        Else
            dgDettagli.Columns("SerialeLotto").Visible = False
            dgDettagli.Columns("DataScadLotto").Visible = False
            dgDettagli.Columns("DataProdLotto").Visible = False
            dgDettagli.Columns("NomeFornitoreRif").Visible = False
        End If

        'Note versamento su piè di pagina
        cmbNotePieDiPagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagRF FROM TAB_PARAMETRI")
        ' Both note boxes are replaced with the receipt defaults from TAB_PARAMETRI, so any text
        ' they held before this call is lost.
        txtNoteGeneriche.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenRF FROM TAB_PARAMETRI")

        'Visibiilità opzione di inserimento prodotti da altri documenti
        '-----------------------------------------------------------------------------------------------------------------------------------
        MnuIncludiFattura.Visible = False
        ' A receipt can pull lines from DDT, quotes and customer orders, but not from invoices,
        ' proforma invoices or supplier orders.
        MnuIncludiFatturaProforma.Visible = False
        MnuIncludiDDT.Visible = True
        MnuIncludiPrev.Visible = True
        MnuIncludiOrdine.Visible = True
        MnuIncludiOrdineAlFornitore.Visible = False

    End Sub
    ''' <summary>
    ''' Configures the screen for a standalone proforma invoice: shipping tab removed, due-date and
    ''' payment panels hidden, warehouse movement off, and grid columns driven by the proforma
    ''' settings through _MostraColInFattProforma. The FPRO code handled in Impostazioni_Fattura
    ''' takes its columns from the invoice settings instead.
    ''' </summary>
    Public Sub Impostazioni_FatturaProforma()
        'rimuove il tab spedzioni
        TabControl1.TabPages.Remove(TabPageSpedizioni)

        'Impostazioni Inserimento modalità di pagamento e scadenze
        panelScadenze.Visible = False
        ' The due-date panel, the payment entry panel and the button that fills payments from a
        ' list are hidden together; receipts and invoices leave all three as they are.
        panelInsScadenzeEPagamenti.Visible = False
        btnInsModPagDaElenco.Visible = False

        'Movimenta magazzino
        opzMovimentaMagazzino.Visible = False
        ' As for receipts, the option is hidden and unchecked together.
        opzMovimentaMagazzino.Checked = False

        'Prezzoi dettaglio
        opzInsPrzIvato.Checked = _MostraPrzIvatiInFattureV()

        ' The price default set just above comes from the invoice setting
        ' _MostraPrzIvatiInFattureV, not a proforma-specific one, while the columns below use the
        ' proforma keys.
        SelezionaIvatoNonIvato()

        'gestisce la visibilità della colonna della giacenza
        '------------------------------------------------------------------------------------------------
        bitMostraGiacenza = _MostraColInFattProforma("vis_Giacenza")

        'gestisce la visibilità delle colonne
        '------------------------------------------------------------------------------------------------
        dgDettagli.Columns("CodArticolo").Visible = _MostraColInFattProforma("vis_CodArticolo")
        dgDettagli.Columns("categoria").Visible = _MostraColInFattProforma("vis_categoria")
        dgDettagli.Columns("NumColli").Visible = _MostraColInFattProforma("vis_NumColli")

        ' Same pairing as for receipts: the NumColli column and btnCalcolaNColli are shown or
        ' hidden together.
        If _MostraColInFattProforma("vis_NumColli") = True Then
            btnCalcolaNColli.Visible = True
        Else
            btnCalcolaNColli.Visible = False
        End If
        dgDettagli.Columns("AliquotaIVA").Visible = _MostraColInFattProforma("vis_AliquotaIVA")
        dgDettagli.Columns("ModListino").Visible = _MostraColInFattProforma("vis_ModListino")
        dgDettagli.Columns("Sconto1").Visible = _MostraColInFattProforma("vis_Sconto1")
        dgDettagli.Columns("Sconto2").Visible = _MostraColInFattProforma("vis_Sconto2")
        dgDettagli.Columns("Sconto3").Visible = _MostraColInFattProforma("vis_Sconto3")
        dgDettagli.Columns("Sconto4").Visible = _MostraColInFattProforma("vis_Sconto4")
        dgDettagli.Columns("Sconto5").Visible = _MostraColInFattProforma("vis_Sconto5")
        dgDettagli.Columns("StoricoPrezzi").Visible = _MostraColInFattProforma("vis_StoricoPrezzi")

        ' Same two-condition rule for the cost-centre column as in the other methods.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") = True Then
            dgDettagli.Columns("CentroDiCosto").Visible = _MostraColInFattProforma("vis_CentroDiCosto")
        Else
            dgDettagli.Columns("CentroDiCosto").Visible = False
        End If

        dgDettagli.Columns("TotaleImponibile").Visible = _MostraColInFattProforma("vis_TotaleImponibile")
        dgDettagli.Columns("TotaleImposta").Visible = _MostraColInFattProforma("vis_TotaleImposta")
        dgDettagli.Columns("Provv").Visible = _MostraColInFattProforma("vis_Provv")
        dgDettagli.Columns("prezzoAcquisto").Visible = _MostraColInFattProforma("vis_prezzoAcquisto")
        dgDettagli.Columns("Magazzino").Visible = _MostraColInFattProforma("vis_Magazzino")

        If ModuloTaglieEColori = 1 Then
            dgDettagli.Columns("Colore").Visible = _MostraColInFattProforma("vis_TagliaColore")
            dgDettagli.Columns("Taglia").Visible = _MostraColInFattProforma("vis_TagliaColore")
        Else
            dgDettagli.Columns("Colore").Visible = False
            dgDettagli.Columns("Taglia").Visible = False
        End If

        dgDettagli.Columns("ScaricaMagazzino").Visible = _MostraColInFattProforma("vis_ScaricaMagazzino")

        dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza

        If _GestLottiSeriali() = True Then
            dgDettagli.Columns("SerialeLotto").Visible = _MostraColInFattProforma("vis_SerialeLotto")
            dgDettagli.Columns("DataScadLotto").Visible = _MostraColInFattProforma("vis_DataScadLotto")
            dgDettagli.Columns("DataProdLotto").Visible = _MostraColInFattProforma("vis_DataProdLotto")
            dgDettagli.Columns("NomeFornitoreRif").Visible = _MostraColInFattProforma("vis_NomeFornitoreRif")
        Else
            dgDettagli.Columns("SerialeLotto").Visible = False
            dgDettagli.Columns("DataScadLotto").Visible = False
            dgDettagli.Columns("DataProdLotto").Visible = False
            dgDettagli.Columns("NomeFornitoreRif").Visible = False
        End If

        'Note versamento su piè di pagina
        cmbNotePieDiPagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagFattProf FROM TAB_PARAMETRI")
        ' Loads the proforma footer and general notes from TAB_PARAMETRI, replacing any current
        ' text.
        txtNoteGeneriche.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenFattProf FROM TAB_PARAMETRI")

        'Visibiilità opzione di inserimento prodotti da altri documenti
        '-----------------------------------------------------------------------------------------------------------------------------------
        MnuIncludiFattura.Visible = False
        ' A proforma invoice can include lines only from quotes and customer orders.
        MnuIncludiFatturaProforma.Visible = False
        MnuIncludiDDT.Visible = False
        MnuIncludiPrev.Visible = True
        MnuIncludiOrdine.Visible = True
        MnuIncludiOrdineAlFornitore.Visible = False


    End Sub
    ''' <summary>
    ''' Configures the screen for the invoice type held in strTipoFatt. The first block handles the
    ''' type-specific tabs and options. Everything after it is applied the same way for every code:
    ''' price default, columns from _MostraColInFattureV, notes, menus, lot date, VAT-on-cash and
    ''' the linked-names panel. For example, with FACC the shipping and electronic-invoice tabs are
    ''' added and the transport sheet option is shown, while with FIMM the shipping tab is removed
    ''' instead.
    ''' </summary>
    Public Sub Impostazioni_Fattura()
        'mostra totali rate
        PanTotaliRate.Visible = True

        ' FIMM and FNDA differ only in the document name: both remove the shipping tab, hide the
        ' transport sheet option, show the column and add the electronic-invoice tab.
        If strTipoFatt = "FIMM" Then
            strNomeDocumento = "Fattura Immediata"
            'rimuove il tab spedzioni
            TabControl1.TabPages.Remove(TabPageSpedizioni)

            'Visibilità opzione Scheda di trasporto
            opzStampaSchedaTrasporto.Visible = False

            ' Shown here, but the saved vis_ScaricaMagazzino setting applied later in this method
            ' gives the column its final visibility.
            dgDettagli.Columns("ScaricaMagazzino").Visible = True

            'Visibilta Tab fatturaElttornica
            TabControl1.TabPages.Add(TabFatturaElettronica)
            btnCampiFattElttr.Visible = True
        ElseIf strTipoFatt = "FNDA" Then
            strNomeDocumento = "Fattura Nota di Addebito"
            'rimuove il tab spedzioni
            TabControl1.TabPages.Remove(TabPageSpedizioni)

            'Visibilità opzione Scheda di trasporto
            opzStampaSchedaTrasporto.Visible = False

            dgDettagli.Columns("ScaricaMagazzino").Visible = True

            'Visibilta Tab fatturaElttornica
            TabControl1.TabPages.Add(TabFatturaElettronica)
            btnCampiFattElttr.Visible = True
        ElseIf strTipoFatt = "FACC" Then
            ' Accompanying invoice: the only code that both adds the shipping tab and shows the
            ' transport sheet option.
            strNomeDocumento = "Fattura Accompagnatoria"
            'inserisce il tab spedizioni
            TabControl1.TabPages.Add(TabPageSpedizioni)
            ' Restores the automatic colli calculation checkbox from its saved state, looked up by
            ' the control name together with this form's Name.
            opzCalcolaColliAut.Checked = _VisStatoCheckBox("opzCalcolaColliAut", Name)

            'Visibilità opzione Scheda di trasporto
            opzStampaSchedaTrasporto.Visible = True

            dgDettagli.Columns("ScaricaMagazzino").Visible = True


            'Visibilta Tab fatturaElttornica
            TabControl1.TabPages.Add(TabFatturaElettronica)
            btnCampiFattElttr.Visible = True
        ElseIf strTipoFatt = "FPRO" Then
            'inserisce il tab spedizioni
            TabControl1.TabPages.Add(TabPageSpedizioni)
            ' FPRO adds the shipping tab, but it adds no electronic-invoice tab and sets no
            ' document name, so strNomeDocumento keeps its previous value.
            opzCalcolaColliAut.Checked = _VisStatoCheckBox("opzCalcolaColliAut", Name)

            'Visibilità opzione Scheda di trasporto
            opzStampaSchedaTrasporto.Visible = False

            'Movimenta magazzino
            opzMovimentaMagazzino.Visible = False
            ' As in the proforma and quote methods, the warehouse option is hidden and unchecked
            ' together.
            opzMovimentaMagazzino.Checked = False

            ' This hiding is also overridden by the saved vis_ScaricaMagazzino setting applied
            ' further down.
            dgDettagli.Columns("ScaricaMagazzino").Visible = False
        End If
        'Prezzoi dettaglio
        opzInsPrzIvato.Checked = _MostraPrzIvatiInFattureV()

        ' Every invoice code, FPRO included, takes its price default and its columns from the
        ' invoice settings (_MostraPrzIvatiInFattureV and _MostraColInFattureV).
        SelezionaIvatoNonIvato()

        'gestisce la visibilità della colonna della giacenza
        '------------------------------------------------------------------------------------------------
        bitMostraGiacenza = _MostraColInFattureV("vis_Giacenza")

        'gestisce la visibilità delle colonne
        '------------------------------------------------------------------------------------------------
        dgDettagli.Columns("CodArticolo").Visible = _MostraColInFattureV("vis_CodArticolo")
        dgDettagli.Columns("categoria").Visible = _MostraColInFattureV("vis_categoria")
        dgDettagli.Columns("NumColli").Visible = _MostraColInFattureV("vis_NumColli")

        If _MostraColInFattureV("vis_NumColli") = True Then
            btnCalcolaNColli.Visible = True
        Else
            btnCalcolaNColli.Visible = False
        End If
        dgDettagli.Columns("AliquotaIVA").Visible = _MostraColInFattureV("vis_AliquotaIVA")
        dgDettagli.Columns("ModListino").Visible = _MostraColInFattureV("vis_ModListino")
        dgDettagli.Columns("Sconto1").Visible = _MostraColInFattureV("vis_Sconto1")
        dgDettagli.Columns("Sconto2").Visible = _MostraColInFattureV("vis_Sconto2")
        dgDettagli.Columns("Sconto3").Visible = _MostraColInFattureV("vis_Sconto3")
        dgDettagli.Columns("Sconto4").Visible = _MostraColInFattureV("vis_Sconto4")
        dgDettagli.Columns("Sconto5").Visible = _MostraColInFattureV("vis_Sconto5")
        dgDettagli.Columns("StoricoPrezzi").Visible = _MostraColInFattureV("vis_StoricoPrezzi")

        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") = True Then
            dgDettagli.Columns("CentroDiCosto").Visible = _MostraColInFattureV("vis_CentroDiCosto")
        Else
            dgDettagli.Columns("CentroDiCosto").Visible = False
        End If

        dgDettagli.Columns("TotaleImponibile").Visible = _MostraColInFattureV("vis_TotaleImponibile")
        dgDettagli.Columns("TotaleImposta").Visible = _MostraColInFattureV("vis_TotaleImposta")
        dgDettagli.Columns("Provv").Visible = _MostraColInFattureV("vis_Provv")
        dgDettagli.Columns("prezzoAcquisto").Visible = _MostraColInFattureV("vis_prezzoAcquisto")
        dgDettagli.Columns("Magazzino").Visible = _MostraColInFattureV("vis_Magazzino")

        If ModuloTaglieEColori = 1 Then
            dgDettagli.Columns("Colore").Visible = _MostraColInFattureV("vis_TagliaColore")
            dgDettagli.Columns("Taglia").Visible = _MostraColInFattureV("vis_TagliaColore")
        Else
            dgDettagli.Columns("Colore").Visible = False
            dgDettagli.Columns("Taglia").Visible = False
        End If


        ' Runs after the type branch, so this saved setting decides the column's visibility for
        ' every invoice code; e.g. with vis_ScaricaMagazzino False the column ends up hidden even
        ' for FIMM.
        dgDettagli.Columns("ScaricaMagazzino").Visible = _MostraColInFattureV("vis_ScaricaMagazzino")

        dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza


        ' The protocol number and receipt date columns are configured only here, so they follow
        ' the invoice settings; the other document types leave them unchanged.
        dgDettagli.Columns("colNumProtocollo").Visible = _MostraColInFattureV("vis_colNumProtocollo")
        dgDettagli.Columns("colDataRicevuta").Visible = _MostraColInFattureV("vis_colDataRicevuta")
        If _GestLottiSeriali() = True Then
            dgDettagli.Columns("SerialeLotto").Visible = _MostraColInFattureV("vis_SerialeLotto")
            dgDettagli.Columns("DataScadLotto").Visible = _MostraColInFattureV("vis_DataScadLotto")
            dgDettagli.Columns("DataProdLotto").Visible = _MostraColInFattureV("vis_DataProdLotto")
            dgDettagli.Columns("NomeFornitoreRif").Visible = _MostraColInFattureV("vis_NomeFornitoreRif")
        Else
            dgDettagli.Columns("SerialeLotto").Visible = False
            dgDettagli.Columns("DataScadLotto").Visible = False
            dgDettagli.Columns("DataProdLotto").Visible = False
            dgDettagli.Columns("NomeFornitoreRif").Visible = False
        End If


        'Note versamento su piè di pagina
        cmbNotePieDiPagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagFatt FROM TAB_PARAMETRI")
        ' The invoice footer and general notes replace the current text, the same for all invoice
        ' codes.
        txtNoteGeneriche.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenFatt FROM TAB_PARAMETRI")

        'Visibiilità opzione di inserimento prodotti da altri documenti
        '-----------------------------------------------------------------------------------------------------------------------------------
        MnuIncludiFattura.Visible = False
        ' Invoices are the only document type here that can include lines from a proforma invoice;
        ' they can also take lines from DDT, quotes and customer orders.
        MnuIncludiFatturaProforma.Visible = True
        MnuIncludiDDT.Visible = True
        MnuIncludiPrev.Visible = True
        MnuIncludiOrdine.Visible = True
        MnuIncludiOrdineAlFornitore.Visible = False

        'Data Produzione Lotto
        '-----------------------------------------------------------------------------------------------------------------------------------
        If _DataProdLottoUgualeADataDoc() = True Then
            opzDataProduzLotto.Visible = True
            opzDataProduzLotto.Checked = _DataProdLottoUgualeADataDoc()
        Else
            opzDataProduzLotto.Visible = False
            opzDataProduzLotto.Checked = False
        End If
        '-----------------------------------------------------------------------------------------------------------------------------------
        'IVA per cassa
        '-----------------------------------------------------------------------------------------------------------------------------------
        If cl.sqlScalar_bit("SELECT IvaPerCassa FROM AZIENDA WHERE IDAzienda = " & intIDAziendaCorrente & "") Then
            ' The VAT-on-cash flag is read from the AZIENDA row of the current company,
            ' intIDAziendaCorrente. When True the option is shown and pre-checked; otherwise it is
            ' hidden and unchecked.
            opzIvaPerCassa.Visible = True
            opzIvaPerCassa.Checked = True
        Else
            opzIvaPerCassa.Visible = False
            opzIvaPerCassa.Checked = False
        End If

        ' The linked-names panel appears only when _AttivaProcedArtInVIsione_Taldevex returns True.
        If _AttivaProcedArtInVIsione_Taldevex() = True Then
            panNOminativiAsociati.Visible = True
        Else
            panNOminativiAsociati.Visible = False
        End If

        ' btnGeneraOrdineSottoscorta is made visible for every invoice code; no other method here
        ' sets it.
        btnGeneraOrdineSottoscorta.Visible = True

    End Sub
    ''' <summary>
    ''' Configures the screen for a quote. It makes the same removals as the proforma invoice
    ''' (shipping tab, payment panels, warehouse movement) and also hides the transport sheet
    ''' option. Its price default and columns come from the quote settings, _MostraPrzIvatiInPREV
    ''' and _MostraColInPrev.
    ''' </summary>
    Public Sub Impostazioni_Preventivo()
        'rimuove il tab spedzioni
        TabControl1.TabPages.Remove(TabPageSpedizioni)

        'Impostazioni Inserimento modalità di pagamento e scadenze
        panelScadenze.Visible = False
        panelInsScadenzeEPagamenti.Visible = False
        btnInsModPagDaElenco.Visible = False

        'Visibilità opzione Scheda di trasporto
        opzStampaSchedaTrasporto.Visible = False

        'Movimenta magazzino
        opzMovimentaMagazzino.Visible = False
        opzMovimentaMagazzino.Checked = False

        'Prezzoi dettaglio
        opzInsPrzIvato.Checked = _MostraPrzIvatiInPREV()

        SelezionaIvatoNonIvato()

        'gestisce la visibilità della colonna della giacenza
        '------------------------------------------------------------------------------------------------
        bitMostraGiacenza = _MostraColInPrev("vis_Giacenza")

        'gestisce la visibilità delle colonne
        '------------------------------------------------------------------------------------------------
        dgDettagli.Columns("CodArticolo").Visible = _MostraColInPrev("vis_CodArticolo")
        dgDettagli.Columns("categoria").Visible = _MostraColInPrev("vis_categoria")
        dgDettagli.Columns("NumColli").Visible = _MostraColInPrev("vis_NumColli")

        If _MostraColInPrev("vis_NumColli") = True Then
            btnCalcolaNColli.Visible = True
        Else
            btnCalcolaNColli.Visible = False
        End If

        dgDettagli.Columns("AliquotaIVA").Visible = _MostraColInPrev("vis_AliquotaIVA")
        dgDettagli.Columns("ModListino").Visible = _MostraColInPrev("vis_ModListino")
        dgDettagli.Columns("Sconto1").Visible = _MostraColInPrev("vis_Sconto1")
        dgDettagli.Columns("Sconto2").Visible = _MostraColInPrev("vis_Sconto2")
        dgDettagli.Columns("Sconto3").Visible = _MostraColInPrev("vis_Sconto3")
        dgDettagli.Columns("Sconto4").Visible = _MostraColInPrev("vis_Sconto4")
        dgDettagli.Columns("Sconto5").Visible = _MostraColInPrev("vis_Sconto5")
        dgDettagli.Columns("StoricoPrezzi").Visible = _MostraColInPrev("vis_StoricoPrezzi")
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") = True Then
            dgDettagli.Columns("CentroDiCosto").Visible = _MostraColInPrev("vis_CentroDiCosto")
        Else
            dgDettagli.Columns("CentroDiCosto").Visible = False
        End If

        dgDettagli.Columns("TotaleImponibile").Visible = _MostraColInPrev("vis_TotaleImponibile")
        dgDettagli.Columns("TotaleImposta").Visible = _MostraColInPrev("vis_TotaleImposta")
        dgDettagli.Columns("Provv").Visible = _MostraColInPrev("vis_Provv")
        dgDettagli.Columns("prezzoAcquisto").Visible = _MostraColInPrev("vis_prezzoAcquisto")
        dgDettagli.Columns("Magazzino").Visible = _MostraColInPrev("vis_Magazzino")

        If ModuloTaglieEColori = 1 Then
            dgDettagli.Columns("Colore").Visible = _MostraColInPrev("vis_TagliaColore")
            dgDettagli.Columns("Taglia").Visible = _MostraColInPrev("vis_TagliaColore")
        Else
            dgDettagli.Columns("Colore").Visible = False
            dgDettagli.Columns("Taglia").Visible = False
        End If

        ' For quotes the warehouse unload column is always hidden: this method has no
        ' vis_ScaricaMagazzino lookup, and the column is set hidden again after the lot block.
        dgDettagli.Columns("ScaricaMagazzino").Visible = False

        dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza

        If _GestLottiSeriali() = True Then
            dgDettagli.Columns("SerialeLotto").Visible = _MostraColInPrev("vis_SerialeLotto")
            dgDettagli.Columns("DataScadLotto").Visible = _MostraColInPrev("vis_DataScadLotto")
            dgDettagli.Columns("DataProdLotto").Visible = _MostraColInPrev("vis_DataProdLotto")
            dgDettagli.Columns("NomeFornitoreRif").Visible = _MostraColInPrev("vis_NomeFornitoreRif")
        Else
            dgDettagli.Columns("SerialeLotto").Visible = False
            dgDettagli.Columns("DataScadLotto").Visible = False
            dgDettagli.Columns("DataProdLotto").Visible = False
            dgDettagli.Columns("NomeFornitoreRif").Visible = False
        End If


        dgDettagli.Columns("ScaricaMagazzino").Visible = False

        'Note versamento su piè di pagina
        cmbNotePieDiPagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagPrev FROM TAB_PARAMETRI")
        ' Loads the quote footer and general notes from TAB_PARAMETRI, replacing the current text.
        txtNoteGeneriche.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenPrev FROM TAB_PARAMETRI")

        'Visibiilità opzione di inserimento prodotti da altri documenti
        '-----------------------------------------------------------------------------------------------------------------------------------
        MnuIncludiFattura.Visible = False
        ' A quote can include lines only from other quotes and from customer orders.
        MnuIncludiFatturaProforma.Visible = False
        MnuIncludiDDT.Visible = False
        MnuIncludiPrev.Visible = True
        MnuIncludiOrdine.Visible = True
        MnuIncludiOrdineAlFornitore.Visible = False

    End Sub

End Class
