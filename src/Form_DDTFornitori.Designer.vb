Partial Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.lblListino = New System.Windows.Forms.Label()
        Me.cmbListino = New System.Windows.Forms.ComboBox()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.lblRegNuovo = New System.Windows.Forms.LinkLabel()
        Me.lblNumDDT = New System.Windows.Forms.Label()
        Me.txtNumDDT = New System.Windows.Forms.TextBox()
        Me.lblDataDDT = New System.Windows.Forms.Label()
        Me.dteDataDDT = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dteDataRegDoc = New System.Windows.Forms.DateTimePicker()
        Me.lblNomeINtestatario = New System.Windows.Forms.Label()
        Me.txtIDFornitore = New System.Windows.Forms.TextBox()
        Me.txtNumDoc = New System.Windows.Forms.TextBox()
        Me.btnVisFornitori = New System.Windows.Forms.Button()
        Me.txtNomInModifica = New System.Windows.Forms.TextBox()
        Me.dteOra = New System.Windows.Forms.DateTimePicker()
        Me.panelPulsanti = New System.Windows.Forms.Panel()
        Me.txtIDTipoDoc = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnAnteprimaStampa = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnRegistra = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.txtDataScadenza = New System.Windows.Forms.MaskedTextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtValoreCella = New System.Windows.Forms.TextBox()
        Me.txtDgModifica = New System.Windows.Forms.TextBox()
        Me.txtIDBolla = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnMovWMS = New System.Windows.Forms.Button()
        Me.btnColonne = New System.Windows.Forms.Button()
        Me.btnSpostaRigaSu = New System.Windows.Forms.Button()
        Me.btnSpostaRigaGiù = New System.Windows.Forms.Button()
        Me.btnInsRigaVuota = New System.Windows.Forms.Button()
        Me.btnEtichette = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.opzAggPrzForn = New System.Windows.Forms.CheckBox()
        Me.opzMovimentaMagazzino = New System.Windows.Forms.CheckBox()
        Me.opzInsPrzIvato = New System.Windows.Forms.CheckBox()
        Me.txtTotIvato = New System.Windows.Forms.TextBox()
        Me.txtTotIVA = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTotImponibile = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnApriAllegato = New System.Windows.Forms.Button()
        Me.btnVIsPercorso = New System.Windows.Forms.Button()
        Me.TabPageDocInclusi = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MnuOrdineAlFornitore = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnEscludiSelezionato = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.dgDocInclusi = New System.Windows.Forms.DataGridView()
        Me.IDRifDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocIncl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDocIncl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RagioneSociale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumDocIncluso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataDocIncluso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDClienteDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoIvato_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Elimina = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.TabPageScadenzePag = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.btnPagamento = New System.Windows.Forms.Button()
        Me.cmbPagamento = New System.Windows.Forms.ComboBox()
        Me.btnRicalcolaScadenza = New System.Windows.Forms.Button()
        Me.txtAcconto = New System.Windows.Forms.TextBox()
        Me.txtSaldato = New System.Windows.Forms.TextBox()
        Me.txtTotImportoPagamento = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDaSaldare = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPageSpedizioni = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.btnOraAttuale = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtOraTrasporto = New System.Windows.Forms.TextBox()
        Me.btnAMezzo = New System.Windows.Forms.Button()
        Me.btnCausale = New System.Windows.Forms.Button()
        Me.cmbAMezzo = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btnAspetto = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmbCausale = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.dteInizioTrasporto = New System.Windows.Forms.DateTimePicker()
        Me.cmbAspetto = New System.Windows.Forms.ComboBox()
        Me.cmbPorto = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cmbVettore = New System.Windows.Forms.ComboBox()
        Me.btnPorto = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtPeso = New System.Windows.Forms.TextBox()
        Me.btnVettore = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtNumColli = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.del_Libero3 = New System.Windows.Forms.LinkLabel()
        Me.txtLibero3 = New System.Windows.Forms.TextBox()
        Me.btnLibero3 = New System.Windows.Forms.Button()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.del_Libero2 = New System.Windows.Forms.LinkLabel()
        Me.txtLibero2 = New System.Windows.Forms.TextBox()
        Me.btnLibero2 = New System.Windows.Forms.Button()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.del_Libero1 = New System.Windows.Forms.LinkLabel()
        Me.txtLibero1 = New System.Windows.Forms.TextBox()
        Me.btnLibero1 = New System.Windows.Forms.Button()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.cmbNotePieDiPagina = New System.Windows.Forms.ComboBox()
        Me.btnNotePièDiPagina = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnNoteDoc = New System.Windows.Forms.Button()
        Me.txtNoteGeneriche = New System.Windows.Forms.TextBox()
        Me.TabDettagliDocumento = New System.Windows.Forms.TabPage()
        Me.lblNumRighe = New System.Windows.Forms.Label()
        Me.lblTotQta = New System.Windows.Forms.Label()
        Me.dgDettagli = New System.Windows.Forms.DataGridView()
        Me.IDRiga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDFattura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Colore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ModArticolo = New System.Windows.Forms.DataGridViewImageColumn()
        Me.UnitàM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AliquotaIVA = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.Quantità = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzUnit4dec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzIvaEscl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzIvaIncl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoricoPrezzi = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.colCheckListino = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Sconto1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzUnitScontato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzUnitScontatoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CentroDiCosto = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.IDCentroDiCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleImponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleImposta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDarticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCodIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCategorie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Magazzino = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.IDTipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTipoConto = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.IDTaglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocIncluso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDocIncluso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MovimentaMag = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SerialeLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataScadLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataProdLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipologiaArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Giacenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Marca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SottoCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDFormato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnArticoli = New System.Windows.Forms.Button()
        Me.lnkcancellaCentriCosto = New System.Windows.Forms.LinkLabel()
        Me.btnNumerazione = New System.Windows.Forms.Button()
        Me.cmbNr2 = New System.Windows.Forms.ComboBox()
        Me.btnArticoliCLiente = New System.Windows.Forms.Button()
        Me.btnCentriDiCosto = New System.Windows.Forms.Button()
        Me.lblCentriDiCosto = New System.Windows.Forms.Label()
        Me.cmbCentriDiCosto = New System.Windows.Forms.ComboBox()
        Me.btnSpeseC = New System.Windows.Forms.Button()
        Me.pannelloInsRapido = New System.Windows.Forms.Panel()
        Me.txtPrezzo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnApriDlgArticolo = New System.Windows.Forms.Button()
        Me.txtDescrArticolo = New System.Windows.Forms.TextBox()
        Me.txtFocusSu = New System.Windows.Forms.TextBox()
        Me.txtPrz4Dec = New System.Windows.Forms.TextBox()
        Me.lblMsgBarcode = New System.Windows.Forms.Label()
        Me.txtIDArticolo = New System.Windows.Forms.TextBox()
        Me.lblPrezzo = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtQta = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.btnAggiungiAlDoc = New System.Windows.Forms.Button()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.txtPrezzoIvato = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtInsScInRighe = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnSelSconto = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSelSconto = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtScontoTot = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtImpostaSpesa = New System.Windows.Forms.TextBox()
        Me.txtAliqIvaSpesa = New System.Windows.Forms.TextBox()
        Me.txtImportoSpese = New System.Windows.Forms.TextBox()
        Me.txtSpesa = New System.Windows.Forms.TextBox()
        Me.txtIdSpesa = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnSpese = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lmk_AnnullaSpesaAggintiva = New System.Windows.Forms.LinkLabel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TabMagazziniBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabTipoContoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabIndirizzi = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pan_AggiornaDatiAnagrafici = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lnk_AggiornaDatiAnagrafica = New System.Windows.Forms.LinkLabel()
        Me.lnkApriSkFornitore = New System.Windows.Forms.LinkLabel()
        Me.lblTipologiaNominativo = New System.Windows.Forms.Label()
        Me.txtIDTipologiaSoggetto = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtTipoContatto = New System.Windows.Forms.TextBox()
        Me.btnNazioneD = New System.Windows.Forms.Button()
        Me.cmbNazione_D = New System.Windows.Forms.TextBox()
        Me.txtCittà_D = New System.Windows.Forms.TextBox()
        Me.btnComuneD1 = New System.Windows.Forms.Button()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.LinkRicavaCF = New System.Windows.Forms.LinkLabel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtCF_D = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtPIVA_D = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtProvincia_D = New System.Windows.Forms.TextBox()
        Me.txtCap_D = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtIndirizzo_D = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtRagSoc_D = New System.Windows.Forms.TextBox()
        Me.lbl_IIntestazioneSKIndirizzi = New System.Windows.Forms.Label()
        Me.TabAllegati = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnInsAllegato = New System.Windows.Forms.Button()
        Me.btnDelAllegato = New System.Windows.Forms.Button()
        Me.lnk_ApriCartellaPredef = New System.Windows.Forms.LinkLabel()
        Me.lnk_visPathPredefinito = New System.Windows.Forms.LinkLabel()
        Me.btnAcquisisci = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.dgFileAllegati = New System.Windows.Forms.DataGridView()
        Me.col_IDallegato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Percorso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NomeFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NomeTabella = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDTabella = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ExpInFattPA = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStampaEtichette = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuStampA4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStampPerEtichette = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Twain32 = New Saraff.Twain.Twain32(Me.components)
        Me.MenuDettagli = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuInfo2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuImpostaColonne = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuElimina = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuGiascenzaPerMagazzino = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuGiacenzaVarianti = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuApriArticolo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpostaRigaSu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpostaRigaGiù = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel8.SuspendLayout()
        Me.panelPulsanti.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPageDocInclusi.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.dgDocInclusi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageScadenzePag.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPageSpedizioni.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabDettagliDocumento.SuspendLayout()
        CType(Me.dgDettagli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pannelloInsRapido.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.TabMagazziniBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabTipoContoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabIndirizzi.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pan_AggiornaDatiAnagrafici.SuspendLayout()
        Me.TabAllegati.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dgFileAllegati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStampaEtichette.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuDettagli.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.lblListino)
        Me.Panel8.Controls.Add(Me.cmbListino)
        Me.Panel8.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.Panel8.Controls.Add(Me.lblRegNuovo)
        Me.Panel8.Controls.Add(Me.lblNumDDT)
        Me.Panel8.Controls.Add(Me.txtNumDDT)
        Me.Panel8.Controls.Add(Me.lblDataDDT)
        Me.Panel8.Controls.Add(Me.dteDataDDT)
        Me.Panel8.Controls.Add(Me.Label14)
        Me.Panel8.Controls.Add(Me.Label15)
        Me.Panel8.Controls.Add(Me.dteDataRegDoc)
        Me.Panel8.Controls.Add(Me.lblNomeINtestatario)
        Me.Panel8.Controls.Add(Me.txtIDFornitore)
        Me.Panel8.Controls.Add(Me.txtNumDoc)
        Me.Panel8.Controls.Add(Me.btnVisFornitori)
        Me.Panel8.Controls.Add(Me.txtNomInModifica)
        Me.Panel8.Controls.Add(Me.dteOra)
        Me.Panel8.Location = New System.Drawing.Point(3, 1)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1100, 48)
        Me.Panel8.TabIndex = 12
        '
        'lblListino
        '
        Me.lblListino.AutoSize = True
        Me.lblListino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblListino.ForeColor = System.Drawing.Color.White
        Me.lblListino.Location = New System.Drawing.Point(736, 4)
        Me.lblListino.Name = "lblListino"
        Me.lblListino.Size = New System.Drawing.Size(93, 13)
        Me.lblListino.TabIndex = 719
        Me.lblListino.Text = "Listino Applicato"
        Me.lblListino.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblListino.Visible = False
        '
        'cmbListino
        '
        Me.cmbListino.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbListino.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbListino.BackColor = System.Drawing.Color.Lavender
        Me.cmbListino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino.DisplayMember = "Descrizione"
        Me.cmbListino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbListino.FormattingEnabled = True
        Me.cmbListino.Location = New System.Drawing.Point(736, 20)
        Me.cmbListino.Name = "cmbListino"
        Me.cmbListino.Size = New System.Drawing.Size(130, 21)
        Me.cmbListino.TabIndex = 718
        Me.cmbListino.ValueMember = "IDListino"
        Me.cmbListino.Visible = False
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(420, 19)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 717
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        '
        'lblRegNuovo
        '
        Me.lblRegNuovo.AutoSize = True
        Me.lblRegNuovo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegNuovo.ForeColor = System.Drawing.Color.White
        Me.lblRegNuovo.LinkColor = System.Drawing.Color.White
        Me.lblRegNuovo.Location = New System.Drawing.Point(325, 4)
        Me.lblRegNuovo.Name = "lblRegNuovo"
        Me.lblRegNuovo.Size = New System.Drawing.Size(95, 13)
        Me.lblRegNuovo.TabIndex = 714
        Me.lblRegNuovo.TabStop = True
        Me.lblRegNuovo.Text = "Registra Nuovo..."
        '
        'lblNumDDT
        '
        Me.lblNumDDT.AutoSize = True
        Me.lblNumDDT.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumDDT.ForeColor = System.Drawing.Color.White
        Me.lblNumDDT.Location = New System.Drawing.Point(483, 4)
        Me.lblNumDDT.Name = "lblNumDDT"
        Me.lblNumDDT.Size = New System.Drawing.Size(64, 13)
        Me.lblNumDDT.TabIndex = 693
        Me.lblNumDDT.Text = "Num.D.D.T."
        Me.lblNumDDT.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtNumDDT
        '
        Me.txtNumDDT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumDDT.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDDT.Location = New System.Drawing.Point(483, 19)
        Me.txtNumDDT.Name = "txtNumDDT"
        Me.txtNumDDT.Size = New System.Drawing.Size(128, 22)
        Me.txtNumDDT.TabIndex = 1
        '
        'lblDataDDT
        '
        Me.lblDataDDT.AutoSize = True
        Me.lblDataDDT.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataDDT.ForeColor = System.Drawing.Color.White
        Me.lblDataDDT.Location = New System.Drawing.Point(617, 4)
        Me.lblDataDDT.Name = "lblDataDDT"
        Me.lblDataDDT.Size = New System.Drawing.Size(64, 13)
        Me.lblDataDDT.TabIndex = 694
        Me.lblDataDDT.Text = "Data D.D.T."
        Me.lblDataDDT.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dteDataDDT
        '
        Me.dteDataDDT.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataDDT.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataDDT.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataDDT.Location = New System.Drawing.Point(617, 19)
        Me.dteDataDDT.Name = "dteDataDDT"
        Me.dteDataDDT.Size = New System.Drawing.Size(113, 22)
        Me.dteDataDDT.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(876, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 13)
        Me.Label14.TabIndex = 688
        Me.Label14.Text = "Num.Registr."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(978, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 13)
        Me.Label15.TabIndex = 690
        Me.Label15.Text = "Data Registr."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dteDataRegDoc
        '
        Me.dteDataRegDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataRegDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataRegDoc.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataRegDoc.Location = New System.Drawing.Point(978, 19)
        Me.dteDataRegDoc.Name = "dteDataRegDoc"
        Me.dteDataRegDoc.Size = New System.Drawing.Size(113, 22)
        Me.dteDataRegDoc.TabIndex = 4
        '
        'lblNomeINtestatario
        '
        Me.lblNomeINtestatario.AutoSize = True
        Me.lblNomeINtestatario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeINtestatario.ForeColor = System.Drawing.Color.White
        Me.lblNomeINtestatario.Location = New System.Drawing.Point(10, 4)
        Me.lblNomeINtestatario.Name = "lblNomeINtestatario"
        Me.lblNomeINtestatario.Size = New System.Drawing.Size(117, 13)
        Me.lblNomeINtestatario.TabIndex = 583
        Me.lblNomeINtestatario.Text = "Nominativo Fornitore"
        Me.lblNomeINtestatario.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIDFornitore
        '
        Me.txtIDFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDFornitore.ForeColor = System.Drawing.Color.White
        Me.txtIDFornitore.Location = New System.Drawing.Point(207, 0)
        Me.txtIDFornitore.Name = "txtIDFornitore"
        Me.txtIDFornitore.Size = New System.Drawing.Size(53, 22)
        Me.txtIDFornitore.TabIndex = 500
        Me.txtIDFornitore.TabStop = False
        Me.txtIDFornitore.Visible = False
        '
        'txtNumDoc
        '
        Me.txtNumDoc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNumDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.Location = New System.Drawing.Point(876, 19)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Size = New System.Drawing.Size(96, 22)
        Me.txtNumDoc.TabIndex = 3
        Me.txtNumDoc.TabStop = False
        Me.txtNumDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnVisFornitori
        '
        Me.btnVisFornitori.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVisFornitori.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisFornitori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVisFornitori.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisFornitori.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisFornitori.Image = My.Resources.Resources.w10_search_25px
        Me.btnVisFornitori.Location = New System.Drawing.Point(440, 15)
        Me.btnVisFornitori.Name = "btnVisFornitori"
        Me.btnVisFornitori.Size = New System.Drawing.Size(30, 30)
        Me.btnVisFornitori.TabIndex = 449
        Me.btnVisFornitori.TabStop = False
        Me.btnVisFornitori.UseVisualStyleBackColor = False
        '
        'txtNomInModifica
        '
        Me.txtNomInModifica.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtNomInModifica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomInModifica.Location = New System.Drawing.Point(9, 19)
        Me.txtNomInModifica.Name = "txtNomInModifica"
        Me.txtNomInModifica.ReadOnly = True
        Me.txtNomInModifica.Size = New System.Drawing.Size(430, 22)
        Me.txtNomInModifica.TabIndex = 0
        '
        'dteOra
        '
        Me.dteOra.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteOra.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteOra.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dteOra.Location = New System.Drawing.Point(1025, 18)
        Me.dteOra.Name = "dteOra"
        Me.dteOra.Size = New System.Drawing.Size(66, 22)
        Me.dteOra.TabIndex = 716
        '
        'panelPulsanti
        '
        Me.panelPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panelPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelPulsanti.Controls.Add(Me.txtIDTipoDoc)
        Me.panelPulsanti.Controls.Add(Me.Label19)
        Me.panelPulsanti.Controls.Add(Me.btnAnteprimaStampa)
        Me.panelPulsanti.Controls.Add(Me.btnHelp)
        Me.panelPulsanti.Controls.Add(Me.btnRegistra)
        Me.panelPulsanti.Controls.Add(Me.Cancel_Button)
        Me.panelPulsanti.Controls.Add(Me.btnNuovo)
        Me.panelPulsanti.Controls.Add(Me.txtDataScadenza)
        Me.panelPulsanti.Controls.Add(Me.Label41)
        Me.panelPulsanti.Controls.Add(Me.txtValoreCella)
        Me.panelPulsanti.Controls.Add(Me.txtDgModifica)
        Me.panelPulsanti.Controls.Add(Me.txtIDBolla)
        Me.panelPulsanti.Location = New System.Drawing.Point(3, 612)
        Me.panelPulsanti.Name = "panelPulsanti"
        Me.panelPulsanti.Size = New System.Drawing.Size(1100, 44)
        Me.panelPulsanti.TabIndex = 660
        '
        'txtIDTipoDoc
        '
        Me.txtIDTipoDoc.Location = New System.Drawing.Point(340, 21)
        Me.txtIDTipoDoc.Name = "txtIDTipoDoc"
        Me.txtIDTipoDoc.Size = New System.Drawing.Size(44, 22)
        Me.txtIDTipoDoc.TabIndex = 701
        Me.txtIDTipoDoc.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(337, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(61, 15)
        Me.Label19.TabIndex = 702
        Me.Label19.Text = "IDTipoDoc"
        Me.Label19.Visible = False
        '
        'btnAnteprimaStampa
        '
        Me.btnAnteprimaStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnteprimaStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnteprimaStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnteprimaStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnteprimaStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnteprimaStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnteprimaStampa.ForeColor = System.Drawing.Color.Black
        Me.btnAnteprimaStampa.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnAnteprimaStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnteprimaStampa.Location = New System.Drawing.Point(871, 2)
        Me.btnAnteprimaStampa.Name = "btnAnteprimaStampa"
        Me.btnAnteprimaStampa.Size = New System.Drawing.Size(110, 38)
        Me.btnAnteprimaStampa.TabIndex = 899
        Me.btnAnteprimaStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di stampa"
        Me.btnAnteprimaStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnteprimaStampa.UseVisualStyleBackColor = False
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.Color.GhostWhite
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ForeColor = System.Drawing.Color.Black
        Me.btnHelp.Image = My.Resources.Resources.w10_user_manual_32px
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.Location = New System.Drawing.Point(1, 2)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(77, 38)
        Me.btnHelp.TabIndex = 898
        Me.btnHelp.Text = "Help"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHelp.UseVisualStyleBackColor = False
        Me.btnHelp.Visible = False
        '
        'btnRegistra
        '
        Me.btnRegistra.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegistra.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRegistra.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRegistra.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegistra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegistra.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegistra.ForeColor = System.Drawing.Color.Black
        Me.btnRegistra.Image = My.Resources.Resources.w10_save_close_32px
        Me.btnRegistra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRegistra.Location = New System.Drawing.Point(761, 2)
        Me.btnRegistra.Name = "btnRegistra"
        Me.btnRegistra.Size = New System.Drawing.Size(110, 38)
        Me.btnRegistra.TabIndex = 896
        Me.btnRegistra.Text = "Registra"
        Me.btnRegistra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRegistra.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.Image = My.Resources.Resources.win10_exit_32px
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(981, 2)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(110, 38)
        Me.Cancel_Button.TabIndex = 893
        Me.Cancel_Button.Text = "Chiudi"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'btnNuovo
        '
        Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuovo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovo.ForeColor = System.Drawing.Color.Black
        Me.btnNuovo.Image = My.Resources.Resources.w10_new_copy_32px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(651, 2)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(110, 38)
        Me.btnNuovo.TabIndex = 667
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
        '
        'txtDataScadenza
        '
        Me.txtDataScadenza.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataScadenza.Location = New System.Drawing.Point(555, 17)
        Me.txtDataScadenza.Mask = "00/00/0000"
        Me.txtDataScadenza.Name = "txtDataScadenza"
        Me.txtDataScadenza.Size = New System.Drawing.Size(45, 21)
        Me.txtDataScadenza.TabIndex = 709
        Me.txtDataScadenza.ValidatingType = GetType(Date)
        Me.txtDataScadenza.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label41.Location = New System.Drawing.Point(400, 2)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(82, 15)
        Me.Label41.TabIndex = 665
        Me.Label41.Text = "IDDocumento"
        Me.Label41.Visible = False
        '
        'txtValoreCella
        '
        Me.txtValoreCella.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtValoreCella.Location = New System.Drawing.Point(510, 19)
        Me.txtValoreCella.Name = "txtValoreCella"
        Me.txtValoreCella.Size = New System.Drawing.Size(39, 22)
        Me.txtValoreCella.TabIndex = 705
        Me.txtValoreCella.Visible = False
        '
        'txtDgModifica
        '
        Me.txtDgModifica.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtDgModifica.Location = New System.Drawing.Point(465, 20)
        Me.txtDgModifica.Name = "txtDgModifica"
        Me.txtDgModifica.Size = New System.Drawing.Size(39, 22)
        Me.txtDgModifica.TabIndex = 708
        Me.txtDgModifica.Visible = False
        '
        'txtIDBolla
        '
        Me.txtIDBolla.BackColor = System.Drawing.SystemColors.Window
        Me.txtIDBolla.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBolla.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtIDBolla.Location = New System.Drawing.Point(403, 17)
        Me.txtIDBolla.Name = "txtIDBolla"
        Me.txtIDBolla.Size = New System.Drawing.Size(56, 24)
        Me.txtIDBolla.TabIndex = 666
        Me.txtIDBolla.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDBolla.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnMovWMS)
        Me.Panel3.Controls.Add(Me.btnColonne)
        Me.Panel3.Controls.Add(Me.btnSpostaRigaSu)
        Me.Panel3.Controls.Add(Me.btnSpostaRigaGiù)
        Me.Panel3.Controls.Add(Me.btnInsRigaVuota)
        Me.Panel3.Controls.Add(Me.btnEtichette)
        Me.Panel3.Controls.Add(Me.btnElimina)
        Me.Panel3.Controls.Add(Me.opzAggPrzForn)
        Me.Panel3.Controls.Add(Me.opzMovimentaMagazzino)
        Me.Panel3.Controls.Add(Me.opzInsPrzIvato)
        Me.Panel3.Controls.Add(Me.txtTotIvato)
        Me.Panel3.Controls.Add(Me.txtTotIVA)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.txtTotImponibile)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Panel3.Location = New System.Drawing.Point(3, 540)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1100, 66)
        Me.Panel3.TabIndex = 696
        '
        'btnMovWMS
        '
        Me.btnMovWMS.BackColor = System.Drawing.Color.GhostWhite
        Me.btnMovWMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMovWMS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMovWMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMovWMS.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnMovWMS.ForeColor = System.Drawing.Color.Black
        Me.btnMovWMS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMovWMS.Location = New System.Drawing.Point(557, 3)
        Me.btnMovWMS.Name = "btnMovWMS"
        Me.btnMovWMS.Size = New System.Drawing.Size(134, 23)
        Me.btnMovWMS.TabIndex = 909
        Me.btnMovWMS.Text = "Movimenti WMS"
        Me.btnMovWMS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnMovWMS, "Movimenti WMS")
        Me.btnMovWMS.UseVisualStyleBackColor = False
        '
        'btnColonne
        '
        Me.btnColonne.BackColor = System.Drawing.Color.GhostWhite
        Me.btnColonne.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnColonne.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnColonne.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnColonne.ForeColor = System.Drawing.Color.Black
        Me.btnColonne.Image = My.Resources.Resources.w10_table_properties_20px
        Me.btnColonne.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnColonne.Location = New System.Drawing.Point(3, 3)
        Me.btnColonne.Name = "btnColonne"
        Me.btnColonne.Size = New System.Drawing.Size(110, 23)
        Me.btnColonne.TabIndex = 907
        Me.btnColonne.Text = "Imp. Colonne"
        Me.btnColonne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnColonne.UseVisualStyleBackColor = False
        '
        'btnSpostaRigaSu
        '
        Me.btnSpostaRigaSu.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSpostaRigaSu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSpostaRigaSu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpostaRigaSu.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnSpostaRigaSu.ForeColor = System.Drawing.Color.Black
        Me.btnSpostaRigaSu.Image = My.Resources.Resources.w10_scroll_up_20px
        Me.btnSpostaRigaSu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSpostaRigaSu.Location = New System.Drawing.Point(113, 3)
        Me.btnSpostaRigaSu.Name = "btnSpostaRigaSu"
        Me.btnSpostaRigaSu.Size = New System.Drawing.Size(87, 23)
        Me.btnSpostaRigaSu.TabIndex = 905
        Me.btnSpostaRigaSu.Text = "Riga Su"
        Me.btnSpostaRigaSu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSpostaRigaSu.UseVisualStyleBackColor = False
        '
        'btnSpostaRigaGiù
        '
        Me.btnSpostaRigaGiù.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSpostaRigaGiù.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSpostaRigaGiù.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpostaRigaGiù.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnSpostaRigaGiù.ForeColor = System.Drawing.Color.Black
        Me.btnSpostaRigaGiù.Image = My.Resources.Resources.w10_scroll_down_20px
        Me.btnSpostaRigaGiù.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSpostaRigaGiù.Location = New System.Drawing.Point(200, 3)
        Me.btnSpostaRigaGiù.Name = "btnSpostaRigaGiù"
        Me.btnSpostaRigaGiù.Size = New System.Drawing.Size(87, 23)
        Me.btnSpostaRigaGiù.TabIndex = 906
        Me.btnSpostaRigaGiù.Text = "Riga Giu"
        Me.btnSpostaRigaGiù.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSpostaRigaGiù.UseVisualStyleBackColor = False
        '
        'btnInsRigaVuota
        '
        Me.btnInsRigaVuota.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsRigaVuota.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsRigaVuota.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsRigaVuota.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnInsRigaVuota.ForeColor = System.Drawing.Color.Black
        Me.btnInsRigaVuota.Image = My.Resources.Resources.w10_add_row_20px
        Me.btnInsRigaVuota.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsRigaVuota.Location = New System.Drawing.Point(287, 3)
        Me.btnInsRigaVuota.Name = "btnInsRigaVuota"
        Me.btnInsRigaVuota.Size = New System.Drawing.Size(87, 23)
        Me.btnInsRigaVuota.TabIndex = 908
        Me.btnInsRigaVuota.Text = "Ins. Riga"
        Me.btnInsRigaVuota.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnInsRigaVuota, "Inserisce una riga vuota dalla posizione corrente.")
        Me.btnInsRigaVuota.UseVisualStyleBackColor = False
        '
        'btnEtichette
        '
        Me.btnEtichette.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEtichette.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEtichette.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEtichette.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnEtichette.ForeColor = System.Drawing.Color.Black
        Me.btnEtichette.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEtichette.Location = New System.Drawing.Point(470, 3)
        Me.btnEtichette.Name = "btnEtichette"
        Me.btnEtichette.Size = New System.Drawing.Size(87, 23)
        Me.btnEtichette.TabIndex = 897
        Me.btnEtichette.Text = "Etichette"
        Me.btnEtichette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEtichette.UseVisualStyleBackColor = False
        '
        'btnElimina
        '
        Me.btnElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
