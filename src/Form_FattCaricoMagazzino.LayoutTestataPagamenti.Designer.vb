Partial Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_FattCaricoMagazzino))
        Dim DataGridViewCellStyleddt4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyleddt226 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyleddt227 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyledoc4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.components = New System.ComponentModel.Container()
        Me.Panel8 = New Panel()
        Me.LabelNominativo = New Label()
        Me.txtIDFornitore = New TextBox()
        Me.dteDataRegDoc = New DateTimePicker()
        Me.txtNumDoc = New TextBox()
        Me.btnVisFornitori = New Button()
        Me.Panel3 = New Panel()
        Me.txtTotIvato = New TextBox()
        Me.txtTotIVA = New TextBox()
        Me.Label20 = New Label()
        Me.Label2 = New Label()
        Me.txtTotImponibile = New TextBox()
        Me.Label21 = New Label()
        Me.ToolTip1 = New ToolTip(Me.components)
        Me.opzInsPrzIvato = New CheckBox()
        Me.opzMovimentaMagazzino = New CheckBox()
        Me.opzAggPrzForn = New CheckBox()
        Me.Label14 = New Label()
        Me.Label15 = New Label()
        Me.lblNumFattForn = New Label()
        Me.txtNumFatt = New TextBox()
        Me.lblDataFattura = New Label()
        Me.dteDataFattura = New DateTimePicker()
        Me.TabPageDocInclusi = New TabPage()
        Me.GroupBox5 = New GroupBox()
        Me.GroupBox4 = New GroupBox()
        Me.Panel10 = New Panel()
        Me.TabPageScadenzePag = New TabPage()
        Me.grp_InsLiberoPag = New GroupBox()
        Me.GroupBox8 = New GroupBox()
        Me.btnPagamento = New Button()
        Me.cmbPagamento = New ComboBox()
        Me.dgRatePagamenti = New DataGridView()
        Me.TabPageSpedizioni = New TabPage()
        Me.GroupBox11 = New GroupBox()
        Me.cmbNotePieDiPagina = New ComboBox()
        Me.btnNotePièDiPagina = New Button()
        Me.Label16 = New Label()
        Me.Label17 = New Label()
        Me.btnNoteDoc = New Button()
        Me.txtNoteGeneriche = New TextBox()
        Me.TabDettagliDocumento = New TabPage()
        Me.dgDettagli = New DataGridView()
        Me.TabControl2 = New TabControl()
        Me.TabPageInserimento = New TabPage()
        Me.txtIDArticolo = New TextBox()
        Me.lblPrezzo = New Label()
        Me.lblAccredito = New Label()
        Me.lblResiduo = New Label()
        Me.lblREsiduoDare = New Label()
        Me.txtPrezzo = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtQta = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.btnNumerazione = New System.Windows.Forms.Button()
        Me.cmbNr2 = New System.Windows.Forms.ComboBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TabPageSpeseSconti = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtScontoTot = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabMagazziniBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabTipoContoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblMsgBarcode = New System.Windows.Forms.Label()
        Me.TabIndirizzi = New System.Windows.Forms.TabPage()
        Me.txtPrz4Dec = New System.Windows.Forms.TextBox()
        Me.dgDocInclusi = New System.Windows.Forms.DataGridView()
        Me.ToolStrip2 = New ToolStrip()
        Me.ToolStripDropDownButton1 = New ToolStripDropDownButton()
        Me.MnuOrdineAlFornitore = New ToolStripMenuItem()
        Me.MnuRegDDTDaFornitore = New ToolStripMenuItem()
        Me.txtNomInModifica = New TextBox()
        Me.lblRegNuovo = New LinkLabel()
        Me.txtPrezzoIvato = New TextBox()
        Me.dteOra = New DateTimePicker()
        Me.Mnu_IncludiFattCaricoMag = New ToolStripMenuItem()
        Me.Panel1 = New Panel()
        Me.lnkApriSkFornitore = New LinkLabel()
        Me.lblTipologiaNominativo = New Label()
        Me.txtIDTipologiaSoggetto = New TextBox()
        Me.Label26 = New Label()
        Me.txtTipoContatto = New TextBox()
        Me.btnNazioneD = New Button()
        Me.cmbNazione_D = New TextBox()
        Me.txtCittà_D = New TextBox()
        Me.btnComuneD1 = New Button()
        Me.Label55 = New Label()
        Me.LinkRicavaCF = New LinkLabel()
        Me.Label58 = New Label()
        Me.txtCF_D = New TextBox()
        Me.Label57 = New Label()
        Me.txtPIVA_D = New TextBox()
        Me.Label56 = New Label()
        Me.Label53 = New Label()
        Me.Label54 = New Label()
        Me.txtProvincia_D = New TextBox()
        Me.txtCap_D = New TextBox()
        Me.Label52 = New Label()
        Me.txtIndirizzo_D = New TextBox()
        Me.Label51 = New Label()
        Me.txtRagSoc_D = New TextBox()
        Me.lbl_IIntestazioneSKIndirizzi = New Label()
        Me.lnkcancellaCentriCosto = New LinkLabel()
        Me.btnCentriDiCosto = New Button()
        Me.lblCentriDiCosto = New Label()
        Me.cmbCentriDiCosto = New ComboBox()
        Me.TabAllegati = New TabPage()
        Me.lnk_ApriCartellaPredef = New LinkLabel()
        Me.lnk_visPathPredefinito = New LinkLabel()
        Me.SplitContainer2 = New SplitContainer()
        Me.dgFileAllegati = New DataGridView()
        Me.PictureBox1 = New PictureBox()
        Me.WebBrowser1 = New WebBrowser()
        Me.OpenFileDialog1 = New OpenFileDialog()
        Me.col_IDallegato = New DataGridViewTextBoxColumn()
        Me.col_Percorso = New DataGridViewTextBoxColumn()
        Me.col_NomeFile = New DataGridViewTextBoxColumn()
        Me.col_NomeTabella = New DataGridViewTextBoxColumn()
        Me.col_IDTabella = New DataGridViewTextBoxColumn()
        Me.col_ExpInFattPA = New DataGridViewCheckBoxColumn()
        Me.txtFocusSu = New TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pan_AggiornaDatiAnagrafici = New Panel()
        Me.Label9 = New Label()
        Me.lnk_AggiornaDatiAnagrafica = New LinkLabel()
        Me.txtBancaAzienda = New TextBox()
        Me.txtIDBancaNs = New TextBox()
        Me.btnBanca = New Button()
        Me.lblBancaRifAzienda = New Label()
        Me.ContextMenuStampaEtichette = New ContextMenuStrip(Me.components)
        Me.MnuStampA4 = New ToolStripMenuItem()
        Me.MnuStampPerEtichette = New ToolStripMenuItem()
        Me.Twain32 = New Saraff.Twain.Twain32(Me.components)
        Me.btnApriDlgAnagrafica = New Button()
        Me.txtDescrArticolo = New TextBox()
        Me.btnApriDlgArticolo = New Button()
        Me.MenuDettagli = New ContextMenuStrip(Me.components)
        Me.MnuInfo2 = New ToolStripMenuItem()
        Me.ToolStripSeparator2 = New ToolStripSeparator()
        Me.MnuImpostaColonne = New ToolStripMenuItem()
        Me.MnuElimina = New ToolStripMenuItem()
        Me.MnuGiascenzaPerMagazzino = New ToolStripMenuItem()
        Me.MnuGiacenzaVarianti = New ToolStripMenuItem()
        Me.MnuApriArticolo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpostaRigaSu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpostaRigaGiù = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtIdSpesa = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtSpesa = New System.Windows.Forms.TextBox()
        Me.lmk_AnnullaSpesaAggintiva = New System.Windows.Forms.LinkLabel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.btnSpese = New System.Windows.Forms.Button()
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
        Me.dgAcconto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgSaldato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgDescrBancaAzienda = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDescrbancaNominativo = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgNote = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDataVersAssegni = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAssegnoIncassato = New Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colRibaEmessa = New Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PanTotaliRate = New Windows.Forms.Panel()
        Me.Label76 = New Windows.Forms.Label()
        Me.txtTotImportoRate = New Windows.Forms.TextBox()
        Me.Label3 = New Windows.Forms.Label()
        Me.txtAcconto = New Windows.Forms.TextBox()
        Me.Label43 = New Windows.Forms.Label()
        Me.txtDataSaldoDoc = New Windows.Forms.MaskedTextBox()
        Me.Label7 = New Windows.Forms.Label()
        Me.Label6 = New Windows.Forms.Label()
        Me.txtSaldato = New Windows.Forms.TextBox()
        Me.txtDaSaldare = New Windows.Forms.TextBox()
        Me.lblNotaRate = New Windows.Forms.Label()
        Me.lnkCancellaDataSaldo = New Windows.Forms.LinkLabel()
        Me.panInfoPagDoc = New Windows.Forms.Panel()
        Me.opzDocSaldato = New Windows.Forms.CheckBox()
        Me.Label62 = New Windows.Forms.Label()
        Me.linkModDataSaldoDoc = New Windows.Forms.LinkLabel()
        Me.txtTotImportoPagamento = New Windows.Forms.TextBox()
        Me.dbPagNotaAccredito = New Windows.Forms.DataGridView()
        Me.Label41 = New Windows.Forms.Label()
        Me.txtIDFattura = New Windows.Forms.TextBox()
        Me.txtValoreCella = New Windows.Forms.TextBox()
        Me.btnNuovo = New Windows.Forms.Button()
        Me.txtDgModifica = New Windows.Forms.TextBox()
        Me.txtIDTipoDoc = New Windows.Forms.TextBox()
        Me.txtDataScadenza = New Windows.Forms.MaskedTextBox()
        Me.Label18 = New Windows.Forms.Label()
        Me.Cancel_Button = New Windows.Forms.Button()
        Me.btnRegistra = New Windows.Forms.Button()
        Me.btnAnteprimaStampa = New Windows.Forms.Button()
        Me.panelPulsanti = New Windows.Forms.Panel()
        Me.btnHelp = New Windows.Forms.Button()
        Me.Panel5 = New Windows.Forms.Panel()
        Me.btnArticoli = New Windows.Forms.Button()
        Me.btnElimina = New Windows.Forms.Button()
        Me.btnSpeseC = New Windows.Forms.Button()
        Me.pannelloInsRapido = New Windows.Forms.Panel()
        Me.Label8 = New Windows.Forms.Label()
        Me.btnAggiungiAlDoc = New Windows.Forms.Button()
        Me.btnColonne = New Windows.Forms.Button()
        Me.btnSpostaRigaSu = New Windows.Forms.Button()
        Me.btnSpostaRigaGiù = New Windows.Forms.Button()
        Me.btnInsRigaVuota = New Windows.Forms.Button()
        Me.btnEtichette = New Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn85 = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn86 = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn87 = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn88 = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn89 = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn90 = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn91 = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn92 = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn93 = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn94 = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn95 = New Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn96 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.btnInsModPagDaElenco = New System.Windows.Forms.Button()
        Me.btnAcconto = New System.Windows.Forms.Button()
        Me.btnAggiungiPagamento = New System.Windows.Forms.Button()
        Me.btnEliminaPagamento = New System.Windows.Forms.Button()
        Me.btnModificaPagamento = New System.Windows.Forms.Button()
        Me.ColNC_IDPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNC_IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNC_IDModPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNC_DataScadenzaRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNC_DataPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNC_ImportoRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNC_TipoPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNC_DescrizionePagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNC_Saldato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColNC_AccreditoIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNC_ImportoSaldato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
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
        Me.btnEscludiSelezionato = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnInsAllegato = New System.Windows.Forms.Button()
        Me.btnDelAllegato = New System.Windows.Forms.Button()
        Me.btnApriAllegato = New System.Windows.Forms.Button()
        Me.btnVIsPercorso = New System.Windows.Forms.Button()
        Me.btnAcquisisci = New System.Windows.Forms.Button()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn97 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtImportoSpese = New System.Windows.Forms.TextBox()
        Me.txtAliqIvaSpesa = New System.Windows.Forms.TextBox()
        Me.txtImpostaSpesa = New System.Windows.Forms.TextBox()
        Me.btnSelSconto = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmbSelSconto = New System.Windows.Forms.ComboBox()
        Me.Label11 = New Label()
        Me.txtInsScInRighe = New TextBox()
        Me.Label22 = New Label()
        Me.del_Libero3 = New LinkLabel()
        Me.dgIDPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgIDModPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDataRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDataPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgImportoRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgTipoPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDescrizionePagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgEntrata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgUscita = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgTipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgIDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDescrizioneDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgNumeroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgImportoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgIDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgIDFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgRagSociale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDataFattura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgAccreditoInConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgTipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgBloccato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgImportoSaldato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgImportoResiduo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgIDBancaNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgIDBancaAzienda = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.lblNumRighe = New System.Windows.Forms.Label()
        Me.lblTotQta = New System.Windows.Forms.Label()
        Me.IDRiga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDFattura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDarticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.Giacenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipologiaArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdFornRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeFornitoreRif = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SottoCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Marca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDFormato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPageDocInclusi.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.dgDocInclusi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageScadenzePag.SuspendLayout()
        CType(Me.dbPagNotaAccredito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgRatePagamenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanTotaliRate.SuspendLayout()
        Me.panInfoPagDoc.SuspendLayout()
        Me.grp_InsLiberoPag.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPageSpedizioni.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabDettagliDocumento.SuspendLayout()
        CType(Me.dgDettagli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPageInserimento.SuspendLayout()
        Me.pannelloInsRapido.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabPageSpeseSconti.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabIndirizzi.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pan_AggiornaDatiAnagrafici.SuspendLayout()
        Me.TabAllegati.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dgFileAllegati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStampaEtichette.SuspendLayout()
        Me.MenuDettagli.SuspendLayout()
        Me.panelPulsanti.SuspendLayout()
        CType(Me.TabMagazziniBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabTipoContoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.Panel8.Controls.Add(Me.lblRegNuovo)
        Me.Panel8.Controls.Add(Me.lblNumFattForn)
        Me.Panel8.Controls.Add(Me.txtNumFatt)
        Me.Panel8.Controls.Add(Me.lblDataFattura)
        Me.Panel8.Controls.Add(Me.dteDataFattura)
        Me.Panel8.Controls.Add(Me.Label14)
        Me.Panel8.Controls.Add(Me.Label15)
        Me.Panel8.Controls.Add(Me.dteDataRegDoc)
        Me.Panel8.Controls.Add(Me.LabelNominativo)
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
        'LabelNominativo
        '
        Me.LabelNominativo.AutoSize = True
        Me.LabelNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNominativo.ForeColor = System.Drawing.Color.White
        Me.LabelNominativo.Location = New System.Drawing.Point(10, 4)
        Me.LabelNominativo.Name = "LabelNominativo"
        Me.LabelNominativo.Size = New System.Drawing.Size(117, 13)
        Me.LabelNominativo.TabIndex = 583
        Me.LabelNominativo.Text = "Nominativo Fornitore"
        Me.LabelNominativo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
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
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        'txtTotIvato
        '
        Me.txtTotIvato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotIvato.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotIvato.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTotIvato.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotIvato.Location = New System.Drawing.Point(976, 36)
        Me.txtTotIvato.Name = "txtTotIvato"
        Me.txtTotIvato.ReadOnly = True
        Me.txtTotIvato.Size = New System.Drawing.Size(110, 25)
        Me.txtTotIvato.TabIndex = 6
        Me.txtTotIvato.Text = "0,00"
        Me.txtTotIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotIVA
        '
        Me.txtTotIVA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotIVA.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotIVA.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTotIVA.Location = New System.Drawing.Point(858, 36)
        Me.txtTotIVA.Name = "txtTotIVA"
        Me.txtTotIVA.ReadOnly = True
        Me.txtTotIVA.Size = New System.Drawing.Size(110, 25)
        Me.txtTotIVA.TabIndex = 692
        Me.txtTotIVA.TabStop = False
        Me.txtTotIVA.Text = "0,00"
        Me.txtTotIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(740, 19)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(83, 13)
        Me.Label20.TabIndex = 691
        Me.Label20.Text = "Tot. Imponibile"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(976, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 583
        Me.Label2.Text = "Tot. Ivato"
        '
        'txtTotImponibile
        '
        Me.txtTotImponibile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotImponibile.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotImponibile.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTotImponibile.Location = New System.Drawing.Point(740, 36)
        Me.txtTotImponibile.Name = "txtTotImponibile"
        Me.txtTotImponibile.ReadOnly = True
        Me.txtTotImponibile.Size = New System.Drawing.Size(110, 25)
        Me.txtTotImponibile.TabIndex = 690
        Me.txtTotImponibile.TabStop = False
        Me.txtTotImponibile.Text = "0,00"
        Me.txtTotImponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(858, 19)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 13)
        Me.Label21.TabIndex = 693
        Me.Label21.Text = "Totale IVA"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'opzInsPrzIvato
        '
        Me.opzInsPrzIvato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzInsPrzIvato.AutoSize = True
        Me.opzInsPrzIvato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzInsPrzIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzInsPrzIvato.ForeColor = System.Drawing.Color.Navy
        Me.opzInsPrzIvato.Location = New System.Drawing.Point(286, 40)
        Me.opzInsPrzIvato.Name = "opzInsPrzIvato"
        Me.opzInsPrzIvato.Size = New System.Drawing.Size(79, 17)
        Me.opzInsPrzIvato.TabIndex = 699
        Me.opzInsPrzIvato.Text = "Prezzi Ivati"
        Me.opzInsPrzIvato.UseVisualStyleBackColor = True
        '
        'opzMovimentaMagazzino
        '
        Me.opzMovimentaMagazzino.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzMovimentaMagazzino.AutoSize = True
        Me.opzMovimentaMagazzino.Checked = True
        Me.opzMovimentaMagazzino.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzMovimentaMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMovimentaMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzMovimentaMagazzino.ForeColor = System.Drawing.Color.Navy
        Me.opzMovimentaMagazzino.Location = New System.Drawing.Point(9, 40)
        Me.opzMovimentaMagazzino.Name = "opzMovimentaMagazzino"
        Me.opzMovimentaMagazzino.Size = New System.Drawing.Size(142, 17)
        Me.opzMovimentaMagazzino.TabIndex = 700
        Me.opzMovimentaMagazzino.Text = "Movimenta Magazzino"
        Me.opzMovimentaMagazzino.UseVisualStyleBackColor = True
        '
        'opzAggPrzForn
        '
        Me.opzAggPrzForn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzAggPrzForn.AutoSize = True
        Me.opzAggPrzForn.Checked = True
        Me.opzAggPrzForn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzAggPrzForn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAggPrzForn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAggPrzForn.ForeColor = System.Drawing.Color.Navy
        Me.opzAggPrzForn.Location = New System.Drawing.Point(164, 40)
        Me.opzAggPrzForn.Name = "opzAggPrzForn"
        Me.opzAggPrzForn.Size = New System.Drawing.Size(110, 17)
        Me.opzAggPrzForn.TabIndex = 701
        Me.opzAggPrzForn.Text = "Aggiorna Prezzo"
        Me.opzAggPrzForn.UseVisualStyleBackColor = True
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
        'lblNumFattForn
        '
        Me.lblNumFattForn.AutoSize = True
        Me.lblNumFattForn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumFattForn.ForeColor = System.Drawing.Color.White
        Me.lblNumFattForn.Location = New System.Drawing.Point(483, 4)
        Me.lblNumFattForn.Name = "lblNumFattForn"
        Me.lblNumFattForn.Size = New System.Drawing.Size(64, 13)
        Me.lblNumFattForn.TabIndex = 693
        Me.lblNumFattForn.Text = "N° Fatt. Fornitore"
        Me.lblNumFattForn.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtNumFatt
        '
        Me.txtNumFatt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumFatt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumFatt.Location = New System.Drawing.Point(483, 19)
        Me.txtNumFatt.Name = "txtNumFatt"
        Me.txtNumFatt.Size = New System.Drawing.Size(128, 22)
        Me.txtNumFatt.TabIndex = 1
        '
        'lblDataFattura
        '
        Me.lblDataFattura.AutoSize = True
        Me.lblDataFattura.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataFattura.ForeColor = System.Drawing.Color.White
        Me.lblDataFattura.Location = New System.Drawing.Point(617, 4)
        Me.lblDataFattura.Name = "lblDataFattura"
        Me.lblDataFattura.Size = New System.Drawing.Size(64, 13)
        Me.lblDataFattura.TabIndex = 694
        Me.lblDataFattura.Text = "Data Fattura"
        Me.lblDataFattura.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dteDataFattura
        '
        Me.dteDataFattura.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFattura.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFattura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataFattura.Location = New System.Drawing.Point(617, 19)
        Me.dteDataFattura.Name = "dteDataFattura"
        Me.dteDataFattura.Size = New System.Drawing.Size(113, 22)
        Me.dteDataFattura.TabIndex = 2
        '
        'TabPageDocInclusi
        '
        Me.TabPageDocInclusi.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageDocInclusi.Controls.Add(Me.Label4)
        Me.TabPageDocInclusi.Controls.Add(Me.GroupBox5)
        Me.TabPageDocInclusi.Controls.Add(Me.GroupBox4)
        Me.TabPageDocInclusi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TabPageDocInclusi.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDocInclusi.Name = "TabPageDocInclusi"
        Me.TabPageDocInclusi.Size = New System.Drawing.Size(1098, 460)
        Me.TabPageDocInclusi.TabIndex = 5
        Me.TabPageDocInclusi.Text = "Documenti Inclusi"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox5.Controls.Add(Me.ToolStrip2)
        Me.GroupBox5.Controls.Add(Me.btnEscludiSelezionato)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(13, 381)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1073, 63)
        Me.GroupBox5.TabIndex = 509
        Me.GroupBox5.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.Panel10)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(13, 36)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1073, 339)
        Me.GroupBox4.TabIndex = 508
        Me.GroupBox4.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.Controls.Add(Me.dgDocInclusi)
        Me.Panel10.Location = New System.Drawing.Point(3, 17)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1062, 319)
        Me.Panel10.TabIndex = 0
        '
        'TabPageScadenzePag
        '
        Me.TabPageScadenzePag.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageScadenzePag.Controls.Add(Me.Label3)
        Me.TabPageScadenzePag.Controls.Add(Me.GroupBox8)
        Me.TabPageScadenzePag.Controls.Add(Me.txtAcconto)
        Me.TabPageScadenzePag.Controls.Add(Me.txtSaldato)
        Me.TabPageScadenzePag.Controls.Add(Me.txtTotImportoPagamento)
        Me.TabPageScadenzePag.Controls.Add(Me.Label6)
        Me.TabPageScadenzePag.Controls.Add(Me.txtDaSaldare)
        Me.TabPageScadenzePag.Controls.Add(Me.Label7)
        Me.TabPageScadenzePag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TabPageScadenzePag.Location = New System.Drawing.Point(4, 22)
        Me.TabPageScadenzePag.Name = "TabPageScadenzePag"
        Me.TabPageScadenzePag.Size = New System.Drawing.Size(1098, 460)
        Me.TabPageScadenzePag.TabIndex = 3
        Me.TabPageScadenzePag.Text = "Scadenze Pagamenti"
        '
        'grp_InsLiberoPag
        '
        Me.grp_InsLiberoPag.Controls.Add(Me.btnAcconto)
        Me.grp_InsLiberoPag.Controls.Add(Me.btnAggiungiPagamento)
        Me.grp_InsLiberoPag.Controls.Add(Me.btnModificaPagamento)
        Me.grp_InsLiberoPag.Controls.Add(Me.btnEliminaPagamento)
        Me.grp_InsLiberoPag.Location = New System.Drawing.Point(13, 158)
        Me.grp_InsLiberoPag.Name = "grp_InsLiberoPag"
        Me.grp_InsLiberoPag.Size = New System.Drawing.Size(1073, 68)
        Me.grp_InsLiberoPag.TabIndex = 492
        Me.grp_InsLiberoPag.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox8.Controls.Add(Me.Label33)
        Me.GroupBox8.Controls.Add(Me.btnPagamento)
        Me.GroupBox8.Controls.Add(Me.cmbPagamento)
        Me.GroupBox8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(1073, 102)
        Me.GroupBox8.TabIndex = 491
        Me.GroupBox8.TabStop = False
        '
        'dgRatePagamenti
        '
        Me.dgRatePagamenti.AllowUserToAddRows = False
        Me.dgRatePagamenti.AllowUserToDeleteRows = False
        Me.dgRatePagamenti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgRatePagamenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgRatePagamenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgIDPagamento, Me.dgIDDocumento, Me.dgIDModPagamento, Me.dgDataRata, Me.dgDataPagamento, Me.dgImportoRata, Me.dgImportoSaldato, Me.dgImportoResiduo, Me.dgDescrizionePagamento, Me.dgTipoPagamento, Me.dgAcconto, Me.dgSaldato, Me.dgEntrata, Me.dgUscita, Me.dgTipoDocumento, Me.dgDescrizioneDoc, Me.dgNumeroDocumento, Me.dgImportoDocumento, Me.dgIDAnagrafica, Me.dgIDFornitore, Me.dgRagSociale, Me.dgDataFattura, Me.dgAccreditoInConto, Me.dgTipoConto, Me.dgBloccato, Me.dgIDBancaNominativo, Me.dgIDBancaAzienda, Me.dgDescrBancaAzienda, Me.dgDescrbancaNominativo, Me.dgNote, Me.ColDataVersAssegni, Me.ColAssegnoIncassato, Me.colRibaEmessa})
        Me.dgRatePagamenti.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgRatePagamenti.Location = New System.Drawing.Point(13, 230)
        Me.dgRatePagamenti.MultiSelect = False
        Me.dgRatePagamenti.Name = "dgRatePagamenti"
        Me.dgRatePagamenti.ReadOnly = True
        Me.dgRatePagamenti.RowHeadersVisible = False
        Me.dgRatePagamenti.RowHeadersWidth = 4
        DataGridViewCellStyledoc4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyledoc4.NullValue = "0"
        DataGridViewCellStyledoc4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyledoc4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyledoc4.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgRatePagamenti.RowsDefaultCellStyle = DataGridViewCellStyledoc4
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgRatePagamenti.RowTemplate.Height = 20
        Me.dgRatePagamenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgRatePagamenti.Size = New System.Drawing.Size(1073, 110)
        Me.dgRatePagamenti.TabIndex = 482
        '
        'lblAccredito
        '
        Me.lblAccredito.AutoSize = True
        Me.lblAccredito.Location = New System.Drawing.Point(13, 343)
        Me.lblAccredito.Name = "lblAccredito"
        Me.lblAccredito.Size = New System.Drawing.Size(0, 13)
        Me.lblAccredito.TabIndex = 495
        '
        'lblResiduo
        '
        Me.lblResiduo.AutoSize = True
        Me.lblResiduo.Location = New System.Drawing.Point(720, 343)
        Me.lblResiduo.Name = "lblResiduo"
        Me.lblResiduo.Size = New System.Drawing.Size(0, 13)
        Me.lblResiduo.TabIndex = 497
        '
        'lblREsiduoDare
        '
        Me.lblREsiduoDare.AutoSize = True
        Me.lblREsiduoDare.Location = New System.Drawing.Point(850, 343)
        Me.lblREsiduoDare.Name = "lblREsiduoDare"
        Me.lblREsiduoDare.Size = New System.Drawing.Size(0, 13)
        Me.lblREsiduoDare.TabIndex = 497
        '
        'btnNumerazione
        '
        Me.btnNumerazione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNumerazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNumerazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNumerazione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNumerazione.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnNumerazione.Location = New System.Drawing.Point(967, 8)
        Me.btnNumerazione.Name = "btnNumerazione"
        Me.btnNumerazione.Size = New System.Drawing.Size(32, 30)
        Me.btnNumerazione.TabIndex = 443
        Me.btnNumerazione.TabStop = False
        Me.btnNumerazione.UseVisualStyleBackColor = False
        Me.btnNumerazione.Visible = False
        '
        'cmbNr2
        '
        Me.cmbNr2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbNr2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNr2.DisplayMember = "IDNumSec"
        Me.cmbNr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNr2.FormattingEnabled = True
        Me.cmbNr2.Location = New System.Drawing.Point(903, 12)
        Me.cmbNr2.Name = "cmbNr2"
        Me.cmbNr2.Size = New System.Drawing.Size(61, 24)
        Me.cmbNr2.TabIndex = 1
        Me.cmbNr2.ValueMember = "IDNumSec"
        Me.cmbNr2.Visible = False
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(822, 4)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(75, 13)
        Me.Label78.TabIndex = 436
        Me.Label78.Text = "Numerazione"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TabPageSpeseSconti
        '
        Me.TabPageSpeseSconti.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageSpeseSconti.Controls.Add(Me.Panel7)
        Me.TabPageSpeseSconti.Controls.Add(Me.Panel6)
        Me.TabPageSpeseSconti.Controls.Add(Me.Panel4)
        Me.TabPageSpeseSconti.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSpeseSconti.Name = "TabPageSpeseSconti"
        Me.TabPageSpeseSconti.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSpeseSconti.Size = New System.Drawing.Size(1089, 113)
        Me.TabPageSpeseSconti.TabIndex = 1
        Me.TabPageSpeseSconti.Text = " Spese, Sconti"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(63, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 622
        Me.Label1.Text = "Seleziona"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtScontoTot
        '
        Me.txtScontoTot.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScontoTot.Location = New System.Drawing.Point(80, 52)
        Me.txtScontoTot.Name = "txtScontoTot"
        Me.txtScontoTot.Size = New System.Drawing.Size(137, 25)
        Me.txtScontoTot.TabIndex = 4
        Me.txtScontoTot.Text = "0,0"
        Me.txtScontoTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabDettagliDocumento)
        Me.TabControl1.Controls.Add(Me.TabPageScadenzePag)
        Me.TabControl1.Controls.Add(Me.TabPageDocInclusi)
        Me.TabControl1.Controls.Add(Me.TabPageSpedizioni)
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(-2, 51)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1106, 517)
        Me.TabControl1.TabIndex = 697
        '
        'TabIndirizzi
        '
        Me.TabIndirizzi.Controls.Add(Me.Panel1)
        Me.TabIndirizzi.Location = New System.Drawing.Point(4, 22)
        Me.TabIndirizzi.Name = "TabIndirizzi"
        Me.TabIndirizzi.Padding = New System.Windows.Forms.Padding(3)
        Me.TabIndirizzi.Size = New System.Drawing.Size(1098, 460)
        Me.TabIndirizzi.TabIndex = 6
        Me.TabIndirizzi.Text = "Indirizzi"
        Me.TabIndirizzi.UseVisualStyleBackColor = True
        '
        'dgDocInclusi
        '
        Me.dgDocInclusi.AllowUserToAddRows = False
        Me.dgDocInclusi.AllowUserToDeleteRows = False
        Me.dgDocInclusi.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgDocInclusi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDocInclusi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDRifDoc, Me.IDDocIncl, Me.IDTipoDocIncl, Me.RagioneSociale, Me.DescrizioneDocumento, Me.NumDocIncluso, Me.DataDocIncluso, Me.IDClienteDoc, Me.IDDoc, Me.IDTipoDoc, Me.ImportoIvato_, Me.Elimina})
        Me.dgDocInclusi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgDocInclusi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDocInclusi.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgDocInclusi.Location = New System.Drawing.Point(0, 0)
        Me.dgDocInclusi.MultiSelect = False
        Me.dgDocInclusi.Name = "dgDocInclusi"
        Me.dgDocInclusi.ReadOnly = True
        Me.dgDocInclusi.RowHeadersVisible = False
        Me.dgDocInclusi.RowHeadersWidth = 4
        DataGridViewCellStyleddt4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyleddt4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyleddt4.SelectionForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyleddt4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgDocInclusi.RowsDefaultCellStyle = DataGridViewCellStyleddt4
        Me.dgDocInclusi.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgDocInclusi.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgDocInclusi.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgDocInclusi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDocInclusi.Size = New System.Drawing.Size(1062, 319)
        Me.dgDocInclusi.TabIndex = 483
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1})
        Me.ToolStrip2.Location = New System.Drawing.Point(18, 15)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip2.Size = New System.Drawing.Size(138, 37)
        Me.ToolStrip2.TabIndex = 514
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ToolStripDropDownButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DoubleClickEnabled = True
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuOrdineAlFornitore})
        Me.ToolStripDropDownButton1.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.w10_AddAlDoc_min
        Me.ToolStripDropDownButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(135, 34)
        Me.ToolStripDropDownButton1.Text = "Includi Documenti"
        '
        'MnuOrdineAlFornitore
        '
        Me.MnuOrdineAlFornitore.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MnuOrdineAlFornitore.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.MnuOrdineAlFornitore.ForeColor = System.Drawing.Color.DarkBlue
        Me.MnuOrdineAlFornitore.Name = "MnuOrdineAlFornitore"
        Me.MnuOrdineAlFornitore.Size = New System.Drawing.Size(226, 22)
        Me.MnuOrdineAlFornitore.Text = "Ordine Acquisto al Fornitore"
        '
        'MnuRegDDTDaFornitore
        '
        Me.MnuRegDDTDaFornitore.Name = "MnuRegDDTDaFornitore"
        Me.MnuRegDDTDaFornitore.Size = New System.Drawing.Size(250, 22)
        Me.MnuRegDDTDaFornitore.Text = "D.D.T. da Fornitore"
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
        'Mnu_IncludiFattCaricoMag
        '
        Me.Mnu_IncludiFattCaricoMag.Name = "Mnu_IncludiFattCaricoMag"
        Me.Mnu_IncludiFattCaricoMag.Size = New System.Drawing.Size(250, 22)
        Me.Mnu_IncludiFattCaricoMag.Text = "Fattura con Carico Magazzino"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.Controls.Add(Me.pan_AggiornaDatiAnagrafici)
        Me.Panel1.Controls.Add(Me.lnkApriSkFornitore)
        Me.Panel1.Controls.Add(Me.lblTipologiaNominativo)
        Me.Panel1.Controls.Add(Me.txtIDTipologiaSoggetto)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.txtTipoContatto)
        Me.Panel1.Controls.Add(Me.btnNazioneD)
        Me.Panel1.Controls.Add(Me.cmbNazione_D)
        Me.Panel1.Controls.Add(Me.txtCittà_D)
        Me.Panel1.Controls.Add(Me.btnComuneD1)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.LinkRicavaCF)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.txtCF_D)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.txtPIVA_D)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.Label53)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.txtProvincia_D)
        Me.Panel1.Controls.Add(Me.txtCap_D)
        Me.Panel1.Controls.Add(Me.Label52)
        Me.Panel1.Controls.Add(Me.txtIndirizzo_D)
        Me.Panel1.Controls.Add(Me.Label51)
        Me.Panel1.Controls.Add(Me.txtRagSoc_D)
        Me.Panel1.Controls.Add(Me.lbl_IIntestazioneSKIndirizzi)
        Me.Panel1.Location = New System.Drawing.Point(13, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1073, 445)
        Me.Panel1.TabIndex = 1
        '
        'lnkApriSkFornitore
        '
        Me.lnkApriSkFornitore.AutoSize = True
        Me.lnkApriSkFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkApriSkFornitore.Location = New System.Drawing.Point(348, 10)
        Me.lnkApriSkFornitore.Name = "lnkApriSkFornitore"
        Me.lnkApriSkFornitore.Size = New System.Drawing.Size(119, 13)
        Me.lnkApriSkFornitore.TabIndex = 715
        Me.lnkApriSkFornitore.TabStop = True
        Me.lnkApriSkFornitore.Text = "Apri Scheda Fornitore"
        '
        'lblTipologiaNominativo
        '
        Me.lblTipologiaNominativo.AutoSize = True
        Me.lblTipologiaNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipologiaNominativo.Location = New System.Drawing.Point(339, 369)
        Me.lblTipologiaNominativo.Name = "lblTipologiaNominativo"
        Me.lblTipologiaNominativo.Size = New System.Drawing.Size(66, 13)
        Me.lblTipologiaNominativo.TabIndex = 714
        Me.lblTipologiaNominativo.Text = "IDTipologia"
        Me.lblTipologiaNominativo.Visible = False
        '
        'txtIDTipologiaSoggetto
        '
        Me.txtIDTipologiaSoggetto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDTipologiaSoggetto.Location = New System.Drawing.Point(412, 365)
        Me.txtIDTipologiaSoggetto.Name = "txtIDTipologiaSoggetto"
        Me.txtIDTipologiaSoggetto.Size = New System.Drawing.Size(53, 22)
        Me.txtIDTipologiaSoggetto.TabIndex = 713
        Me.txtIDTipologiaSoggetto.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(331, 326)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 13)
        Me.Label26.TabIndex = 712
        Me.Label26.Text = "TipoContatto"
        Me.Label26.Visible = False
        '
        'txtTipoContatto
        '
        Me.txtTipoContatto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoContatto.Location = New System.Drawing.Point(411, 322)
        Me.txtTipoContatto.Name = "txtTipoContatto"
        Me.txtTipoContatto.Size = New System.Drawing.Size(53, 22)
        Me.txtTipoContatto.TabIndex = 698
        Me.txtTipoContatto.Visible = False
        '
        'btnNazioneD
        '
        Me.btnNazioneD.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNazioneD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNazioneD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNazioneD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNazioneD.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNazioneD.Image = My.Resources.Resources.w10_search_25px
        Me.btnNazioneD.Location = New System.Drawing.Point(438, 220)
        Me.btnNazioneD.Name = "btnNazioneD"
        Me.btnNazioneD.Size = New System.Drawing.Size(30, 30)
        Me.btnNazioneD.TabIndex = 711
        Me.btnNazioneD.TabStop = False
        Me.btnNazioneD.UseVisualStyleBackColor = False
        '
        'cmbNazione_D
        '
        Me.cmbNazione_D.AcceptsReturn = True
        Me.cmbNazione_D.AcceptsTab = True
        Me.cmbNazione_D.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNazione_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNazione_D.Location = New System.Drawing.Point(8, 224)
        Me.cmbNazione_D.Name = "cmbNazione_D"
        Me.cmbNazione_D.Size = New System.Drawing.Size(428, 22)
        Me.cmbNazione_D.TabIndex = 710
        '
        'txtCittà_D
        '
        Me.txtCittà_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCittà_D.Location = New System.Drawing.Point(8, 166)
        Me.txtCittà_D.Name = "txtCittà_D"
        Me.txtCittà_D.Size = New System.Drawing.Size(267, 22)
        Me.txtCittà_D.TabIndex = 693
        '
        'btnComuneD1
        '
        Me.btnComuneD1.BackColor = System.Drawing.Color.GhostWhite
        Me.btnComuneD1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnComuneD1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnComuneD1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnComuneD1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComuneD1.Image = My.Resources.Resources.w10_search_25px
        Me.btnComuneD1.Location = New System.Drawing.Point(276, 161)
        Me.btnComuneD1.Name = "btnComuneD1"
        Me.btnComuneD1.Size = New System.Drawing.Size(30, 30)
        Me.btnComuneD1.TabIndex = 709
        Me.btnComuneD1.TabStop = False
        Me.btnComuneD1.UseVisualStyleBackColor = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(15, 144)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(152, 13)
        Me.Label55.TabIndex = 708
        Me.Label55.Text = "Città / Comune di Residenza"
        '
        'LinkRicavaCF
        '
        Me.LinkRicavaCF.AutoSize = True
        Me.LinkRicavaCF.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkRicavaCF.Location = New System.Drawing.Point(383, 261)
        Me.LinkRicavaCF.Name = "LinkRicavaCF"
        Me.LinkRicavaCF.Size = New System.Drawing.Size(61, 13)
        Me.LinkRicavaCF.TabIndex = 707
        Me.LinkRicavaCF.TabStop = True
        Me.LinkRicavaCF.Text = "Ricava C.F."
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(261, 263)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(79, 13)
        Me.Label58.TabIndex = 706
        Me.Label58.Text = "Codice Fiscale"
        '
        'txtCF_D
        '
        Me.txtCF_D.AcceptsReturn = True
        Me.txtCF_D.AcceptsTab = True
        Me.txtCF_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCF_D.Location = New System.Drawing.Point(260, 279)
        Me.txtCF_D.Name = "txtCF_D"
        Me.txtCF_D.Size = New System.Drawing.Size(204, 22)
        Me.txtCF_D.TabIndex = 697
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(15, 263)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(59, 13)
        Me.Label57.TabIndex = 705
        Me.Label57.Text = "Partita IVA"
        '
        'txtPIVA_D
        '
        Me.txtPIVA_D.AcceptsReturn = True
        Me.txtPIVA_D.AcceptsTab = True
        Me.txtPIVA_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPIVA_D.Location = New System.Drawing.Point(8, 279)
        Me.txtPIVA_D.Name = "txtPIVA_D"
        Me.txtPIVA_D.Size = New System.Drawing.Size(207, 22)
        Me.txtPIVA_D.TabIndex = 696
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(15, 205)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(86, 13)
        Me.Label56.TabIndex = 704
        Me.Label56.Text = "Nazione / Stato"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(403, 147)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(27, 13)
        Me.Label53.TabIndex = 703
        Me.Label53.Text = "CAP"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(318, 147)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(53, 13)
        Me.Label54.TabIndex = 702
        Me.Label54.Text = "Provincia"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtProvincia_D
        '
        Me.txtProvincia_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia_D.Location = New System.Drawing.Point(316, 164)
        Me.txtProvincia_D.Name = "txtProvincia_D"
        Me.txtProvincia_D.Size = New System.Drawing.Size(69, 22)
        Me.txtProvincia_D.TabIndex = 694
        '
        'txtCap_D
        '
        Me.txtCap_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCap_D.Location = New System.Drawing.Point(400, 164)
        Me.txtCap_D.Name = "txtCap_D"
        Me.txtCap_D.Size = New System.Drawing.Size(69, 22)
        Me.txtCap_D.TabIndex = 695
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label52.Location = New System.Drawing.Point(15, 92)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(52, 15)
        Me.Label52.TabIndex = 701
        Me.Label52.Text = "Indirizzo"
        '
        'txtIndirizzo_D
        '
        Me.txtIndirizzo_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndirizzo_D.Location = New System.Drawing.Point(8, 111)
        Me.txtIndirizzo_D.MaxLength = 100
        Me.txtIndirizzo_D.Name = "txtIndirizzo_D"
        Me.txtIndirizzo_D.Size = New System.Drawing.Size(461, 22)
        Me.txtIndirizzo_D.TabIndex = 692
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(15, 43)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(91, 13)
        Me.Label51.TabIndex = 700
        Me.Label51.Text = "Denominazione "
        '
        'txtRagSoc_D
        '
        Me.txtRagSoc_D.AcceptsReturn = True
        Me.txtRagSoc_D.AcceptsTab = True
        Me.txtRagSoc_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRagSoc_D.Location = New System.Drawing.Point(8, 59)
        Me.txtRagSoc_D.Name = "txtRagSoc_D"
        Me.txtRagSoc_D.Size = New System.Drawing.Size(461, 22)
        Me.txtRagSoc_D.TabIndex = 691
        '
        'lbl_IIntestazioneSKIndirizzi
        '
        Me.lbl_IIntestazioneSKIndirizzi.AutoSize = True
        Me.lbl_IIntestazioneSKIndirizzi.BackColor = System.Drawing.Color.Transparent
        Me.lbl_IIntestazioneSKIndirizzi.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_IIntestazioneSKIndirizzi.Location = New System.Drawing.Point(13, 7)
        Me.lbl_IIntestazioneSKIndirizzi.Name = "lbl_IIntestazioneSKIndirizzi"
        Me.lbl_IIntestazioneSKIndirizzi.Size = New System.Drawing.Size(92, 17)
        Me.lbl_IIntestazioneSKIndirizzi.TabIndex = 699
        Me.lbl_IIntestazioneSKIndirizzi.Text = "Dati Fornitore"
        Me.lbl_IIntestazioneSKIndirizzi.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCentriDiCosto
        '
        Me.lblCentriDiCosto.AutoSize = True
        Me.lblCentriDiCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCentriDiCosto.ForeColor = System.Drawing.Color.Navy
        Me.lblCentriDiCosto.Location = New System.Drawing.Point(512, 6)
        Me.lblCentriDiCosto.Name = "lblCentriDiCosto"
        Me.lblCentriDiCosto.Size = New System.Drawing.Size(75, 13)
        Me.lblCentriDiCosto.TabIndex = 613
        Me.lblCentriDiCosto.Text = "Centri di Costo"
        Me.lblCentriDiCosto.Visible = False
        '
        'cmbCentriDiCosto
        '
        Me.cmbCentriDiCosto.BackColor = System.Drawing.Color.Lavender
        Me.cmbCentriDiCosto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCentriDiCosto.DisplayMember = "Magazzino"
        Me.cmbCentriDiCosto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCentriDiCosto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCentriDiCosto.FormattingEnabled = True
        Me.cmbCentriDiCosto.Location = New System.Drawing.Point(508, 20)
        Me.cmbCentriDiCosto.Name = "cmbCentriDiCosto"
        Me.cmbCentriDiCosto.Size = New System.Drawing.Size(219, 21)
        Me.cmbCentriDiCosto.TabIndex = 612
        Me.cmbCentriDiCosto.ValueMember = "IDMagazzino"
        Me.cmbCentriDiCosto.Visible = False
        '
        'TabAllegati
        '
        Me.TabAllegati.BackColor = System.Drawing.Color.GhostWhite
        Me.TabAllegati.Controls.Add(Me.Panel2)
        Me.TabAllegati.Controls.Add(Me.GroupBox1)
        Me.TabAllegati.Location = New System.Drawing.Point(4, 22)
        Me.TabAllegati.Name = "TabAllegati"
        Me.TabAllegati.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAllegati.Size = New System.Drawing.Size(1098, 460)
        Me.TabAllegati.TabIndex = 7
        Me.TabAllegati.Text = "Allegati"
        '
        'lnk_ApriCartellaPredef
        '
        Me.lnk_ApriCartellaPredef.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnk_ApriCartellaPredef.AutoSize = True
        Me.lnk_ApriCartellaPredef.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnk_ApriCartellaPredef.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_ApriCartellaPredef.Location = New System.Drawing.Point(958, 15)
        Me.lnk_ApriCartellaPredef.Name = "lnk_ApriCartellaPredef"
        Me.lnk_ApriCartellaPredef.Size = New System.Drawing.Size(80, 17)
        Me.lnk_ApriCartellaPredef.TabIndex = 722
        Me.lnk_ApriCartellaPredef.TabStop = True
        Me.lnk_ApriCartellaPredef.Text = "Apri Cartella"
        '
        'lnk_visPathPredefinito
        '
        Me.lnk_visPathPredefinito.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnk_visPathPredefinito.AutoSize = True
        Me.lnk_visPathPredefinito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnk_visPathPredefinito.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_visPathPredefinito.Location = New System.Drawing.Point(749, 15)
        Me.lnk_visPathPredefinito.Name = "lnk_visPathPredefinito"
        Me.lnk_visPathPredefinito.Size = New System.Drawing.Size(194, 17)
        Me.lnk_visPathPredefinito.TabIndex = 721
        Me.lnk_visPathPredefinito.TabStop = True
        Me.lnk_visPathPredefinito.Text = "Visualizza \ Modifica percorso..."
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Location = New System.Drawing.Point(10, 10)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgFileAllegati)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PictureBox1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.WebBrowser1)
        Me.SplitContainer2.Size = New System.Drawing.Size(1056, 375)
        Me.SplitContainer2.SplitterDistance = 665
        Me.SplitContainer2.TabIndex = 719
        '
        'dgFileAllegati
        '
        Me.dgFileAllegati.AllowUserToAddRows = False
        Me.dgFileAllegati.AllowUserToDeleteRows = False
        Me.dgFileAllegati.BackgroundColor = System.Drawing.Color.White
        Me.dgFileAllegati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFileAllegati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDallegato, Me.col_Percorso, Me.col_NomeFile, Me.col_NomeTabella, Me.col_IDTabella, Me.col_ExpInFattPA})
        Me.dgFileAllegati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgFileAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFileAllegati.Location = New System.Drawing.Point(0, 0)
        Me.dgFileAllegati.Name = "dgFileAllegati"
        Me.dgFileAllegati.ReadOnly = True
        DataGridViewCellStyleddt226.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyleddt226.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyleddt226.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyleddt226.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyleddt226.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyleddt226.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyleddt226.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgFileAllegati.RowHeadersDefaultCellStyle = DataGridViewCellStyleddt226
        Me.dgFileAllegati.RowHeadersVisible = False
        Me.dgFileAllegati.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgFileAllegati.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgFileAllegati.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgFileAllegati.Size = New System.Drawing.Size(661, 371)
        Me.dgFileAllegati.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(383, 371)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(383, 371)
        Me.WebBrowser1.TabIndex = 1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'col_IDallegato
        '
        Me.col_IDallegato.HeaderText = "ID"
        Me.col_IDallegato.Name = "col_IDallegato"
        Me.col_IDallegato.ReadOnly = True
        Me.col_IDallegato.Visible = False
        Me.col_IDallegato.Width = 50
        '
        'col_Percorso
        '
        Me.col_Percorso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Percorso.HeaderText = "Percorso Cartella del File"
        Me.col_Percorso.Name = "col_Percorso"
        Me.col_Percorso.ReadOnly = True
        '
        'col_NomeFile
        '
        Me.col_NomeFile.HeaderText = "Nome File"
        Me.col_NomeFile.Name = "col_NomeFile"
        Me.col_NomeFile.ReadOnly = True
        Me.col_NomeFile.Width = 170
        '
        'col_NomeTabella
        '
        Me.col_NomeTabella.HeaderText = "Tabella"
        Me.col_NomeTabella.Name = "col_NomeTabella"
        Me.col_NomeTabella.ReadOnly = True
        Me.col_NomeTabella.Visible = False
        '
        'col_IDTabella
        '
        DataGridViewCellStyleddt227.NullValue = "0"
        Me.col_IDTabella.DefaultCellStyle = DataGridViewCellStyleddt227
        Me.col_IDTabella.HeaderText = "IDTabella"
        Me.col_IDTabella.Name = "col_IDTabella"
        Me.col_IDTabella.ReadOnly = True
        Me.col_IDTabella.Visible = False
        '
        'col_ExpInFattPA
        '
        Me.col_ExpInFattPA.HeaderText = "Esporta In Fattura Elettronica"
        Me.col_ExpInFattPA.MinimumWidth = 70
        Me.col_ExpInFattPA.Name = "col_ExpInFattPA"
        Me.col_ExpInFattPA.ReadOnly = True
        Me.col_ExpInFattPA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_ExpInFattPA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_ExpInFattPA.Width = 75
        '
        'pan_AggiornaDatiAnagrafici
        '
        Me.pan_AggiornaDatiAnagrafici.BackColor = System.Drawing.SystemColors.Info
        Me.pan_AggiornaDatiAnagrafici.Controls.Add(Me.Label18)
        Me.pan_AggiornaDatiAnagrafici.Controls.Add(Me.lnk_AggiornaDatiAnagrafica)
        Me.pan_AggiornaDatiAnagrafici.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pan_AggiornaDatiAnagrafici.Location = New System.Drawing.Point(8, 365)
        Me.pan_AggiornaDatiAnagrafici.Name = "pan_AggiornaDatiAnagrafici"
        Me.pan_AggiornaDatiAnagrafici.Size = New System.Drawing.Size(231, 60)
        Me.pan_AggiornaDatiAnagrafici.TabIndex = 716
        Me.pan_AggiornaDatiAnagrafici.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 15)
        Me.Label9.TabIndex = 909
        Me.Label9.Text = "+'Invio' per ricerca"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnk_AggiornaDatiAnagrafica
        '
        Me.lnk_AggiornaDatiAnagrafica.AutoSize = True
        Me.lnk_AggiornaDatiAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnk_AggiornaDatiAnagrafica.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lnk_AggiornaDatiAnagrafica.LinkColor = System.Drawing.Color.Blue
        Me.lnk_AggiornaDatiAnagrafica.Location = New System.Drawing.Point(37, 40)
        Me.lnk_AggiornaDatiAnagrafica.Name = "lnk_AggiornaDatiAnagrafica"
        Me.lnk_AggiornaDatiAnagrafica.Size = New System.Drawing.Size(156, 17)
        Me.lnk_AggiornaDatiAnagrafica.TabIndex = 706
        Me.lnk_AggiornaDatiAnagrafica.TabStop = True
        Me.lnk_AggiornaDatiAnagrafica.Text = "Aggiorna Dati Anagrafici"
        '
        'ContextMenuStampaEtichette
        '
        Me.ContextMenuStampaEtichette.BackColor = System.Drawing.SystemColors.Info
        Me.ContextMenuStampaEtichette.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStampA4, Me.MnuStampPerEtichette})
        Me.ContextMenuStampaEtichette.Name = "ContextMenuAnteprima"
        Me.ContextMenuStampaEtichette.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStampaEtichette.Size = New System.Drawing.Size(201, 48)
        '
        'MnuStampA4
        '
        Me.MnuStampA4.Name = "MnuStampA4"
        Me.MnuStampA4.Size = New System.Drawing.Size(200, 22)
        Me.MnuStampA4.Text = "Stampante A4"
        '
        'MnuStampPerEtichette
        '
        Me.MnuStampPerEtichette.Name = "MnuStampPerEtichette"
        Me.MnuStampPerEtichette.Size = New System.Drawing.Size(200, 22)
        Me.MnuStampPerEtichette.Text = "Stampante per etichette"
        '
        'Twain32
        '
        Me.Twain32.AppProductName = "Saraff.Twain.NET"
        Me.Twain32.Country = Saraff.Twain.TwCountry.Italy
        Me.Twain32.IsTwain2Enable = True
        Me.Twain32.Language = Saraff.Twain.TwLanguage.ITALIAN_SWISS
        Me.Twain32.Parent = Nothing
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
        'MenuDettagli
        '
        Me.MenuDettagli.BackColor = System.Drawing.SystemColors.Info
        Me.MenuDettagli.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInfo2, Me.ToolStripSeparator2, Me.MnuImpostaColonne, Me.MnuElimina, Me.MnuGiascenzaPerMagazzino, Me.MnuGiacenzaVarianti, Me.MnuApriArticolo, Me.MnuSpostaRigaSu, Me.MnuSpostaRigaGiù})
        Me.MenuDettagli.Name = "ContextMenuStrip1"
        Me.MenuDettagli.Size = New System.Drawing.Size(243, 186)
        '
        'MnuInfo2
        '
        Me.MnuInfo2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MnuInfo2.ForeColor = System.Drawing.Color.Crimson
        Me.MnuInfo2.Name = "MnuInfo2"
        Me.MnuInfo2.Size = New System.Drawing.Size(242, 22)
        Me.MnuInfo2.Text = "Articolo Selezionato:"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(239, 6)
        '
        'MnuImpostaColonne
        '
        Me.MnuImpostaColonne.Image = My.Resources.Resources.img_addColonne20x20
        Me.MnuImpostaColonne.Name = "MnuImpostaColonne"
        Me.MnuImpostaColonne.Size = New System.Drawing.Size(242, 22)
        Me.MnuImpostaColonne.Text = "Nascondi / Visualizza Colonne"
        '
        'MnuElimina
        '
        Me.MnuElimina.Image = My.Resources.Resources.img_del_in_dg
        Me.MnuElimina.Name = "MnuElimina"
        Me.MnuElimina.Size = New System.Drawing.Size(242, 22)
        Me.MnuElimina.Text = "Elimina"
        '
        'MnuGiascenzaPerMagazzino
        '
        Me.MnuGiascenzaPerMagazzino.Image = My.Resources.Resources.img_giacenza20x20
        Me.MnuGiascenzaPerMagazzino.Name = "MnuGiascenzaPerMagazzino"
        Me.MnuGiascenzaPerMagazzino.Size = New System.Drawing.Size(242, 22)
        Me.MnuGiascenzaPerMagazzino.Text = "GIacenza per magazzino"
        '
        'MnuGiacenzaVarianti
        '
        Me.MnuGiacenzaVarianti.Image = My.Resources.Resources.img_giacenza20x20
        Me.MnuGiacenzaVarianti.Name = "MnuGiacenzaVarianti"
        Me.MnuGiacenzaVarianti.Size = New System.Drawing.Size(242, 22)
        Me.MnuGiacenzaVarianti.Text = "Giacenza Varianti (Taglie/Colori)"
        '
        'MnuApriArticolo
        '
        Me.MnuApriArticolo.Image = My.Resources.Resources.edita_InRiga
        Me.MnuApriArticolo.Name = "MnuApriArticolo"
        Me.MnuApriArticolo.Size = New System.Drawing.Size(242, 22)
        Me.MnuApriArticolo.Text = "Visualizza / Modifica Articolo"
        '
        'MnuSpostaRigaSu
        '
        Me.MnuSpostaRigaSu.Image = My.Resources.Resources.go_up_20x20
        Me.MnuSpostaRigaSu.Name = "MnuSpostaRigaSu"
        Me.MnuSpostaRigaSu.Size = New System.Drawing.Size(242, 22)
        Me.MnuSpostaRigaSu.Text = "Sposta Su"
        '
        'MnuSpostaRigaGiù
        '
        Me.MnuSpostaRigaGiù.Image = My.Resources.Resources.go_down_20x20
        Me.MnuSpostaRigaGiù.Name = "MnuSpostaRigaGiù"
        Me.MnuSpostaRigaGiù.Size = New System.Drawing.Size(242, 22)
        Me.MnuSpostaRigaGiù.Text = "Sposta Giù"
        '
        'txtIdSpesa
        '
        Me.txtIdSpesa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdSpesa.Location = New System.Drawing.Point(252, 20)
        Me.txtIdSpesa.Name = "txtIdSpesa"
        Me.txtIdSpesa.Size = New System.Drawing.Size(26, 22)
        Me.txtIdSpesa.TabIndex = 615
        Me.txtIdSpesa.TabStop = False
        Me.txtIdSpesa.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(220, 53)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 21)
        Me.Label29.TabIndex = 444
        Me.Label29.Text = "%"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtSpesa
        '
        Me.txtSpesa.AcceptsReturn = True
        Me.txtSpesa.AcceptsTab = True
        Me.txtSpesa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpesa.Location = New System.Drawing.Point(3, 20)
        Me.txtSpesa.Name = "txtSpesa"
        Me.txtSpesa.ReadOnly = True
        Me.txtSpesa.Size = New System.Drawing.Size(275, 22)
        Me.txtSpesa.TabIndex = 0
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyleddt5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyleddt6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyledoc5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyledoc6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyledoc7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyledoc8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyledoc9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyledoc11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'lmk_AnnullaSpesaAggintiva
        '
        Me.lmk_AnnullaSpesaAggintiva.AutoSize = True
        Me.lmk_AnnullaSpesaAggintiva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lmk_AnnullaSpesaAggintiva.Location = New System.Drawing.Point(338, 10)
        Me.lmk_AnnullaSpesaAggintiva.Name = "lmk_AnnullaSpesaAggintiva"
        Me.lmk_AnnullaSpesaAggintiva.Size = New System.Drawing.Size(47, 13)
        Me.lmk_AnnullaSpesaAggintiva.TabIndex = 586
        Me.lmk_AnnullaSpesaAggintiva.TabStop = True
        Me.lmk_AnnullaSpesaAggintiva.Text = "Annulla"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(204, 52)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(23, 21)
        Me.Label48.TabIndex = 444
        Me.Label48.Text = "%"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(25, 39)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(56, 13)
        Me.Label63.TabIndex = 628
        Me.Label63.Text = "Seleziona"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(3, 4)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 13)
        Me.Label38.TabIndex = 511
        Me.Label38.Text = "Spese Aggiuntive"
        '
        'btnSpese
        '
        Me.btnSpese.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSpese.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSpese.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSpese.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpese.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpese.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnSpese.Location = New System.Drawing.Point(283, 14)
        Me.btnSpese.Name = "btnSpese"
        Me.btnSpese.Size = New System.Drawing.Size(32, 30)
        Me.btnSpese.TabIndex = 510
        Me.btnSpese.TabStop = False
        Me.btnSpese.UseVisualStyleBackColor = False
        '
        'dgAcconto
        '
        Me.dgAcconto.HeaderText = "Acconto"
        Me.dgAcconto.Name = "dgAcconto"
        Me.dgAcconto.ReadOnly = True
        Me.dgAcconto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgAcconto.Width = 60
        '
        'dgSaldato
        '
        Me.dgSaldato.FalseValue = "False"
        Me.dgSaldato.HeaderText = "Saldato"
        Me.dgSaldato.Name = "dgSaldato"
        Me.dgSaldato.ReadOnly = True
        Me.dgSaldato.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgSaldato.TrueValue = "True"
        Me.dgSaldato.Width = 60
        '
        'dgDescrBancaAzienda
        '
        Me.dgDescrBancaAzienda.HeaderText = "Dati Banca Ns. Azienda"
        Me.dgDescrBancaAzienda.Name = "dgDescrBancaAzienda"
        Me.dgDescrBancaAzienda.ReadOnly = True
        Me.dgDescrBancaAzienda.Width = 200
        '
        'dgDescrbancaNominativo
        '
        Me.dgDescrbancaNominativo.HeaderText = "Dati Banca Cliente"
        Me.dgDescrbancaNominativo.Name = "dgDescrbancaNominativo"
        Me.dgDescrbancaNominativo.ReadOnly = True
        Me.dgDescrbancaNominativo.Width = 200
        '
        'dgNote
        '
        Me.dgNote.HeaderText = "Note"
        Me.dgNote.Name = "dgNote"
        Me.dgNote.ReadOnly = True
        Me.dgNote.Width = 300
        '
        'ColDataVersAssegni
        '
        Me.ColDataVersAssegni.HeaderText = "Data versamento assegni"
        Me.ColDataVersAssegni.Name = "ColDataVersAssegni"
        Me.ColDataVersAssegni.ReadOnly = True
        '
        'ColAssegnoIncassato
        '
        Me.ColAssegnoIncassato.HeaderText = "Assegno Incassato"
        Me.ColAssegnoIncassato.Name = "ColAssegnoIncassato"
        Me.ColAssegnoIncassato.ReadOnly = True
        '
        'colRibaEmessa
        '
        Me.colRibaEmessa.HeaderText = "Riba Emessa"
        Me.colRibaEmessa.Name = "colRibaEmessa"
        Me.colRibaEmessa.ReadOnly = True
        Me.colRibaEmessa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colRibaEmessa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'PanTotaliRate
        '
        Me.PanTotaliRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanTotaliRate.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanTotaliRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanTotaliRate.Controls.Add(Me.lblNotaRate)
        Me.PanTotaliRate.Controls.Add(Me.Label76)
        Me.PanTotaliRate.Controls.Add(Me.txtTotImportoRate)
        Me.PanTotaliRate.Location = New System.Drawing.Point(10, 414)
        Me.PanTotaliRate.Name = "PanTotaliRate"
        Me.PanTotaliRate.Size = New System.Drawing.Size(1078, 71)
        Me.PanTotaliRate.TabIndex = 494
        '
        'Label76
        '
        Me.Label76.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(466, 12)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(95, 13)
        Me.Label76.TabIndex = 667
        Me.Label76.Text = "Tot. Importo Rate"
        '
        'txtTotImportoRate
        '
        Me.txtTotImportoRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotImportoRate.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTotImportoRate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImportoRate.ForeColor = System.Drawing.Color.Blue
        Me.txtTotImportoRate.Location = New System.Drawing.Point(465, 30)
        Me.txtTotImportoRate.Name = "txtTotImportoRate"
        Me.txtTotImportoRate.ReadOnly = True
        Me.txtTotImportoRate.Size = New System.Drawing.Size(99, 25)
        Me.txtTotImportoRate.TabIndex = 666
        Me.txtTotImportoRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(143, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 667
        Me.Label3.Text = "Tot. Acconto"
        Me.Label3.Visible = False
        '
        'txtAcconto
        '
        Me.txtAcconto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcconto.ForeColor = System.Drawing.Color.Blue
        Me.txtAcconto.Location = New System.Drawing.Point(135, 130)
        Me.txtAcconto.Name = "txtAcconto"
        Me.txtAcconto.ReadOnly = True
        Me.txtAcconto.Size = New System.Drawing.Size(99, 22)
        Me.txtAcconto.TabIndex = 666
        Me.txtAcconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAcconto.Visible = False
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(640, 100)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(94, 15)
        Me.Label43.TabIndex = 659
        Me.Label43.Text = "Data Saldo Doc."
        '
        'txtDataSaldoDoc
        '
        Me.txtDataSaldoDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDataSaldoDoc.BackColor = System.Drawing.SystemColors.Control
        Me.txtDataSaldoDoc.Enabled = False
        Me.txtDataSaldoDoc.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDataSaldoDoc.Location = New System.Drawing.Point(640, 118)
        Me.txtDataSaldoDoc.Mask = "00/00/0000"
        Me.txtDataSaldoDoc.Name = "txtDataSaldoDoc"
        Me.txtDataSaldoDoc.Size = New System.Drawing.Size(99, 23)
        Me.txtDataSaldoDoc.TabIndex = 658
        Me.txtDataSaldoDoc.ValidatingType = GetType(Date)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(515, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 13)
        Me.Label7.TabIndex = 586
        Me.Label7.Text = "Importo Da Saldare"
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(394, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 13)
        Me.Label6.TabIndex = 585
        Me.Label6.Text = "Importo Saldato"
        Me.Label6.Visible = False
        '
        'txtSaldato
        '
        Me.txtSaldato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldato.ForeColor = System.Drawing.Color.Green
        Me.txtSaldato.Location = New System.Drawing.Point(397, 130)
        Me.txtSaldato.Name = "txtSaldato"
        Me.txtSaldato.ReadOnly = True
        Me.txtSaldato.Size = New System.Drawing.Size(99, 22)
        Me.txtSaldato.TabIndex = 452
        Me.txtSaldato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldato.Visible = False
        '
        'txtDaSaldare
        '
        Me.txtDaSaldare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaSaldare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDaSaldare.Location = New System.Drawing.Point(520, 130)
        Me.txtDaSaldare.Name = "txtDaSaldare"
        Me.txtDaSaldare.ReadOnly = True
        Me.txtDaSaldare.Size = New System.Drawing.Size(99, 22)
        Me.txtDaSaldare.TabIndex = 454
        Me.txtDaSaldare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDaSaldare.Visible = False
        '
        'lblNotaRate
        '
        Me.lblNotaRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNotaRate.AutoSize = True
        Me.lblNotaRate.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNotaRate.ForeColor = System.Drawing.Color.Blue
        Me.lblNotaRate.Location = New System.Drawing.Point(5, 0)
        Me.lblNotaRate.Name = "lblNotaRate"
        Me.lblNotaRate.Size = New System.Drawing.Size(275, 17)
        Me.lblNotaRate.TabIndex = 901
        Me.lblNotaRate.Text = "Tot. rate è maggiore del Tot. del documento"
        '
        'lnkCancellaDataSaldo
        '
        Me.lnkCancellaDataSaldo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkCancellaDataSaldo.AutoSize = True
        Me.lnkCancellaDataSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCancellaDataSaldo.Location = New System.Drawing.Point(690, 142)
        Me.lnkCancellaDataSaldo.Name = "lnkCancellaDataSaldo"
        Me.lnkCancellaDataSaldo.Size = New System.Drawing.Size(48, 13)
        Me.lnkCancellaDataSaldo.TabIndex = 662
        Me.lnkCancellaDataSaldo.TabStop = True
        Me.lnkCancellaDataSaldo.Text = "Cancella"
        Me.lnkCancellaDataSaldo.Visible = False
        '
        'panInfoPagDoc
        '
        Me.panInfoPagDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panInfoPagDoc.BackColor = System.Drawing.Color.LightSalmon
        Me.panInfoPagDoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panInfoPagDoc.Controls.Add(Me.opzDocSaldato)
        Me.panInfoPagDoc.Controls.Add(Me.Label62)
        Me.panInfoPagDoc.Location = New System.Drawing.Point(780, 100)
        Me.panInfoPagDoc.Name = "panInfoPagDoc"
        Me.panInfoPagDoc.Size = New System.Drawing.Size(144, 45)
        Me.panInfoPagDoc.TabIndex = 651
        '
        'opzDocSaldato
        '
        Me.opzDocSaldato.AutoSize = True
        Me.opzDocSaldato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDocSaldato.Enabled = False
        Me.opzDocSaldato.Location = New System.Drawing.Point(37, 23)
        Me.opzDocSaldato.Name = "opzDocSaldato"
        Me.opzDocSaldato.Size = New System.Drawing.Size(73, 20)
        Me.opzDocSaldato.TabIndex = 639
        Me.opzDocSaldato.TabStop = False
        Me.opzDocSaldato.Text = "Saldato"
        Me.opzDocSaldato.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label62.Location = New System.Drawing.Point(9, 5)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(127, 15)
        Me.Label62.TabIndex = 627
        Me.Label62.Text = "Stato Pagamento Doc."
        '
        'linkModDataSaldoDoc
        '
        Me.linkModDataSaldoDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linkModDataSaldoDoc.AutoSize = True
        Me.linkModDataSaldoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkModDataSaldoDoc.Location = New System.Drawing.Point(636, 142)
        Me.linkModDataSaldoDoc.Name = "linkModDataSaldoDoc"
        Me.linkModDataSaldoDoc.Size = New System.Drawing.Size(49, 13)
        Me.linkModDataSaldoDoc.TabIndex = 660
        Me.linkModDataSaldoDoc.TabStop = True
        Me.linkModDataSaldoDoc.Text = "Aggiorna"
        '
        'txtTotImportoPagamento
        '
        Me.txtTotImportoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImportoPagamento.ForeColor = System.Drawing.Color.Blue
        Me.txtTotImportoPagamento.Location = New System.Drawing.Point(246, 130)
        Me.txtTotImportoPagamento.Name = "txtTotImportoPagamento"
        Me.txtTotImportoPagamento.ReadOnly = True
        Me.txtTotImportoPagamento.Size = New System.Drawing.Size(99, 22)
        Me.txtTotImportoPagamento.TabIndex = 456
        Me.txtTotImportoPagamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotImportoPagamento.Visible = False
        '
        'dbPagNotaAccredito
        '
        Me.dbPagNotaAccredito.AllowUserToAddRows = False
        Me.dbPagNotaAccredito.AllowUserToDeleteRows = False
        Me.dbPagNotaAccredito.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dbPagNotaAccredito.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColNC_IDPagamento, Me.ColNC_IDDocumento, Me.ColNC_IDModPagamento, Me.ColNC_DataScadenzaRata, Me.ColNC_DataPagamento, Me.ColNC_ImportoRata, Me.ColNC_TipoPagamento, Me.ColNC_DescrizionePagamento, Me.ColNC_Saldato, Me.ColNC_AccreditoIn, Me.ColNC_ImportoSaldato})
        Me.dbPagNotaAccredito.Location = New System.Drawing.Point(13, 358)
        Me.dbPagNotaAccredito.Name = "dbPagNotaAccredito"
        Me.dbPagNotaAccredito.ReadOnly = True
        Me.dbPagNotaAccredito.RowHeadersVisible = False
        Me.dbPagNotaAccredito.Size = New System.Drawing.Size(1073, 52)
        Me.dbPagNotaAccredito.TabIndex = 496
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
        'txtIDFattura
        '
        Me.txtIDFattura.BackColor = System.Drawing.SystemColors.Window
        Me.txtIDFattura.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDFattura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtIDFattura.Location = New System.Drawing.Point(403, 17)
        Me.txtIDFattura.Name = "txtIDFattura"
        Me.txtIDFattura.Size = New System.Drawing.Size(56, 24)
        Me.txtIDFattura.TabIndex = 666
        Me.txtIDFattura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDFattura.Visible = False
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
        'txtIDTipoDoc
        '
        Me.txtIDTipoDoc.Location = New System.Drawing.Point(340, 21)
        Me.txtIDTipoDoc.Name = "txtIDTipoDoc"
        Me.txtIDTipoDoc.Size = New System.Drawing.Size(44, 22)
        Me.txtIDTipoDoc.TabIndex = 701
        Me.txtIDTipoDoc.Visible = False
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
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(12, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(206, 34)
        Me.Label18.TabIndex = 707
        Me.Label18.Text = "I dati Anagrafici del Destinatario " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sono stati modificati."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'panelPulsanti
        '
        Me.panelPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.panelPulsanti.Controls.Add(Me.txtIDFattura)
        Me.panelPulsanti.Location = New System.Drawing.Point(3, 612)
        Me.panelPulsanti.Name = "panelPulsanti"
        Me.panelPulsanti.Size = New System.Drawing.Size(1100, 44)
        Me.panelPulsanti.TabIndex = 660
        '
        'btnElimina
        '
        Me.btnElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnElimina.ForeColor = System.Drawing.Color.Black
        Me.btnElimina.Image = My.Resources.Resources.w10_delete_row_20px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(374, 3)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(96, 23)
        Me.btnElimina.TabIndex = 67
        Me.btnElimina.Text = "Canc. Riga"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnElimina, "Cancella la riga selezionata.")
        Me.btnElimina.UseVisualStyleBackColor = False
        Me.btnElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        '
        'btnSpeseC
        '
        Me.btnSpeseC.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSpeseC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSpeseC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSpeseC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpeseC.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpeseC.ForeColor = System.Drawing.Color.Black
        Me.btnSpeseC.Image = Global.GalsaNor.My.Resources.Resources.w10_bill_32px
        Me.btnSpeseC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSpeseC.Location = New System.Drawing.Point(119, 6)
        Me.btnSpeseC.Name = "btnSpeseC"
        Me.btnSpeseC.Size = New System.Drawing.Size(116, 36)
        Me.btnSpeseC.TabIndex = 66
        Me.btnSpeseC.Text = "Spese Varie"
        Me.btnSpeseC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSpeseC.UseVisualStyleBackColor = False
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
        'btnInsModPagDaElenco
        '
        Me.btnInsModPagDaElenco.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsModPagDaElenco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnInsModPagDaElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsModPagDaElenco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsModPagDaElenco.Image = My.Resources.Resources.w10_insert_32px
        Me.btnInsModPagDaElenco.Location = New System.Drawing.Point(385, 24)
        Me.btnInsModPagDaElenco.Name = "btnInsModPagDaElenco"
        Me.btnInsModPagDaElenco.Size = New System.Drawing.Size(43, 31)
        Me.btnInsModPagDaElenco.TabIndex = 438
        Me.ToolTip1.SetToolTip(Me.btnInsModPagDaElenco, "Inserisci le rate in base al pagamento selezionato")
        Me.btnInsModPagDaElenco.UseVisualStyleBackColor = False
        '
        'btnAcconto
        '
        Me.btnAcconto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAcconto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAcconto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAcconto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAcconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnAcconto.ForeColor = System.Drawing.Color.Black
        Me.btnAcconto.Image = My.Resources.Resources.w10_deposit_32px
        Me.btnAcconto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAcconto.Location = New System.Drawing.Point(14, 20)
        Me.btnAcconto.Name = "btnAcconto"
        Me.btnAcconto.Size = New System.Drawing.Size(120, 40)
        Me.btnAcconto.TabIndex = 452
        Me.btnAcconto.Text = "Inserisci" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Acconto"
        Me.btnAcconto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAcconto.UseVisualStyleBackColor = False
        '
        'btnAggiungiPagamento
        '
        Me.btnAggiungiPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungiPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungiPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungiPagamento.Image = My.Resources.Resources.w10_time_limit_32px
        Me.btnAggiungiPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungiPagamento.Location = New System.Drawing.Point(134, 20)
        Me.btnAggiungiPagamento.Name = "btnAggiungiPagamento"
        Me.btnAggiungiPagamento.Size = New System.Drawing.Size(120, 40)
        Me.btnAggiungiPagamento.TabIndex = 449
        Me.btnAggiungiPagamento.Text = "Aggiungi Scadenza"
        Me.btnAggiungiPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungiPagamento.UseVisualStyleBackColor = False
        '
        'btnEliminaPagamento
        '
        Me.btnEliminaPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEliminaPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEliminaPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminaPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminaPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnEliminaPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnEliminaPagamento.Image = My.Resources.Resources.w10_cancel_32px
        Me.btnEliminaPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminaPagamento.Location = New System.Drawing.Point(374, 20)
        Me.btnEliminaPagamento.Name = "btnEliminaPagamento"
        Me.btnEliminaPagamento.Size = New System.Drawing.Size(120, 40)
        Me.btnEliminaPagamento.TabIndex = 451
        Me.btnEliminaPagamento.Text = "Elimina"
        Me.btnEliminaPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminaPagamento.UseVisualStyleBackColor = False
        '
        'btnModificaPagamento
        '
        Me.btnModificaPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModificaPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModificaPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificaPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModificaPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnModificaPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnModificaPagamento.Image = My.Resources.Resources.w10_edit_property_32px
        Me.btnModificaPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModificaPagamento.Location = New System.Drawing.Point(254, 20)
        Me.btnModificaPagamento.Name = "btnModificaPagamento"
        Me.btnModificaPagamento.Size = New System.Drawing.Size(120, 40)
        Me.btnModificaPagamento.TabIndex = 450
        Me.btnModificaPagamento.Text = "Modifica"
        Me.btnModificaPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnModificaPagamento.UseVisualStyleBackColor = False
        '
        'ColNC_IDPagamento
        '
        Me.ColNC_IDPagamento.DataPropertyName = "IDPagamento"
        Me.ColNC_IDPagamento.HeaderText = "IDPagamento"
        Me.ColNC_IDPagamento.Name = "ColNC_IDPagamento"
        Me.ColNC_IDPagamento.Visible = False
        '
        'ColNC_IDDocumento
        '
        Me.ColNC_IDDocumento.DataPropertyName = "IDDocumento"
        Me.ColNC_IDDocumento.HeaderText = "IDDocumento"
        Me.ColNC_IDDocumento.Name = "ColNC_IDDocumento"
        Me.ColNC_IDDocumento.Visible = False
        '
        'ColNC_IDModPagamento
        '
        Me.ColNC_IDModPagamento.DataPropertyName = "IDModPagamento"
        Me.ColNC_IDModPagamento.HeaderText = "IDModPagamento"
        Me.ColNC_IDModPagamento.Name = "ColNC_IDModPagamento"
        Me.ColNC_IDModPagamento.Visible = False
        '
        'ColNC_DataScadenzaRata
        '
        Me.ColNC_DataScadenzaRata.DataPropertyName = "DataScadenzaRata"
        Me.ColNC_DataScadenzaRata.HeaderText = "DataScadenzaRata"
        Me.ColNC_DataScadenzaRata.Name = "ColNC_DataScadenzaRata"
        '
        'ColNC_DataPagamento
        '
        Me.ColNC_DataPagamento.DataPropertyName = "DataPagamento"
        Me.ColNC_DataPagamento.HeaderText = "DataPagamento"
        Me.ColNC_DataPagamento.Name = "ColNC_DataPagamento"
        '
        'ColNC_ImportoRata
        '
        Me.ColNC_ImportoRata.DataPropertyName = "ImportoRata"
        Me.ColNC_ImportoRata.HeaderText = "ImportoRata"
        Me.ColNC_ImportoRata.Name = "ColNC_ImportoRata"
        '
        'ColNC_TipoPagamento
        '
        Me.ColNC_TipoPagamento.DataPropertyName = "TipoPagamento"
        Me.ColNC_TipoPagamento.HeaderText = "TipoPagamento"
        Me.ColNC_TipoPagamento.Name = "ColNC_TipoPagamento"
        '
        'ColNC_DescrizionePagamento
        '
        Me.ColNC_DescrizionePagamento.DataPropertyName = "DescrizionePagamento"
        Me.ColNC_DescrizionePagamento.HeaderText = "DescrizionePagamento"
        Me.ColNC_DescrizionePagamento.Name = "ColNC_DescrizionePagamento"
        '
        'ColNC_Saldato
        '
        Me.ColNC_Saldato.DataPropertyName = "Saldato"
        Me.ColNC_Saldato.HeaderText = "Saldato"
        Me.ColNC_Saldato.Name = "ColNC_Saldato"
        '
        'ColNC_AccreditoIn
        '
        Me.ColNC_AccreditoIn.DataPropertyName = "AccreditoIn"
        Me.ColNC_AccreditoIn.HeaderText = "AccreditoIn"
        Me.ColNC_AccreditoIn.Name = "ColNC_AccreditoIn"
        '
        'ColNC_ImportoSaldato
        '
        Me.ColNC_ImportoSaldato.DataPropertyName = "ImportoSaldato"
        Me.ColNC_ImportoSaldato.HeaderText = "ImportoSaldato"
        Me.ColNC_ImportoSaldato.Name = "ColNC_ImportoSaldato"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(17, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 17)
        Me.Label4.TabIndex = 511
        Me.Label4.Text = "Elenco Documenti"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'IDRifDoc
        '
        Me.IDRifDoc.HeaderText = "IDRifDoc"
        Me.IDRifDoc.Name = "IDRifDoc"
        Me.IDRifDoc.ReadOnly = True
        Me.IDRifDoc.Visible = False
        '
        'IDDocIncl
        '
        Me.IDDocIncl.HeaderText = "IDDocIncluso"
        Me.IDDocIncl.Name = "IDDocIncl"
        Me.IDDocIncl.ReadOnly = True
        Me.IDDocIncl.Visible = False
        '
        'IDTipoDocIncl
        '
        Me.IDTipoDocIncl.HeaderText = "IDTipoDocIncluso"
        Me.IDTipoDocIncl.Name = "IDTipoDocIncl"
        Me.IDTipoDocIncl.ReadOnly = True
        Me.IDTipoDocIncl.Visible = False
        '
        'RagioneSociale
        '
        Me.RagioneSociale.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.RagioneSociale.HeaderText = "Nominativo"
        Me.RagioneSociale.Name = "RagioneSociale"
        Me.RagioneSociale.ReadOnly = True
        '
        'DescrizioneDocumento
        '
        Me.DescrizioneDocumento.HeaderText = "Descrizione Doc."
        Me.DescrizioneDocumento.Name = "DescrizioneDocumento"
        Me.DescrizioneDocumento.ReadOnly = True
        Me.DescrizioneDocumento.Width = 350
        '
        'NumDocIncluso
        '
        Me.NumDocIncluso.HeaderText = "N° Doc"
        Me.NumDocIncluso.Name = "NumDocIncluso"
        Me.NumDocIncluso.ReadOnly = True
        '
        'DataDocIncluso
        '
        Me.DataDocIncluso.HeaderText = "Data Doc."
        Me.DataDocIncluso.Name = "DataDocIncluso"
        Me.DataDocIncluso.ReadOnly = True
        '
        'IDClienteDoc
        '
        DataGridViewCellStyleddt5.NullValue = "0"
        DataGridViewCellStyleddt5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyleddt5.NullValue = "0"
        Me.IDClienteDoc.DefaultCellStyle = DataGridViewCellStyleddt5
        Me.IDClienteDoc.HeaderText = "IDAnagrafica"
        Me.IDClienteDoc.Name = "IDClienteDoc"
        Me.IDClienteDoc.ReadOnly = True
        Me.IDClienteDoc.Visible = False
        '
        'IDDoc
        '
        Me.IDDoc.HeaderText = "IDDoc"
        Me.IDDoc.Name = "IDDoc"
        Me.IDDoc.ReadOnly = True
        Me.IDDoc.Visible = False
        '
        'IDTipoDoc
        '
        Me.IDTipoDoc.HeaderText = "IDTipoDoc"
        Me.IDTipoDoc.Name = "IDTipoDoc"
        Me.IDTipoDoc.ReadOnly = True
        Me.IDTipoDoc.Visible = False
        '
        'ImportoIvato_
        '
        DataGridViewCellStyleddt6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyleddt6.Format = "N2"
        DataGridViewCellStyleddt6.NullValue = "0"
        DataGridViewCellStyleddt6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyleddt6.NullValue = Nothing
        Me.ImportoIvato_.DefaultCellStyle = DataGridViewCellStyleddt6
        Me.ImportoIvato_.HeaderText = "Importo Ivato"
        Me.ImportoIvato_.Name = "ImportoIvato_"
        Me.ImportoIvato_.ReadOnly = True
        '
        'Elimina
        '
        Me.Elimina.HeaderText = "Elimina"
        Me.Elimina.Name = "Elimina"
        Me.Elimina.ReadOnly = True
        Me.Elimina.Text = "Elimina"
        Me.Elimina.ToolTipText = "Elimina"
        Me.Elimina.UseColumnTextForButtonValue = True
        '
        'btnEscludiSelezionato
        '
        Me.btnEscludiSelezionato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEscludiSelezionato.BackColor = System.Drawing.Color.White
        Me.btnEscludiSelezionato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEscludiSelezionato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEscludiSelezionato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEscludiSelezionato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEscludiSelezionato.ForeColor = System.Drawing.Color.Black
        Me.btnEscludiSelezionato.Image = My.Resources.Resources.w10_EscludiNelDoc_min
        Me.btnEscludiSelezionato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEscludiSelezionato.Location = New System.Drawing.Point(159, 15)
        Me.btnEscludiSelezionato.Name = "btnEscludiSelezionato"
        Me.btnEscludiSelezionato.Size = New System.Drawing.Size(129, 37)
        Me.btnEscludiSelezionato.TabIndex = 451
        Me.btnEscludiSelezionato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEscludiSelezionato.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.SplitContainer2)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1077, 391)
        Me.GroupBox1.TabIndex = 724
        Me.GroupBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.Controls.Add(Me.btnInsAllegato)
        Me.Panel2.Controls.Add(Me.btnDelAllegato)
        Me.Panel2.Controls.Add(Me.lnk_ApriCartellaPredef)
        Me.Panel2.Controls.Add(Me.lnk_visPathPredefinito)
        Me.Panel2.Controls.Add(Me.btnApriAllegato)
        Me.Panel2.Controls.Add(Me.btnVIsPercorso)
        Me.Panel2.Controls.Add(Me.btnAcquisisci)
        Me.Panel2.Location = New System.Drawing.Point(14, 408)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1077, 47)
        Me.Panel2.TabIndex = 725
        '
        'btnInsAllegato
        '
        Me.btnInsAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnInsAllegato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsAllegato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsAllegato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsAllegato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsAllegato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsAllegato.ForeColor = System.Drawing.Color.Black
        Me.btnInsAllegato.Image = My.Resources.Resources.w10import_32px
        Me.btnInsAllegato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsAllegato.Location = New System.Drawing.Point(10, 5)
        Me.btnInsAllegato.Name = "btnInsAllegato"
        Me.btnInsAllegato.Size = New System.Drawing.Size(110, 36)
        Me.btnInsAllegato.TabIndex = 24
        Me.btnInsAllegato.Text = "     Importa"
        Me.btnInsAllegato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsAllegato.UseVisualStyleBackColor = False
        '
        'btnDelAllegato
        '
        Me.btnDelAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelAllegato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDelAllegato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelAllegato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelAllegato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelAllegato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelAllegato.ForeColor = System.Drawing.Color.Black
        Me.btnDelAllegato.Image = My.Resources.Resources.w10_cancel_32px
        Me.btnDelAllegato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelAllegato.Location = New System.Drawing.Point(133, 5)
        Me.btnDelAllegato.Name = "btnDelAllegato"
        Me.btnDelAllegato.Size = New System.Drawing.Size(110, 36)
        Me.btnDelAllegato.TabIndex = 25
        Me.btnDelAllegato.Text = "    Elimina"
        Me.btnDelAllegato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelAllegato.UseVisualStyleBackColor = False
        '
        'btnApriAllegato
        '
        Me.btnApriAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnApriAllegato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriAllegato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriAllegato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriAllegato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriAllegato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriAllegato.ForeColor = System.Drawing.Color.Black
        Me.btnApriAllegato.Image = My.Resources.Resources.w10_viewallegato32
        Me.btnApriAllegato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApriAllegato.Location = New System.Drawing.Point(256, 5)
        Me.btnApriAllegato.Name = "btnApriAllegato"
        Me.btnApriAllegato.Size = New System.Drawing.Size(110, 36)
        Me.btnApriAllegato.TabIndex = 26
        Me.btnApriAllegato.Text = "Visualizza"
        Me.btnApriAllegato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnApriAllegato, "Visualizza Allegato")
        Me.btnApriAllegato.UseVisualStyleBackColor = False
        '
        'btnVIsPercorso
        '
        Me.btnVIsPercorso.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnVIsPercorso.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVIsPercorso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVIsPercorso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVIsPercorso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVIsPercorso.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVIsPercorso.ForeColor = System.Drawing.Color.Black
        Me.btnVIsPercorso.Image = My.Resources.Resources.w10_opened_folder_32px
        Me.btnVIsPercorso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVIsPercorso.Location = New System.Drawing.Point(379, 5)
        Me.btnVIsPercorso.Name = "btnVIsPercorso"
        Me.btnVIsPercorso.Size = New System.Drawing.Size(110, 36)
        Me.btnVIsPercorso.TabIndex = 27
        Me.btnVIsPercorso.Text = "Cartella File"
        Me.btnVIsPercorso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnVIsPercorso, "Apri cartella predefinita ")
        Me.btnVIsPercorso.UseVisualStyleBackColor = False
        '
        'btnAcquisisci
        '
        Me.btnAcquisisci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAcquisisci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAcquisisci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAcquisisci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAcquisisci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAcquisisci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAcquisisci.ForeColor = System.Drawing.Color.Black
        Me.btnAcquisisci.Image = My.Resources.Resources.w10_scanner_32px
        Me.btnAcquisisci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAcquisisci.Location = New System.Drawing.Point(502, 5)
        Me.btnAcquisisci.Name = "btnAcquisisci"
        Me.btnAcquisisci.Size = New System.Drawing.Size(110, 36)
        Me.btnAcquisisci.TabIndex = 706
        Me.btnAcquisisci.Text = "Acquisisci"
        Me.btnAcquisisci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAcquisisci.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.Controls.Add(Me.txtImpostaSpesa)
        Me.Panel4.Controls.Add(Me.txtAliqIvaSpesa)
        Me.Panel4.Controls.Add(Me.txtImportoSpese)
        Me.Panel4.Controls.Add(Me.txtSpesa)
        Me.Panel4.Controls.Add(Me.txtIdSpesa)
        Me.Panel4.Controls.Add(Me.btnSpese)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.Label48)
        Me.Panel4.Controls.Add(Me.lmk_AnnullaSpesaAggintiva)
        Me.Panel4.Controls.Add(Me.Label63)
        Me.Panel4.Location = New System.Drawing.Point(7, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(331, 100)
        Me.Panel4.TabIndex = 621
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel6.Controls.Add(Me.txtScontoTot)
        Me.Panel6.Controls.Add(Me.Label29)
        Me.Panel6.Location = New System.Drawing.Point(344, 6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(296, 100)
        Me.Panel6.TabIndex = 622
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel7.Controls.Add(Me.txtInsScInRighe)
        Me.Panel7.Controls.Add(Me.Label22)
        Me.Panel7.Controls.Add(Me.btnSelSconto)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.cmbSelSconto)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Location = New System.Drawing.Point(646, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(435, 100)
        Me.Panel7.TabIndex = 623
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(64, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(306, 17)
        Me.Label10.TabIndex = 514
        Me.Label10.Text = "Sconto applicato su tutte le righe del documento"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtImportoSpese
        '
        Me.txtImportoSpese.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtImportoSpese.BackColor = System.Drawing.SystemColors.Window
        Me.txtImportoSpese.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoSpese.Location = New System.Drawing.Point(3, 68)
        Me.txtImportoSpese.Name = "txtImportoSpese"
        Me.txtImportoSpese.Size = New System.Drawing.Size(120, 22)
        Me.txtImportoSpese.TabIndex = 619
        Me.txtImportoSpese.Text = "0,00"
        Me.txtImportoSpese.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAliqIvaSpesa
        '
        Me.txtAliqIvaSpesa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtAliqIvaSpesa.BackColor = System.Drawing.SystemColors.Window
        Me.txtAliqIvaSpesa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliqIvaSpesa.Location = New System.Drawing.Point(133, 68)
        Me.txtAliqIvaSpesa.Name = "txtAliqIvaSpesa"
        Me.txtAliqIvaSpesa.Size = New System.Drawing.Size(98, 22)
        Me.txtAliqIvaSpesa.TabIndex = 620
        Me.txtAliqIvaSpesa.Text = "0,00"
        Me.txtAliqIvaSpesa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImpostaSpesa
        '
        Me.txtImpostaSpesa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtImpostaSpesa.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtImpostaSpesa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpostaSpesa.Location = New System.Drawing.Point(241, 68)
        Me.txtImpostaSpesa.Name = "txtImpostaSpesa"
        Me.txtImpostaSpesa.ReadOnly = True
        Me.txtImpostaSpesa.Size = New System.Drawing.Size(86, 22)
        Me.txtImpostaSpesa.TabIndex = 621
        Me.txtImpostaSpesa.Text = "0,00"
        Me.txtImpostaSpesa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSelSconto
        '
        Me.btnSelSconto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelSconto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelSconto.Image = Global.GalsaNor.My.Resources.Resources.w10_deposit_32px
        Me.btnSelSconto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelSconto.Location = New System.Drawing.Point(273, 46)
        Me.btnSelSconto.Name = "btnSelSconto"
        Me.btnSelSconto.Size = New System.Drawing.Size(99, 37)
        Me.btnSelSconto.TabIndex = 623
        Me.btnSelSconto.Text = "Applica"
        Me.btnSelSconto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelSconto.UseVisualStyleBackColor = False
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
        'cmbSelSconto
        '
        Me.cmbSelSconto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSelSconto.FormattingEnabled = True
        Me.cmbSelSconto.Items.AddRange(New Object() {"Sconto 1", "Sconto 2", "Sconto 3", "Sconto 4", "Sconto 5"})
        Me.cmbSelSconto.Location = New System.Drawing.Point(63, 55)
        Me.cmbSelSconto.Name = "cmbSelSconto"
        Me.cmbSelSconto.Size = New System.Drawing.Size(121, 21)
        Me.cmbSelSconto.TabIndex = 515
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(0, 13)
        Me.Label11.TabIndex = 1
        '
        'txtInsScInRighe
        '
        Me.txtInsScInRighe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsScInRighe.Location = New System.Drawing.Point(190, 53)
        Me.txtInsScInRighe.Name = "txtInsScInRighe"
        Me.txtInsScInRighe.Size = New System.Drawing.Size(51, 25)
        Me.txtInsScInRighe.TabIndex = 624
        Me.txtInsScInRighe.Text = "0,0"
        Me.txtInsScInRighe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(244, 54)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(23, 21)
        Me.Label22.TabIndex = 625
        Me.Label22.Text = "%"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dgIDPagamento
        '
        Me.dgIDPagamento.HeaderText = "IDPag"
        Me.dgIDPagamento.Name = "dgIDPagamento"
        Me.dgIDPagamento.ReadOnly = True
        Me.dgIDPagamento.Width = 60
        '
        'dgIDModPagamento
        '
        Me.dgIDModPagamento.HeaderText = "IDModPagamento"
        Me.dgIDModPagamento.Name = "dgIDModPagamento"
        Me.dgIDModPagamento.ReadOnly = True
        Me.dgIDModPagamento.Visible = False
        '
        'dgDataRata
        '
        DataGridViewCellStyledoc5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyledoc5.NullValue = "0"
        DataGridViewCellStyledoc5.Format = "d"
        DataGridViewCellStyledoc5.NullValue = Nothing
        Me.dgDataRata.DefaultCellStyle = DataGridViewCellStyledoc5
        Me.dgDataRata.HeaderText = "Data Scad. Rata"
        Me.dgDataRata.Name = "dgDataRata"
        Me.dgDataRata.ReadOnly = True
        Me.dgDataRata.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.dgDataRata.Width = 110
        '
        'dgDataPagamento
        '
        DataGridViewCellStyledoc6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyledoc6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyledoc6.NullValue = "0"
        DataGridViewCellStyledoc6.Format = "d"
        DataGridViewCellStyledoc6.NullValue = Nothing
        Me.dgDataPagamento.DefaultCellStyle = DataGridViewCellStyledoc6
        Me.dgDataPagamento.HeaderText = "Data Pagamento"
        Me.dgDataPagamento.Name = "dgDataPagamento"
        Me.dgDataPagamento.ReadOnly = True
        Me.dgDataPagamento.Width = 120
        '
        'dgImportoRata
        '
        DataGridViewCellStyledoc7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyledoc7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyledoc7.NullValue = "0"
        DataGridViewCellStyledoc7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyledoc7.Format = "N2"
        DataGridViewCellStyledoc7.NullValue = "0"
        Me.dgImportoRata.DefaultCellStyle = DataGridViewCellStyledoc7
        Me.dgImportoRata.HeaderText = "Importo Rata"
        Me.dgImportoRata.Name = "dgImportoRata"
        Me.dgImportoRata.ReadOnly = True
        Me.dgImportoRata.Width = 110
        '
        'dgTipoPagamento
        '
        Me.dgTipoPagamento.HeaderText = "Tipo Pagamento"
        Me.dgTipoPagamento.Name = "dgTipoPagamento"
        Me.dgTipoPagamento.ReadOnly = True
        '
        'dgDescrizionePagamento
        '
        Me.dgDescrizionePagamento.HeaderText = "Descrizione Pagamento"
        Me.dgDescrizionePagamento.Name = "dgDescrizionePagamento"
        Me.dgDescrizionePagamento.ReadOnly = True
        Me.dgDescrizionePagamento.Visible = False
        Me.dgDescrizionePagamento.Width = 150
        '
        'dgEntrata
        '
        Me.dgEntrata.HeaderText = "Entrata"
        Me.dgEntrata.Name = "dgEntrata"
        Me.dgEntrata.ReadOnly = True
        Me.dgEntrata.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgEntrata.Width = 60
        '
        'dgUscita
        '
        Me.dgUscita.HeaderText = "Uscita"
        Me.dgUscita.Name = "dgUscita"
        Me.dgUscita.ReadOnly = True
        Me.dgUscita.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUscita.Width = 60
        '
        'dgTipoDocumento
        '
        Me.dgTipoDocumento.HeaderText = "TipoDocumento"
        Me.dgTipoDocumento.Name = "dgTipoDocumento"
        Me.dgTipoDocumento.ReadOnly = True
        Me.dgTipoDocumento.Visible = False
        '
        'dgIDDocumento
        '
        Me.dgIDDocumento.HeaderText = "IDDoc"
        Me.dgIDDocumento.Name = "dgIDDocumento"
        Me.dgIDDocumento.ReadOnly = True
        Me.dgIDDocumento.Visible = False
        '
        'dgDescrizioneDoc
        '
        Me.dgDescrizioneDoc.HeaderText = "DescrizioneDoc"
        Me.dgDescrizioneDoc.Name = "dgDescrizioneDoc"
        Me.dgDescrizioneDoc.ReadOnly = True
        Me.dgDescrizioneDoc.Visible = False
        '
        'dgNumeroDocumento
        '
        Me.dgNumeroDocumento.HeaderText = "NumeroDocumento"
        Me.dgNumeroDocumento.Name = "dgNumeroDocumento"
        Me.dgNumeroDocumento.ReadOnly = True
        Me.dgNumeroDocumento.Visible = False
        '
        'dgImportoDocumento
        '
        Me.dgImportoDocumento.HeaderText = "ImportoDocumento"
        Me.dgImportoDocumento.Name = "dgImportoDocumento"
        Me.dgImportoDocumento.ReadOnly = True
        Me.dgImportoDocumento.Visible = False
        '
        'dgIDAnagrafica
        '
        Me.dgIDAnagrafica.HeaderText = "IDAnagrafica"
        Me.dgIDAnagrafica.Name = "dgIDAnagrafica"
        Me.dgIDAnagrafica.ReadOnly = True
        Me.dgIDAnagrafica.Visible = False
        '
        'dgIDFornitore
        '
        Me.dgIDFornitore.HeaderText = "IDFornitore"
        Me.dgIDFornitore.Name = "dgIDFornitore"
        Me.dgIDFornitore.ReadOnly = True
        Me.dgIDFornitore.Visible = False
        '
        'dgRagSociale
        '
        Me.dgRagSociale.HeaderText = "RagSociale"
        Me.dgRagSociale.Name = "dgRagSociale"
        Me.dgRagSociale.ReadOnly = True
        Me.dgRagSociale.Visible = False
        '
        'dgDataFattura
        '
        Me.dgDataFattura.HeaderText = "DataFattura"
        Me.dgDataFattura.Name = "dgDataFattura"
        Me.dgDataFattura.ReadOnly = True
        Me.dgDataFattura.Visible = False
        '
        'dgAccreditoInConto
        '
        Me.dgAccreditoInConto.HeaderText = "Accredito In Conto"
        Me.dgAccreditoInConto.Name = "dgAccreditoInConto"
        Me.dgAccreditoInConto.ReadOnly = True
        Me.dgAccreditoInConto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgAccreditoInConto.Width = 110
        '
        'dgTipoConto
        '
        DataGridViewCellStyledoc11.NullValue = "0"
        DataGridViewCellStyledoc11.NullValue = "0"
        Me.dgTipoConto.DefaultCellStyle = DataGridViewCellStyledoc11
        Me.dgTipoConto.HeaderText = "TipoConto"
        Me.dgTipoConto.Name = "dgTipoConto"
        Me.dgTipoConto.ReadOnly = True
        '
        'dgBloccato
        '
        Me.dgBloccato.HeaderText = "Bloccato"
        Me.dgBloccato.Name = "dgBloccato"
        Me.dgBloccato.ReadOnly = True
        Me.dgBloccato.Visible = False
        '
        'dgImportoSaldato
        '
        DataGridViewCellStyledoc8.NullValue = "0"
        DataGridViewCellStyledoc8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyledoc8.Format = "N2"
        DataGridViewCellStyledoc8.NullValue = "0"
        Me.dgImportoSaldato.DefaultCellStyle = DataGridViewCellStyledoc8
        Me.dgImportoSaldato.HeaderText = "Importo Saldato"
        Me.dgImportoSaldato.Name = "dgImportoSaldato"
        Me.dgImportoSaldato.ReadOnly = True
        Me.dgImportoSaldato.Width = 120
        '
        'dgImportoResiduo
        '
        DataGridViewCellStyledoc9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyledoc9.NullValue = "0"
        DataGridViewCellStyledoc9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyledoc9.Format = "N2"
        DataGridViewCellStyledoc9.NullValue = "0"
        Me.dgImportoResiduo.DefaultCellStyle = DataGridViewCellStyledoc9
        Me.dgImportoResiduo.HeaderText = "Imp. Rata Residuo"
        Me.dgImportoResiduo.Name = "dgImportoResiduo"
        Me.dgImportoResiduo.ReadOnly = True
        '
        'dgIDBancaNominativo
        '
        Me.dgIDBancaNominativo.HeaderText = "IDBancaNominativo"
        Me.dgIDBancaNominativo.Name = "dgIDBancaNominativo"
        Me.dgIDBancaNominativo.ReadOnly = True
        Me.dgIDBancaNominativo.Visible = False
        '
        'dgIDBancaAzienda
        '
        Me.dgIDBancaAzienda.HeaderText = "IDBancaAzienda"
        Me.dgIDBancaAzienda.Name = "dgIDBancaAzienda"
        Me.dgIDBancaAzienda.ReadOnly = True
        Me.dgIDBancaAzienda.Visible = False
        '
        'Label115
        '
    End Sub


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.lnkcancellaCentriCosto.TabStop = True
        Me.lnkcancellaCentriCosto.Text = "Cancella"
        Me.pannelloInsRapido.Controls.Add(Me.Label9)
        Me.GroupBox8.Controls.Add(Me.txtBancaAzienda)
        Me.GroupBox8.Controls.Add(Me.txtIDBancaNs)
        Me.GroupBox8.Controls.Add(Me.btnBanca)
        Me.GroupBox8.Controls.Add(Me.lblBancaRifAzienda)
        Me.TabPageScadenzePag.Controls.Add(Me.PanTotaliRate)
        Me.GroupBox8.Controls.Add(Me.Label115)
        Me.GroupBox8.Controls.Add(Me.btnInsModPagDaElenco)
        Me.TabPageScadenzePag.Controls.Add(Me.Label43)
        Me.TabPageScadenzePag.Controls.Add(Me.txtDataSaldoDoc)
        Me.TabPageScadenzePag.Controls.Add(Me.linkModDataSaldoDoc)
        Me.TabPageScadenzePag.Controls.Add(Me.lnkCancellaDataSaldo)
        Me.TabPageScadenzePag.Controls.Add(Me.panInfoPagDoc)
        Me.TabPageScadenzePag.Controls.Add(Me.grp_InsLiberoPag)
        Me.TabPageScadenzePag.Controls.Add(Me.dgRatePagamenti)
        Me.TabPageScadenzePag.Controls.Add(Me.lblAccredito)
        Me.TabPageScadenzePag.Controls.Add(Me.lblResiduo)
        Me.TabPageScadenzePag.Controls.Add(Me.lblREsiduoDare)
        Me.TabPageScadenzePag.Controls.Add(Me.dbPagNotaAccredito)
        Me.TabControl1.Controls.Add(Me.TabIndirizzi)
        Me.TabControl1.Controls.Add(Me.TabAllegati)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuRegDDTDaFornitore, Me.Mnu_IncludiFattCaricoMag})
    End Sub

    Friend WithEvents dgIDDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDescrizioneDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgNumeroDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgImportoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgIDAnagrafica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgIDFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgRagSociale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDataFattura As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
