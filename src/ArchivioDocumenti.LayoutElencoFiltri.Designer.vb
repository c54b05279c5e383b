Partial Class ArchivioDocumenti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.dgElenco = New System.Windows.Forms.DataGridView()
        Me.CognomeAgenteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeAgenteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelTotali = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblTotaleCosto = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblTotaleRicavo = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTotImponibile = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTotIVA = New System.Windows.Forms.Label()
        Me.lblTotIvato = New System.Windows.Forms.Label()
        Me.lblTotaleFatt = New System.Windows.Forms.Label()
        Me.lblNumDoc = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.opzAnno = New System.Windows.Forms.RadioButton()
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.dteDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNumDoc = New System.Windows.Forms.TextBox()
        Me.cmbAnno1 = New System.Windows.Forms.ComboBox()
        Me.btnClienti = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.opzGiornoCorr = New System.Windows.Forms.RadioButton()
        Me.opzMeseCorrente = New System.Windows.Forms.RadioButton()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.DescrizioneDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuNuovo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PercRitAccontoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDFatturaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SocietàCLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnGeneraFatt = New System.Windows.Forms.Button()
        Me.PivaCL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceFiscaleCL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndirizzoCLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CittàCLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProvinciaCLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CapCLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panPeriodo = New System.Windows.Forms.Panel()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.PanAnagrafica = New System.Windows.Forms.Panel()
        Me.cmbTipoDoc = New System.Windows.Forms.ComboBox()
        Me.cmbOrdinaPer = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ContextMenuAnteprimaDDT = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuDDTClassicoSenzaPrezzi = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDDTConPrezzi = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtNumDocRicevuto = New System.Windows.Forms.TextBox()
        Me.lblRifDoc = New System.Windows.Forms.Label()
        Me.LinkAnnullaFiltro = New System.Windows.Forms.LinkLabel()
        Me.cmbOperatore = New System.Windows.Forms.ComboBox()
        Me.lblCercaPerUtente = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtPostazioneVendita = New System.Windows.Forms.TextBox()
        Me.lblNomeCassaCorrente = New System.Windows.Forms.LinkLabel()
        Me.opzDataFattFornitore = New System.Windows.Forms.RadioButton()
        Me.ContextMenuTipoFattura = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuFattImmediata = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFattAccompagnatoria = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.opzVisDocGenerati = New System.Windows.Forms.CheckBox()
        Me.opzFiltraOrdiniNonEvasi = New System.Windows.Forms.CheckBox()
        Me.opzSaldateENonSaldate = New System.Windows.Forms.RadioButton()
        Me.opzDaSaldare = New System.Windows.Forms.RadioButton()
        Me.opzSaldate = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lnkcancellaCentriCosto = New System.Windows.Forms.LinkLabel()
        Me.btnCentriDiCosto = New System.Windows.Forms.Button()
        Me.cmbCentriDiCosto = New System.Windows.Forms.ComboBox()
        Me.lnk_CancellaFiltroMagAssociaot = New System.Windows.Forms.LinkLabel()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.chkNominativoInDestinazione = New System.Windows.Forms.CheckBox()
        Me.MnuDDT_TentataVendita = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelPulsanti = New System.Windows.Forms.Panel()
        Me.PanelStampe = New System.Windows.Forms.Panel()
        Me.MnuDDT_TentataVendita2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuFattAcc = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuClassic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuPartAperte = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinkLabelCausale = New System.Windows.Forms.LinkLabel()
        Me.cmbCausale = New System.Windows.Forms.ComboBox()
        Me.opzUgualeNUM = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneNUM = New System.Windows.Forms.RadioButton()
        Me.opzCheiniziaPerNUM = New System.Windows.Forms.RadioButton()
        Me.ContextMenuTipoFattacquisto = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuFattCaricoMagazzino = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuFattDDtAcquisto = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtIDAnagr = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblPercRicavo = New System.Windows.Forms.Label()
        Me.pan_Costi_Ricavi = New System.Windows.Forms.Panel()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.ContextMenuPdfEmail = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuInviaEmailPdfSingola = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInviaEmailPdfMultipla = New System.Windows.Forms.ToolStripMenuItem()
        Me.IfStrTipoDDTDDTPartiteAperteThenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New DataGridViewTextBoxColumn()
        Me.ContextMenuStampaElenco = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuElencoFatture = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuStampaDettagli = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAgente = New System.Windows.Forms.Button()
        Me.lnkDelFiltroAgente = New System.Windows.Forms.LinkLabel()
        Me.cmbAgente = New System.Windows.Forms.ComboBox()
        Me.StampaRiepilogoArticoliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lnkSelezionaTutto = New System.Windows.Forms.LinkLabel()
        Me.lnkReimpostaStatoXML = New System.Windows.Forms.LinkLabel()
        Me.MnuFattImmediataRaggr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFattAccompagnatoriaRaggr = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DataGridViewTextBoxColumn39 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New DataGridViewTextBoxColumn()
        Me.btnReportPdf = New System.Windows.Forms.Button()
        Me.btnInviaMail = New System.Windows.Forms.Button()
        Me.btnGeneraFattAcq = New System.Windows.Forms.Button()
        Me.btnFattPA = New System.Windows.Forms.Button()
        Me.btnGeneraDDT = New System.Windows.Forms.Button()
        Me.btnAnteprimaStampa = New System.Windows.Forms.Button()
        Me.btnDuplica = New System.Windows.Forms.Button()
        Me.btnStampaElenco = New System.Windows.Forms.Button()
        Me.btnModifica = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btn_Help = New System.Windows.Forms.Button()
        Me.delLibero1 = New System.Windows.Forms.LinkLabel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnLibero1 = New System.Windows.Forms.Button()
        Me.txtLibero1 = New System.Windows.Forms.TextBox()
        Me.btnLibero3 = New System.Windows.Forms.Button()
        Me.btnLibero2 = New System.Windows.Forms.Button()
        Me.txtLibero3 = New System.Windows.Forms.TextBox()
        Me.delLibero3 = New System.Windows.Forms.LinkLabel()
        Me.txtLibero2 = New System.Windows.Forms.TextBox()
        Me.delLibero2 = New System.Windows.Forms.LinkLabel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.FlowPanelFiltri = New System.Windows.Forms.FlowLayoutPanel()
        Me.panCausaleTrasporto = New System.Windows.Forms.Panel()
        Me.mnu_CausaleTrasporto = New System.Windows.Forms.LinkLabel()
        Me.panDocPerAgente = New System.Windows.Forms.Panel()
        Me.mnu_DocPerAgente = New System.Windows.Forms.LinkLabel()
        Me.panVociLibere = New System.Windows.Forms.Panel()
        Me.mnu_VociLibere = New System.Windows.Forms.LinkLabel()
        Me.PanCentroDiCosto = New System.Windows.Forms.Panel()
        Me.mnu_CentrodiCosto = New System.Windows.Forms.LinkLabel()
        Me.panStatoPagamento = New System.Windows.Forms.Panel()
        Me.mnu_StatoPagamento = New System.Windows.Forms.LinkLabel()
        Me.panUtentePostazione = New System.Windows.Forms.Panel()
        Me.mnu_UtentePostazione = New System.Windows.Forms.LinkLabel()
        Me.panStatoFileXML = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.opzInviatoNoFiltro = New System.Windows.Forms.RadioButton()
        Me.opzXMLInviato_NO = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.opzXMLInviato_SI = New System.Windows.Forms.RadioButton()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.opzCreatoNoFiltro = New System.Windows.Forms.RadioButton()
        Me.opzXMLCreato_NO = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.opzXMLCreato_SI = New System.Windows.Forms.RadioButton()
        Me.mnu_StatoFileXML = New System.Windows.Forms.LinkLabel()
        Me.panDataProduzLotto = New System.Windows.Forms.Panel()
        Me.chkDataProdLottoUgualeDataDoc = New System.Windows.Forms.CheckBox()
        Me.mnu_ImpostaDataProdLotto = New System.Windows.Forms.LinkLabel()
        Me.pan_FiltroMagazzino = New System.Windows.Forms.Panel()
        Me.mnu_MagazzinoAssociato = New System.Windows.Forms.LinkLabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.opzConsegnatoNoFiltro = New System.Windows.Forms.RadioButton()
        Me.opzXMLConsegnato_NO = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.opzXMLConsegnato_SI = New System.Windows.Forms.RadioButton()
        Me.btnAggStatoInvio = New System.Windows.Forms.Button()
        Me.ThreadAggiornaStatoXML = New System.ComponentModel.BackgroundWorker()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnGeneraNotaDiCredito = New System.Windows.Forms.Button()
        Me.btnWMSMovimenti = New System.Windows.Forms.Button()
        Me.chkMostraNoSyncWMS = New System.Windows.Forms.CheckBox()
        Me.pan_TipoConto = New System.Windows.Forms.Panel()
        Me.btnTipoConto = New System.Windows.Forms.Button()
        Me.lnkDelFiltroTipoConto = New System.Windows.Forms.LinkLabel()
        Me.mnu_FiltraTipoConto = New System.Windows.Forms.LinkLabel()
        Me.cmbTipoConto = New System.Windows.Forms.ComboBox()
        Me.txtIDConto = New System.Windows.Forms.TextBox()
        Me.btnFiltrPerTipoConto = New System.Windows.Forms.Button()
        Me.btnVettori = New System.Windows.Forms.Button()
        Me.panDocPerVettore = New System.Windows.Forms.Panel()
        Me.cmbVettori = New System.Windows.Forms.ComboBox()
        Me.delFiltroVettore = New System.Windows.Forms.LinkLabel()
        Me.mnu_DocPerVettore = New System.Windows.Forms.LinkLabel()
        Me.txtIDVettore = New System.Windows.Forms.TextBox()
        Me.panScrollRecord = New System.Windows.Forms.Panel()
        Me.lblPageStart = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblTotRows = New System.Windows.Forms.Label()
        Me.btnPrecedente = New System.Windows.Forms.Button()
        Me.btnPrimo = New System.Windows.Forms.Button()
        Me.btnUltimo = New System.Windows.Forms.Button()
        Me.btnSuccessivo = New System.Windows.Forms.Button()
        Me.chkAttivaPaginazione = New System.Windows.Forms.CheckBox()
        Me.cmbFiltraMese = New System.Windows.Forms.ComboBox()
        Me.XMLGenerato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.xmlInviato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colXMLConsegnato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_status_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDocStampato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Pagato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDUtente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAzienda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAgente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumFattFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataFattFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumDDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataDDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Numerazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_RifOrdine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCassa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneDoc = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.RagSociale_Nominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Piva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceFiscale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatoDocumento = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.AnnoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModalitàPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleImponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleIVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NettoAPagare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleRicavo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPercentualeRicavo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.percSuImponRitAcc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RitAcconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Contante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Resto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleSaldato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleSaldoResiduo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Esportato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Acconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDocGenerato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScontrinoEmesso = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colVettore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPeso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDestinazioneSec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIndirizzoD2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCittà_D2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colProvincia_D2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCap_D2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Evaso = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlowPanelFiltri.SuspendLayout()
        Me.panPeriodo.SuspendLayout()
        Me.panDateRicerca.SuspendLayout()
        Me.PanAnagrafica.SuspendLayout()
        Me.panCausaleTrasporto.SuspendLayout()
        Me.panDocPerAgente.SuspendLayout()
        Me.panVociLibere.SuspendLayout()
        Me.PanCentroDiCosto.SuspendLayout()
        Me.panStatoPagamento.SuspendLayout()
        Me.panUtentePostazione.SuspendLayout()
        Me.panStatoFileXML.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.panDataProduzLotto.SuspendLayout()
        Me.pan_FiltroMagazzino.SuspendLayout()
        Me.pan_TipoConto.SuspendLayout()
        Me.panDocPerVettore.SuspendLayout()
        Me.PanelStampe.SuspendLayout()
        Me.panelPulsanti.SuspendLayout()
        Me.PanelTotali.SuspendLayout()
        Me.pan_Costi_Ricavi.SuspendLayout()
        Me.panScrollRecord.SuspendLayout()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Form: layout
        '
        '
        'dgElenco
        '
        Me.dgElenco.AllowUserToAddRows = False
        Me.dgElenco.AllowUserToDeleteRows = False
        Me.dgElenco.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElenco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.XMLGenerato, Me.xmlInviato, Me.colXMLConsegnato, Me.col_status_Desc, Me.colDocStampato, Me.Pagato, Me.IDDocumento, Me.IDUtente, Me.IDAzienda, Me.IDAgente, Me.IDAnagrafica, Me.NumFattFornitore, Me.DataFattFornitore, Me.NumDDT, Me.DataDDT, Me.Numerazione, Me.Col_RifOrdine, Me.Ora, Me.IDCassa, Me.DataDocumento, Me.TipoDocumento, Me.DescrizioneDoc, Me.RagSociale_Nominativo, Me.CodDocumento, Me.Piva, Me.CodiceFiscale, Me.StatoDocumento, Me.AnnoDocumento, Me.ModalitàPagamento, Me.TotaleImponibile, Me.TotaleIVA, Me.TotaleIvato, Me.NettoAPagare, Me.TotaleCosto, Me.TotaleRicavo, Me.colPercentualeRicavo, Me.percSuImponRitAcc, Me.RitAcconto, Me.Contante, Me.Resto, Me.TotaleSaldato, Me.TotaleSaldoResiduo, Me.Esportato, Me.Acconto, Me.IDTipoDocGenerato, Me.ScontrinoEmesso, Me.colVettore, Me.colPeso, Me.colDestinazioneSec, Me.colIndirizzoD2, Me.colCittà_D2, Me.colProvincia_D2, Me.colCap_D2, Me.col_Evaso})
        Me.dgElenco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgElenco.Name = "dgElenco"
        Me.dgElenco.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElenco.TabIndex = 1
        '
        'XMLGenerato
        '
        Me.XMLGenerato.DataPropertyName = "XMLGenerato"
        Me.XMLGenerato.HeaderText = "XMLGenerato"
        Me.XMLGenerato.Name = "XMLGenerato"
        '
        'xmlInviato
        '
        Me.xmlInviato.DataPropertyName = "xmlInviato"
        Me.xmlInviato.HeaderText = "xmlInviato"
        Me.xmlInviato.Name = "xmlInviato"
        '
        'colXMLConsegnato
        '
        Me.colXMLConsegnato.DataPropertyName = "XMLConsegnato"
        Me.colXMLConsegnato.HeaderText = "XMLConsegnato"
        Me.colXMLConsegnato.Name = "colXMLConsegnato"
        '
        'col_status_Desc
        '
        Me.col_status_Desc.DataPropertyName = "status_Desc"
        Me.col_status_Desc.HeaderText = "status_Desc"
        Me.col_status_Desc.Name = "col_status_Desc"
        '
        'colDocStampato
        '
        Me.colDocStampato.DataPropertyName = "DocStampato"
        Me.colDocStampato.HeaderText = "DocStampato"
        Me.colDocStampato.Name = "colDocStampato"
        '
        'Pagato
        '
        Me.Pagato.DataPropertyName = "Pagato"
        Me.Pagato.HeaderText = "Pagato"
        Me.Pagato.Name = "Pagato"
        '
        'IDDocumento
        '
        Me.IDDocumento.DataPropertyName = "IDDocumento"
        Me.IDDocumento.HeaderText = "IDDocumento"
        Me.IDDocumento.Name = "IDDocumento"
        Me.IDDocumento.Visible = False
        '
        'IDUtente
        '
        Me.IDUtente.DataPropertyName = "IDUtente"
        Me.IDUtente.HeaderText = "IDUtente"
        Me.IDUtente.Name = "IDUtente"
        Me.IDUtente.Visible = False
        '
        'IDAzienda
        '
        Me.IDAzienda.DataPropertyName = "IDAzienda"
        Me.IDAzienda.HeaderText = "IDAzienda"
        Me.IDAzienda.Name = "IDAzienda"
        Me.IDAzienda.Visible = False
        '
        'IDAgente
        '
        Me.IDAgente.DataPropertyName = "IDAgente"
        Me.IDAgente.HeaderText = "IDAgente"
        Me.IDAgente.Name = "IDAgente"
        Me.IDAgente.Visible = False
        '
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.Visible = False
        '
        'NumFattFornitore
        '
        Me.NumFattFornitore.DataPropertyName = "NumFattFornitore"
        Me.NumFattFornitore.HeaderText = "NumFattFornitore"
        Me.NumFattFornitore.Name = "NumFattFornitore"
        '
        'DataFattFornitore
        '
        Me.DataFattFornitore.DataPropertyName = "DataFattFornitore"
        Me.DataFattFornitore.HeaderText = "DataFattFornitore"
        Me.DataFattFornitore.Name = "DataFattFornitore"
        '
        'NumDDT
        '
        Me.NumDDT.DataPropertyName = "NumDDT"
        Me.NumDDT.HeaderText = "NumDDT"
        Me.NumDDT.Name = "NumDDT"
        '
        'DataDDT
        '
        Me.DataDDT.DataPropertyName = "DataDDT"
        Me.DataDDT.HeaderText = "DataDDT"
        Me.DataDDT.Name = "DataDDT"
        '
        'Numerazione
        '
        Me.Numerazione.DataPropertyName = "Numerazione"
        Me.Numerazione.HeaderText = "Numerazione"
        Me.Numerazione.Name = "Numerazione"
        '
        'Col_RifOrdine
        '
        Me.Col_RifOrdine.DataPropertyName = "RifOrdine"
        Me.Col_RifOrdine.HeaderText = "RifOrdine"
        Me.Col_RifOrdine.Name = "Col_RifOrdine"
        '
        'Ora
        '
        Me.Ora.DataPropertyName = "Ora"
        Me.Ora.HeaderText = "Ora"
        Me.Ora.Name = "Ora"
        '
        'IDCassa
        '
        Me.IDCassa.DataPropertyName = "IDCassa"
        Me.IDCassa.HeaderText = "IDCassa"
        Me.IDCassa.Name = "IDCassa"
        Me.IDCassa.Visible = False
        '
        'DataDocumento
        '
        Me.DataDocumento.DataPropertyName = "DataDocumento"
        Me.DataDocumento.HeaderText = "DataDocumento"
        Me.DataDocumento.Name = "DataDocumento"
        '
        'TipoDocumento
        '
        Me.TipoDocumento.DataPropertyName = "TipoDocumento"
        Me.TipoDocumento.HeaderText = "TipoDocumento"
        Me.TipoDocumento.Name = "TipoDocumento"
        Me.TipoDocumento.Visible = False
        '
        'DescrizioneDoc
        '
        Me.DescrizioneDoc.DataPropertyName = "DescrizioneDoc"
        Me.DescrizioneDoc.HeaderText = "DescrizioneDoc"
        Me.DescrizioneDoc.Name = "DescrizioneDoc"
        '
        'RagSociale_Nominativo
        '
        Me.RagSociale_Nominativo.DataPropertyName = "RagSociale_Nominativo"
        Me.RagSociale_Nominativo.HeaderText = "RagSociale_Nominativo"
        Me.RagSociale_Nominativo.Name = "RagSociale_Nominativo"
        '
        'CodDocumento
        '
        Me.CodDocumento.DataPropertyName = "CodDocumento"
        Me.CodDocumento.HeaderText = "CodDocumento"
        Me.CodDocumento.Name = "CodDocumento"
        Me.CodDocumento.Visible = False
        '
        'Piva
        '
        Me.Piva.DataPropertyName = "Piva"
        Me.Piva.HeaderText = "Piva"
        Me.Piva.Name = "Piva"
        '
        'CodiceFiscale
        '
        Me.CodiceFiscale.DataPropertyName = "CodiceFiscale"
        Me.CodiceFiscale.HeaderText = "CodiceFiscale"
        Me.CodiceFiscale.Name = "CodiceFiscale"
        '
        'StatoDocumento
        '
        Me.StatoDocumento.DataPropertyName = "StatoDocumento"
        Me.StatoDocumento.HeaderText = "StatoDocumento"
        Me.StatoDocumento.Name = "StatoDocumento"
        '
        'AnnoDocumento
        '
        Me.AnnoDocumento.DataPropertyName = "AnnoDocumento"
        Me.AnnoDocumento.HeaderText = "AnnoDocumento"
        Me.AnnoDocumento.Name = "AnnoDocumento"
        Me.AnnoDocumento.Visible = False
        '
        'ModalitàPagamento
        '
        Me.ModalitàPagamento.DataPropertyName = "ModalitàPagamento"
        Me.ModalitàPagamento.HeaderText = "ModalitàPagamento"
        Me.ModalitàPagamento.Name = "ModalitàPagamento"
        '
        'TotaleImponibile
        '
        Me.TotaleImponibile.DataPropertyName = "TotaleImponibile"
        Me.TotaleImponibile.HeaderText = "TotaleImponibile"
        Me.TotaleImponibile.Name = "TotaleImponibile"
        '
        'TotaleIVA
        '
        Me.TotaleIVA.DataPropertyName = "TotaleIVA"
        Me.TotaleIVA.HeaderText = "TotaleIVA"
        Me.TotaleIVA.Name = "TotaleIVA"
        '
        'TotaleIvato
        '
        Me.TotaleIvato.DataPropertyName = "TotaleIvato"
        Me.TotaleIvato.HeaderText = "TotaleIvato"
        Me.TotaleIvato.Name = "TotaleIvato"
        '
        'NettoAPagare
        '
        Me.NettoAPagare.DataPropertyName = "NettoAPagare"
        Me.NettoAPagare.HeaderText = "NettoAPagare"
        Me.NettoAPagare.Name = "NettoAPagare"
        '
        'TotaleCosto
        '
        Me.TotaleCosto.DataPropertyName = "TotaleCosto"
        Me.TotaleCosto.HeaderText = "TotaleCosto"
        Me.TotaleCosto.Name = "TotaleCosto"
        '
        'TotaleRicavo
        '
        Me.TotaleRicavo.DataPropertyName = "TotaleRicavo"
        Me.TotaleRicavo.HeaderText = "TotaleRicavo"
        Me.TotaleRicavo.Name = "TotaleRicavo"
        '
        'colPercentualeRicavo
        '
        Me.colPercentualeRicavo.DataPropertyName = "PercentualeRicavo"
        Me.colPercentualeRicavo.HeaderText = "PercentualeRicavo"
        Me.colPercentualeRicavo.Name = "colPercentualeRicavo"
        '
        'percSuImponRitAcc
        '
        Me.percSuImponRitAcc.DataPropertyName = "percSuImponRitAcc"
        Me.percSuImponRitAcc.HeaderText = "percSuImponRitAcc"
        Me.percSuImponRitAcc.Name = "percSuImponRitAcc"
        '
        'RitAcconto
        '
        Me.RitAcconto.DataPropertyName = "RitAcconto"
        Me.RitAcconto.HeaderText = "RitAcconto"
        Me.RitAcconto.Name = "RitAcconto"
        '
        'Contante
        '
        Me.Contante.DataPropertyName = "Contante"
        Me.Contante.HeaderText = "Contante"
        Me.Contante.Name = "Contante"
        '
        'Resto
        '
        Me.Resto.DataPropertyName = "Resto"
        Me.Resto.HeaderText = "Resto"
        Me.Resto.Name = "Resto"
        '
        'TotaleSaldato
        '
        Me.TotaleSaldato.DataPropertyName = "TotaleSaldato"
        Me.TotaleSaldato.HeaderText = "TotaleSaldato"
        Me.TotaleSaldato.Name = "TotaleSaldato"
        '
        'TotaleSaldoResiduo
        '
        Me.TotaleSaldoResiduo.DataPropertyName = "TotaleSaldoResiduo"
        Me.TotaleSaldoResiduo.HeaderText = "TotaleSaldoResiduo"
        Me.TotaleSaldoResiduo.Name = "TotaleSaldoResiduo"
        '
        'Esportato
        '
        Me.Esportato.DataPropertyName = "Esportato"
        Me.Esportato.HeaderText = "Esportato"
        Me.Esportato.Name = "Esportato"
        Me.Esportato.Visible = False
        '
        'Acconto
        '
        Me.Acconto.DataPropertyName = "Acconto"
        Me.Acconto.HeaderText = "Acconto"
        Me.Acconto.Name = "Acconto"
        '
        'IDTipoDocGenerato
        '
        Me.IDTipoDocGenerato.DataPropertyName = "IDTipoDocGenerato"
        Me.IDTipoDocGenerato.HeaderText = "IDTipoDocGenerato"
        Me.IDTipoDocGenerato.Name = "IDTipoDocGenerato"
        Me.IDTipoDocGenerato.Visible = False
        '
        'ScontrinoEmesso
        '
        Me.ScontrinoEmesso.DataPropertyName = "ScontrinoEmesso"
        Me.ScontrinoEmesso.HeaderText = "ScontrinoEmesso"
        Me.ScontrinoEmesso.Name = "ScontrinoEmesso"
        '
        'colVettore
        '
        Me.colVettore.DataPropertyName = "Vettore"
        Me.colVettore.HeaderText = "Vettore"
        Me.colVettore.Name = "colVettore"
        '
        'colPeso
        '
        Me.colPeso.DataPropertyName = "Peso"
        Me.colPeso.HeaderText = "Peso"
        Me.colPeso.Name = "colPeso"
        '
        'colDestinazioneSec
        '
        Me.colDestinazioneSec.DataPropertyName = "DestinazioneSec"
        Me.colDestinazioneSec.HeaderText = "DestinazioneSec"
        Me.colDestinazioneSec.Name = "colDestinazioneSec"
        '
        'colIndirizzoD2
        '
        Me.colIndirizzoD2.DataPropertyName = "Indirizzo_D2"
        Me.colIndirizzoD2.HeaderText = "Indirizzo_D2"
        Me.colIndirizzoD2.Name = "colIndirizzoD2"
        '
        'colCittà_D2
        '
        Me.colCittà_D2.DataPropertyName = "Città_D2"
        Me.colCittà_D2.HeaderText = "Città_D2"
        Me.colCittà_D2.Name = "colCittà_D2"
        '
        'colProvincia_D2
        '
        Me.colProvincia_D2.DataPropertyName = "Provincia_D2"
        Me.colProvincia_D2.HeaderText = "Provincia_D2"
        Me.colProvincia_D2.Name = "colProvincia_D2"
        '
        'colCap_D2
        '
        Me.colCap_D2.DataPropertyName = "Cap_D2"
        Me.colCap_D2.HeaderText = "Cap_D2"
        Me.colCap_D2.Name = "colCap_D2"
        '
        'col_Evaso
        '
        Me.col_Evaso.DataPropertyName = "Evaso"
        Me.col_Evaso.HeaderText = "Evaso"
        Me.col_Evaso.Name = "col_Evaso"
        '
        'PanelStampe
        '
        Me.PanelStampe.Controls.Add(Me.btnGeneraFatt)
        Me.PanelStampe.Controls.Add(Me.btnGeneraFattAcq)
        Me.PanelStampe.Controls.Add(Me.btnGeneraDDT)
        Me.PanelStampe.Controls.Add(Me.btnGeneraNotaDiCredito)
        Me.PanelStampe.Controls.Add(Me.btnFattPA)
        Me.PanelStampe.Controls.Add(Me.btnAnteprimaStampa)
        Me.PanelStampe.Controls.Add(Me.btnStampaElenco)
        Me.PanelStampe.Controls.Add(Me.btnReportPdf)
        Me.PanelStampe.Controls.Add(Me.btnInviaMail)
        Me.PanelStampe.Controls.Add(Me.btnAggStatoInvio)
        Me.PanelStampe.Controls.Add(Me.btnWMSMovimenti)
        Me.PanelStampe.Controls.Add(Me.chkMostraNoSyncWMS)
        Me.PanelStampe.Controls.Add(Me.lnkSelezionaTutto)
        Me.PanelStampe.Controls.Add(Me.lnkReimpostaStatoXML)
        Me.PanelStampe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelStampe.Location = New System.Drawing.Point(300, 0)
        Me.PanelStampe.Name = "PanelStampe"
        Me.PanelStampe.Size = New System.Drawing.Size(990, 70)
        Me.PanelStampe.TabIndex = 2
        '
        'btnGeneraFatt
        '
        Me.btnGeneraFatt.UseVisualStyleBackColor = True
        Me.btnGeneraFatt.Location = New System.Drawing.Point(4, 4)
        Me.btnGeneraFatt.Name = "btnGeneraFatt"
        Me.btnGeneraFatt.Size = New System.Drawing.Size(86, 40)
        Me.btnGeneraFatt.TabIndex = 3
        Me.btnGeneraFatt.Text = "Genera Fattura"
        '
        'btnGeneraFattAcq
        '
        Me.btnGeneraFattAcq.UseVisualStyleBackColor = True
        Me.btnGeneraFattAcq.Location = New System.Drawing.Point(92, 4)
        Me.btnGeneraFattAcq.Name = "btnGeneraFattAcq"
        Me.btnGeneraFattAcq.Size = New System.Drawing.Size(86, 40)
        Me.btnGeneraFattAcq.TabIndex = 4
        Me.btnGeneraFattAcq.Text = "Genera Fatt. Acq."
        '
        'btnGeneraDDT
        '
        Me.btnGeneraDDT.UseVisualStyleBackColor = True
        Me.btnGeneraDDT.Location = New System.Drawing.Point(180, 4)
        Me.btnGeneraDDT.Name = "btnGeneraDDT"
        Me.btnGeneraDDT.Size = New System.Drawing.Size(86, 40)
        Me.btnGeneraDDT.TabIndex = 5
        Me.btnGeneraDDT.Text = "Genera DDT"
        '
        'btnGeneraNotaDiCredito
        '
        Me.btnGeneraNotaDiCredito.UseVisualStyleBackColor = True
        Me.btnGeneraNotaDiCredito.Location = New System.Drawing.Point(268, 4)
        Me.btnGeneraNotaDiCredito.Name = "btnGeneraNotaDiCredito"
        Me.btnGeneraNotaDiCredito.Size = New System.Drawing.Size(86, 40)
        Me.btnGeneraNotaDiCredito.TabIndex = 6
        Me.btnGeneraNotaDiCredito.Text = "Genera N. Credito"
        '
        'btnFattPA
        '
        Me.btnFattPA.UseVisualStyleBackColor = True
        Me.btnFattPA.Location = New System.Drawing.Point(356, 4)
        Me.btnFattPA.Name = "btnFattPA"
        Me.btnFattPA.Size = New System.Drawing.Size(86, 40)
        Me.btnFattPA.TabIndex = 7
        Me.btnFattPA.Text = "Fattura PA"
        '
        'btnAnteprimaStampa
        '
        Me.btnAnteprimaStampa.UseVisualStyleBackColor = True
        Me.btnAnteprimaStampa.Location = New System.Drawing.Point(444, 4)
        Me.btnAnteprimaStampa.Name = "btnAnteprimaStampa"
        Me.btnAnteprimaStampa.Size = New System.Drawing.Size(86, 40)
        Me.btnAnteprimaStampa.TabIndex = 8
        Me.btnAnteprimaStampa.Text = "Anteprima"
        '
        'btnStampaElenco
        '
        Me.btnStampaElenco.UseVisualStyleBackColor = True
        Me.btnStampaElenco.Location = New System.Drawing.Point(532, 4)
        Me.btnStampaElenco.Name = "btnStampaElenco"
        Me.btnStampaElenco.Size = New System.Drawing.Size(86, 40)
        Me.btnStampaElenco.TabIndex = 9
        Me.btnStampaElenco.Text = "Stampa Elenco"
        '
        'btnReportPdf
        '
        Me.btnReportPdf.UseVisualStyleBackColor = True
        Me.btnReportPdf.Location = New System.Drawing.Point(620, 4)
        Me.btnReportPdf.Name = "btnReportPdf"
        Me.btnReportPdf.Size = New System.Drawing.Size(86, 40)
        Me.btnReportPdf.TabIndex = 10
        Me.btnReportPdf.Text = "Report PDF"
        '
        'btnInviaMail
        '
        Me.btnInviaMail.UseVisualStyleBackColor = True
        Me.btnInviaMail.Location = New System.Drawing.Point(708, 4)
        Me.btnInviaMail.Name = "btnInviaMail"
        Me.btnInviaMail.Size = New System.Drawing.Size(86, 40)
        Me.btnInviaMail.TabIndex = 11
        Me.btnInviaMail.Text = "Invia Mail"
        '
        'btnAggStatoInvio
        '
        Me.btnAggStatoInvio.UseVisualStyleBackColor = True
        Me.btnAggStatoInvio.Location = New System.Drawing.Point(796, 4)
        Me.btnAggStatoInvio.Name = "btnAggStatoInvio"
        Me.btnAggStatoInvio.Size = New System.Drawing.Size(86, 40)
        Me.btnAggStatoInvio.TabIndex = 12
        Me.btnAggStatoInvio.Text = "Agg. Stato XML"
        '
        'btnWMSMovimenti
        '
        Me.btnWMSMovimenti.UseVisualStyleBackColor = True
        Me.btnWMSMovimenti.Location = New System.Drawing.Point(884, 4)
        Me.btnWMSMovimenti.Name = "btnWMSMovimenti"
        Me.btnWMSMovimenti.Size = New System.Drawing.Size(86, 40)
        Me.btnWMSMovimenti.TabIndex = 13
        Me.btnWMSMovimenti.Text = "WMS"
        '
        'chkMostraNoSyncWMS
        '
        Me.chkMostraNoSyncWMS.AutoSize = True
        Me.chkMostraNoSyncWMS.Location = New System.Drawing.Point(4, 48)
        Me.chkMostraNoSyncWMS.Name = "chkMostraNoSyncWMS"
        Me.chkMostraNoSyncWMS.TabIndex = 14
        Me.chkMostraNoSyncWMS.Text = "Mostra non sincronizzati WMS"
        '
        'lnkSelezionaTutto
        '
        Me.lnkSelezionaTutto.AutoSize = True
        Me.lnkSelezionaTutto.Location = New System.Drawing.Point(220, 49)
        Me.lnkSelezionaTutto.Name = "lnkSelezionaTutto"
        Me.lnkSelezionaTutto.TabIndex = 15
        Me.lnkSelezionaTutto.Text = "Seleziona tutto"
        '
        'lnkReimpostaStatoXML
        '
        Me.lnkReimpostaStatoXML.AutoSize = True
        Me.lnkReimpostaStatoXML.Location = New System.Drawing.Point(330, 49)
        Me.lnkReimpostaStatoXML.Name = "lnkReimpostaStatoXML"
        Me.lnkReimpostaStatoXML.TabIndex = 16
        Me.lnkReimpostaStatoXML.Text = "Reimposta stato XML"
        '
        'panelPulsanti
        '
        Me.panelPulsanti.Controls.Add(Me.btnNuovo)
        Me.panelPulsanti.Controls.Add(Me.btnModifica)
        Me.panelPulsanti.Controls.Add(Me.btnDuplica)
        Me.panelPulsanti.Controls.Add(Me.btnElimina)
        Me.panelPulsanti.Controls.Add(Me.btn_Help)
        Me.panelPulsanti.Controls.Add(Me.btnChiudi)
        Me.panelPulsanti.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelPulsanti.Name = "panelPulsanti"
        Me.panelPulsanti.Size = New System.Drawing.Size(990, 50)
        Me.panelPulsanti.TabIndex = 17
        '
        'btnNuovo
        '
        Me.btnNuovo.UseVisualStyleBackColor = True
        Me.btnNuovo.Location = New System.Drawing.Point(4, 5)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(100, 40)
        Me.btnNuovo.TabIndex = 18
        Me.btnNuovo.Text = "Nuovo"
        '
        'btnModifica
        '
        Me.btnModifica.UseVisualStyleBackColor = True
        Me.btnModifica.Location = New System.Drawing.Point(108, 5)
        Me.btnModifica.Name = "btnModifica"
        Me.btnModifica.Size = New System.Drawing.Size(100, 40)
        Me.btnModifica.TabIndex = 19
        Me.btnModifica.Text = "Modifica"
        '
        'btnDuplica
        '
        Me.btnDuplica.UseVisualStyleBackColor = True
        Me.btnDuplica.Location = New System.Drawing.Point(212, 5)
        Me.btnDuplica.Name = "btnDuplica"
        Me.btnDuplica.Size = New System.Drawing.Size(100, 40)
        Me.btnDuplica.TabIndex = 20
        Me.btnDuplica.Text = "Duplica"
        '
        'btnElimina
        '
        Me.btnElimina.UseVisualStyleBackColor = True
        Me.btnElimina.Location = New System.Drawing.Point(316, 5)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(100, 40)
        Me.btnElimina.TabIndex = 21
        Me.btnElimina.Text = "Elimina"
        '
        'btn_Help
        '
        Me.btn_Help.UseVisualStyleBackColor = True
        Me.btn_Help.Location = New System.Drawing.Point(420, 5)
        Me.btn_Help.Name = "btn_Help"
        Me.btn_Help.Size = New System.Drawing.Size(100, 40)
        Me.btn_Help.TabIndex = 22
        Me.btn_Help.Text = "?"
        '
        'btnChiudi
        '
        Me.btnChiudi.UseVisualStyleBackColor = True
        Me.btnChiudi.Location = New System.Drawing.Point(524, 5)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(100, 40)
        Me.btnChiudi.TabIndex = 23
        Me.btnChiudi.Text = "Chiudi"
        '
        'PanelTotali
        '
        Me.PanelTotali.Controls.Add(Me.Label1)
        Me.PanelTotali.Controls.Add(Me.lblNumDoc)
        Me.PanelTotali.Controls.Add(Me.Label3)
        Me.PanelTotali.Controls.Add(Me.lblTotImponibile)
        Me.PanelTotali.Controls.Add(Me.Label5)
        Me.PanelTotali.Controls.Add(Me.lblTotIVA)
        Me.PanelTotali.Controls.Add(Me.lblTotaleFatt)
        Me.PanelTotali.Controls.Add(Me.lblTotIvato)
        Me.PanelTotali.Controls.Add(Me.pan_Costi_Ricavi)
        Me.PanelTotali.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelTotali.Name = "PanelTotali"
        Me.PanelTotali.Size = New System.Drawing.Size(990, 28)
        Me.PanelTotali.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "N. Doc."
        '
        'lblNumDoc
        '
        Me.lblNumDoc.AutoSize = True
        Me.lblNumDoc.Location = New System.Drawing.Point(54, 7)
        Me.lblNumDoc.Name = "lblNumDoc"
        Me.lblNumDoc.TabIndex = 26
        Me.lblNumDoc.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(110, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Imponibile"
        '
        'lblTotImponibile
        '
        Me.lblTotImponibile.AutoSize = True
        Me.lblTotImponibile.Location = New System.Drawing.Point(175, 7)
        Me.lblTotImponibile.Name = "lblTotImponibile"
        Me.lblTotImponibile.TabIndex = 28
        Me.lblTotImponibile.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(270, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "IVA"
        '
        'lblTotIVA
        '
        Me.lblTotIVA.AutoSize = True
        Me.lblTotIVA.Location = New System.Drawing.Point(300, 7)
        Me.lblTotIVA.Name = "lblTotIVA"
        Me.lblTotIVA.TabIndex = 30
        Me.lblTotIVA.Text = "0"
        '
        'lblTotaleFatt
        '
        Me.lblTotaleFatt.AutoSize = True
        Me.lblTotaleFatt.Location = New System.Drawing.Point(390, 7)
        Me.lblTotaleFatt.Name = "lblTotaleFatt"
        Me.lblTotaleFatt.TabIndex = 31
        Me.lblTotaleFatt.Text = "Totale"
        '
        'lblTotIvato
        '
        Me.lblTotIvato.AutoSize = True
        Me.lblTotIvato.Location = New System.Drawing.Point(440, 7)
        Me.lblTotIvato.Name = "lblTotIvato"
        Me.lblTotIvato.TabIndex = 32
        Me.lblTotIvato.Text = "0"
        '
        'pan_Costi_Ricavi
        '
        Me.pan_Costi_Ricavi.Controls.Add(Me.Label4)
        Me.pan_Costi_Ricavi.Controls.Add(Me.lblTotaleCosto)
        Me.pan_Costi_Ricavi.Controls.Add(Me.Label7)
        Me.pan_Costi_Ricavi.Controls.Add(Me.lblTotaleRicavo)
        Me.pan_Costi_Ricavi.Controls.Add(Me.Label12)
        Me.pan_Costi_Ricavi.Controls.Add(Me.lblPercRicavo)
        Me.pan_Costi_Ricavi.Location = New System.Drawing.Point(540, 1)
        Me.pan_Costi_Ricavi.Name = "pan_Costi_Ricavi"
        Me.pan_Costi_Ricavi.Size = New System.Drawing.Size(440, 26)
        Me.pan_Costi_Ricavi.TabIndex = 33
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(0, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Costo"
        '
        'lblTotaleCosto
        '
        Me.lblTotaleCosto.AutoSize = True
        Me.lblTotaleCosto.Location = New System.Drawing.Point(40, 6)
        Me.lblTotaleCosto.Name = "lblTotaleCosto"
        Me.lblTotaleCosto.TabIndex = 35
        Me.lblTotaleCosto.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(130, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Ricavo"
        '
        'lblTotaleRicavo
        '
        Me.lblTotaleRicavo.AutoSize = True
        Me.lblTotaleRicavo.Location = New System.Drawing.Point(175, 6)
        Me.lblTotaleRicavo.Name = "lblTotaleRicavo"
        Me.lblTotaleRicavo.TabIndex = 37
        Me.lblTotaleRicavo.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(270, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "% Ricavo"
        '
        'lblPercRicavo
        '
        Me.lblPercRicavo.AutoSize = True
        Me.lblPercRicavo.Location = New System.Drawing.Point(330, 6)
        Me.lblPercRicavo.Name = "lblPercRicavo"
        Me.lblPercRicavo.TabIndex = 39
        Me.lblPercRicavo.Text = "0"
        '
        'panScrollRecord
        '
        Me.panScrollRecord.Controls.Add(Me.btnPrimo)
        Me.panScrollRecord.Controls.Add(Me.btnPrecedente)
        Me.panScrollRecord.Controls.Add(Me.lblPageStart)
        Me.panScrollRecord.Controls.Add(Me.Label11)
        Me.panScrollRecord.Controls.Add(Me.lblTotRows)
        Me.panScrollRecord.Controls.Add(Me.btnSuccessivo)
        Me.panScrollRecord.Controls.Add(Me.btnUltimo)
        Me.panScrollRecord.Controls.Add(Me.chkAttivaPaginazione)
        Me.panScrollRecord.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panScrollRecord.Name = "panScrollRecord"
        Me.panScrollRecord.Size = New System.Drawing.Size(990, 30)
        Me.panScrollRecord.TabIndex = 40
        '
        'btnPrimo
        '
        Me.btnPrimo.UseVisualStyleBackColor = True
        Me.btnPrimo.Location = New System.Drawing.Point(4, 3)
        Me.btnPrimo.Name = "btnPrimo"
        Me.btnPrimo.Size = New System.Drawing.Size(30, 23)
        Me.btnPrimo.TabIndex = 41
        Me.btnPrimo.Text = "<<"
        '
        'btnPrecedente
        '
        Me.btnPrecedente.UseVisualStyleBackColor = True
        Me.btnPrecedente.Location = New System.Drawing.Point(36, 3)
        Me.btnPrecedente.Name = "btnPrecedente"
        Me.btnPrecedente.Size = New System.Drawing.Size(30, 23)
        Me.btnPrecedente.TabIndex = 42
        Me.btnPrecedente.Text = "<"
        '
        'lblPageStart
        '
        Me.lblPageStart.AutoSize = True
        Me.lblPageStart.Location = New System.Drawing.Point(72, 8)
        Me.lblPageStart.Name = "lblPageStart"
        Me.lblPageStart.TabIndex = 43
        Me.lblPageStart.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(110, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "di"
        '
        'lblTotRows
        '
        Me.lblTotRows.AutoSize = True
        Me.lblTotRows.Location = New System.Drawing.Point(130, 8)
        Me.lblTotRows.Name = "lblTotRows"
        Me.lblTotRows.TabIndex = 45
        Me.lblTotRows.Text = "0"
        '
        'btnSuccessivo
        '
        Me.btnSuccessivo.UseVisualStyleBackColor = True
        Me.btnSuccessivo.Location = New System.Drawing.Point(170, 3)
        Me.btnSuccessivo.Name = "btnSuccessivo"
        Me.btnSuccessivo.Size = New System.Drawing.Size(30, 23)
        Me.btnSuccessivo.TabIndex = 46
        Me.btnSuccessivo.Text = ">"
        '
        'btnUltimo
        '
        Me.btnUltimo.UseVisualStyleBackColor = True
        Me.btnUltimo.Location = New System.Drawing.Point(202, 3)
        Me.btnUltimo.Name = "btnUltimo"
        Me.btnUltimo.Size = New System.Drawing.Size(30, 23)
        Me.btnUltimo.TabIndex = 47
        Me.btnUltimo.Text = ">>"
        '
        'chkAttivaPaginazione
        '
        Me.chkAttivaPaginazione.AutoSize = True
        Me.chkAttivaPaginazione.Location = New System.Drawing.Point(250, 8)
        Me.chkAttivaPaginazione.Name = "chkAttivaPaginazione"
        Me.chkAttivaPaginazione.TabIndex = 48
        Me.chkAttivaPaginazione.Text = "Paginazione"
        '
        'FlowPanelFiltri
        '
        Me.FlowPanelFiltri.Controls.Add(Me.panPeriodo)
        Me.FlowPanelFiltri.Controls.Add(Me.PanAnagrafica)
        Me.FlowPanelFiltri.Controls.Add(Me.panCausaleTrasporto)
        Me.FlowPanelFiltri.Controls.Add(Me.panDocPerAgente)
        Me.FlowPanelFiltri.Controls.Add(Me.panVociLibere)
        Me.FlowPanelFiltri.Controls.Add(Me.PanCentroDiCosto)
        Me.FlowPanelFiltri.Controls.Add(Me.panStatoPagamento)
        Me.FlowPanelFiltri.Controls.Add(Me.panUtentePostazione)
        Me.FlowPanelFiltri.Controls.Add(Me.panStatoFileXML)
        Me.FlowPanelFiltri.Controls.Add(Me.panDataProduzLotto)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_FiltroMagazzino)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_TipoConto)
        Me.FlowPanelFiltri.Controls.Add(Me.panDocPerVettore)
        Me.FlowPanelFiltri.AutoScroll = True
        Me.FlowPanelFiltri.Dock = System.Windows.Forms.DockStyle.Left
        Me.FlowPanelFiltri.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowPanelFiltri.WrapContents = False
        Me.FlowPanelFiltri.Location = New System.Drawing.Point(0, 0)
        Me.FlowPanelFiltri.Name = "FlowPanelFiltri"
        Me.FlowPanelFiltri.Size = New System.Drawing.Size(300, 720)
        Me.FlowPanelFiltri.TabIndex = 49
        '
        'panPeriodo
        '
        Me.panPeriodo.Controls.Add(Me.Label13)
        Me.panPeriodo.Controls.Add(Me.opzAnno)
        Me.panPeriodo.Controls.Add(Me.cmbAnno1)
        Me.panPeriodo.Controls.Add(Me.opzMeseCorrente)
        Me.panPeriodo.Controls.Add(Me.cmbFiltraMese)
        Me.panPeriodo.Controls.Add(Me.opzGiornoCorr)
        Me.panPeriodo.Controls.Add(Me.opzAdOggi)
        Me.panPeriodo.Controls.Add(Me.opzDate)
        Me.panPeriodo.Controls.Add(Me.opzDataFattFornitore)
        Me.panPeriodo.Controls.Add(Me.panDateRicerca)
        Me.panPeriodo.Controls.Add(Me.ShapeContainer4)
        Me.panPeriodo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPeriodo.Name = "panPeriodo"
        Me.panPeriodo.Size = New System.Drawing.Size(290, 150)
        Me.panPeriodo.TabIndex = 50
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "Periodo"
        '
        'opzAnno
        '
        Me.opzAnno.AutoSize = True
        Me.opzAnno.Location = New System.Drawing.Point(4, 24)
        Me.opzAnno.Name = "opzAnno"
        Me.opzAnno.TabIndex = 52
        Me.opzAnno.Text = "Per Anno"
        '
        'cmbAnno1
        '
        Me.cmbAnno1.Location = New System.Drawing.Point(90, 22)
        Me.cmbAnno1.Name = "cmbAnno1"
        Me.cmbAnno1.Size = New System.Drawing.Size(80, 21)
        Me.cmbAnno1.TabIndex = 53
        '
        'opzMeseCorrente
        '
        Me.opzMeseCorrente.AutoSize = True
        Me.opzMeseCorrente.Location = New System.Drawing.Point(4, 48)
        Me.opzMeseCorrente.Name = "opzMeseCorrente"
        Me.opzMeseCorrente.TabIndex = 54
        Me.opzMeseCorrente.Text = "Mese corrente"
        '
        'cmbFiltraMese
        '
        Me.cmbFiltraMese.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFiltraMese.Items.AddRange(New Object() {"Filtra per mese", "Gennaio", "Febbraio", "Marzo", "Aprile", "Maggio", "Giugno", "Luglio", "Agosto", "Settembre", "Ottobre", "Novembre", "Dicembre"})
        Me.cmbFiltraMese.Location = New System.Drawing.Point(175, 22)
        Me.cmbFiltraMese.Name = "cmbFiltraMese"
        Me.cmbFiltraMese.Size = New System.Drawing.Size(110, 21)
        Me.cmbFiltraMese.TabIndex = 55
        '
        'opzGiornoCorr
        '
        Me.opzGiornoCorr.AutoSize = True
        Me.opzGiornoCorr.Location = New System.Drawing.Point(4, 72)
        Me.opzGiornoCorr.Name = "opzGiornoCorr"
        Me.opzGiornoCorr.TabIndex = 56
        Me.opzGiornoCorr.Text = "Giorno corrente"
        '
        'opzAdOggi
        '
        Me.opzAdOggi.AutoSize = True
        Me.opzAdOggi.Location = New System.Drawing.Point(120, 72)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.TabIndex = 57
        Me.opzAdOggi.Text = "Fino ad Oggi"
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Location = New System.Drawing.Point(215, 72)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.TabIndex = 58
        Me.opzDate.Text = "Date"
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer4.Size = New System.Drawing.Size(288, 20)
        Me.ShapeContainer4.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 4
        Me.LineShape1.X2 = 280
        Me.LineShape1.Y1 = 19
        Me.LineShape1.Y2 = 19
        '
        'opzDataFattFornitore
        '
        Me.opzDataFattFornitore.AutoSize = True
        Me.opzDataFattFornitore.Location = New System.Drawing.Point(4, 96)
        Me.opzDataFattFornitore.Name = "opzDataFattFornitore"
        Me.opzDataFattFornitore.TabIndex = 59
        Me.opzDataFattFornitore.Text = "Data fatt. fornitore"
        '
        'panDateRicerca
        '
        Me.panDateRicerca.Controls.Add(Me.Label9)
        Me.panDateRicerca.Controls.Add(Me.dteDataInizio)
        Me.panDateRicerca.Controls.Add(Me.Label10)
        Me.panDateRicerca.Controls.Add(Me.dteDataFine)
        Me.panDateRicerca.Location = New System.Drawing.Point(4, 118)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.Size = New System.Drawing.Size(280, 26)
        Me.panDateRicerca.TabIndex = 60
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(0, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "Dal"
        '
        'dteDataInizio
        '
        Me.dteDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dteDataInizio.Location = New System.Drawing.Point(30, 2)
        Me.dteDataInizio.Name = "dteDataInizio"
        Me.dteDataInizio.Size = New System.Drawing.Size(110, 20)
        Me.dteDataInizio.TabIndex = 62
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(145, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 63
        Me.Label10.Text = "Al"
        '
        'dteDataFine
        '
        Me.dteDataFine.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dteDataFine.Location = New System.Drawing.Point(165, 2)
        Me.dteDataFine.Name = "dteDataFine"
        Me.dteDataFine.Size = New System.Drawing.Size(110, 20)
        Me.dteDataFine.TabIndex = 64
        '
        'PanAnagrafica
        '
        Me.PanAnagrafica.Controls.Add(Me.Label6)
        Me.PanAnagrafica.Controls.Add(Me.cmbTipoDoc)
        Me.PanAnagrafica.Controls.Add(Me.Label2)
        Me.PanAnagrafica.Controls.Add(Me.cmbOrdinaPer)
        Me.PanAnagrafica.Controls.Add(Me.Label8)
        Me.PanAnagrafica.Controls.Add(Me.txtCercaXNominativo)
        Me.PanAnagrafica.Controls.Add(Me.btnClienti)
        Me.PanAnagrafica.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.PanAnagrafica.Controls.Add(Me.txtIDAnagr)
        Me.PanAnagrafica.Controls.Add(Me.LinkAnnullaFiltro)
        Me.PanAnagrafica.Controls.Add(Me.chkNominativoInDestinazione)
        Me.PanAnagrafica.Controls.Add(Me.txtNumDoc)
        Me.PanAnagrafica.Controls.Add(Me.opzUgualeNUM)
        Me.PanAnagrafica.Controls.Add(Me.opzCheContieneNUM)
        Me.PanAnagrafica.Controls.Add(Me.opzCheiniziaPerNUM)
        Me.PanAnagrafica.Controls.Add(Me.lblRifDoc)
        Me.PanAnagrafica.Controls.Add(Me.txtNumDocRicevuto)
        Me.PanAnagrafica.Controls.Add(Me.opzVisDocGenerati)
        Me.PanAnagrafica.Controls.Add(Me.opzFiltraOrdiniNonEvasi)
        Me.PanAnagrafica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanAnagrafica.Name = "PanAnagrafica"
        Me.PanAnagrafica.Size = New System.Drawing.Size(290, 236)
        Me.PanAnagrafica.TabIndex = 65
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "Tipo doc."
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.Location = New System.Drawing.Point(80, 4)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(200, 21)
        Me.cmbTipoDoc.TabIndex = 67
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "Ordina per"
        '
        'cmbOrdinaPer
        '
        Me.cmbOrdinaPer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrdinaPer.Items.AddRange(New Object() {"Data Documento Crescente", "Data Documento Decrescente", "Numero Documento Crescente", "Numero Documento Decrescente", "Rag. Sociale / Nominativo"})
        Me.cmbOrdinaPer.Location = New System.Drawing.Point(80, 30)
        Me.cmbOrdinaPer.Name = "cmbOrdinaPer"
        Me.cmbOrdinaPer.Size = New System.Drawing.Size(200, 21)
        Me.cmbOrdinaPer.TabIndex = 69
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 70
        Me.Label8.Text = "Nominativo"
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(80, 56)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(140, 20)
        Me.txtCercaXNominativo.TabIndex = 71
        '
        'btnClienti
        '
        Me.btnClienti.UseVisualStyleBackColor = True
        Me.btnClienti.Location = New System.Drawing.Point(224, 55)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(28, 23)
        Me.btnClienti.TabIndex = 72
        Me.btnClienti.Text = "..."
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = True
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(254, 55)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(28, 23)
        Me.btnApriDlgAnagrafica.TabIndex = 73
        Me.btnApriDlgAnagrafica.Text = "+"
        '
        'txtIDAnagr
        '
        Me.txtIDAnagr.Location = New System.Drawing.Point(80, 82)
        Me.txtIDAnagr.Name = "txtIDAnagr"
        Me.txtIDAnagr.Size = New System.Drawing.Size(50, 20)
        Me.txtIDAnagr.TabIndex = 74
        '
        'LinkAnnullaFiltro
        '
        Me.LinkAnnullaFiltro.AutoSize = True
        Me.LinkAnnullaFiltro.Location = New System.Drawing.Point(136, 85)
        Me.LinkAnnullaFiltro.Name = "LinkAnnullaFiltro"
        Me.LinkAnnullaFiltro.TabIndex = 75
        Me.LinkAnnullaFiltro.Text = "Annulla filtro"
        '
        'chkNominativoInDestinazione
        '
        Me.chkNominativoInDestinazione.AutoSize = True
        Me.chkNominativoInDestinazione.Location = New System.Drawing.Point(4, 108)
        Me.chkNominativoInDestinazione.Name = "chkNominativoInDestinazione"
        Me.chkNominativoInDestinazione.TabIndex = 76
        Me.chkNominativoInDestinazione.Text = "Nominativo in destinazione"
        '
        'txtNumDoc
        '
        Me.txtNumDoc.Location = New System.Drawing.Point(80, 132)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Size = New System.Drawing.Size(100, 20)
        Me.txtNumDoc.TabIndex = 77
        '
        'opzUgualeNUM
        '
        Me.opzUgualeNUM.AutoSize = True
        Me.opzUgualeNUM.Location = New System.Drawing.Point(4, 158)
        Me.opzUgualeNUM.Name = "opzUgualeNUM"
        Me.opzUgualeNUM.TabIndex = 78
        Me.opzUgualeNUM.Text = "Uguale"
        '
        'opzCheContieneNUM
        '
        Me.opzCheContieneNUM.AutoSize = True
        Me.opzCheContieneNUM.Location = New System.Drawing.Point(80, 158)
        Me.opzCheContieneNUM.Name = "opzCheContieneNUM"
        Me.opzCheContieneNUM.TabIndex = 79
        Me.opzCheContieneNUM.Text = "Contiene"
        '
        'opzCheiniziaPerNUM
        '
        Me.opzCheiniziaPerNUM.AutoSize = True
        Me.opzCheiniziaPerNUM.Location = New System.Drawing.Point(170, 158)
        Me.opzCheiniziaPerNUM.Name = "opzCheiniziaPerNUM"
        Me.opzCheiniziaPerNUM.TabIndex = 80
        Me.opzCheiniziaPerNUM.Text = "Inizia per"
        '
        'lblRifDoc
        '
        Me.lblRifDoc.AutoSize = True
        Me.lblRifDoc.Location = New System.Drawing.Point(4, 184)
        Me.lblRifDoc.Name = "lblRifDoc"
        Me.lblRifDoc.TabIndex = 81
        Me.lblRifDoc.Text = "Rif. doc."
        '
        'txtNumDocRicevuto
        '
        Me.txtNumDocRicevuto.Location = New System.Drawing.Point(80, 181)
        Me.txtNumDocRicevuto.Name = "txtNumDocRicevuto"
        Me.txtNumDocRicevuto.Size = New System.Drawing.Size(100, 20)
        Me.txtNumDocRicevuto.TabIndex = 82
        '
        'opzVisDocGenerati
        '
        Me.opzVisDocGenerati.AutoSize = True
        Me.opzVisDocGenerati.Location = New System.Drawing.Point(4, 210)
        Me.opzVisDocGenerati.Name = "opzVisDocGenerati"
        Me.opzVisDocGenerati.TabIndex = 83
        Me.opzVisDocGenerati.Text = "Visualizza Doc. Inclusi"
        '
        'opzFiltraOrdiniNonEvasi
        '
        Me.opzFiltraOrdiniNonEvasi.AutoSize = True
        Me.opzFiltraOrdiniNonEvasi.Location = New System.Drawing.Point(130, 210)
        Me.opzFiltraOrdiniNonEvasi.Name = "opzFiltraOrdiniNonEvasi"
        Me.opzFiltraOrdiniNonEvasi.TabIndex = 84
        Me.opzFiltraOrdiniNonEvasi.Text = "Ordini non evasi"
        '
        'panCausaleTrasporto
        '
        Me.panCausaleTrasporto.Controls.Add(Me.mnu_CausaleTrasporto)
        Me.panCausaleTrasporto.Controls.Add(Me.cmbCausale)
        Me.panCausaleTrasporto.Controls.Add(Me.LinkLabelCausale)
        Me.panCausaleTrasporto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panCausaleTrasporto.Name = "panCausaleTrasporto"
        Me.panCausaleTrasporto.Size = New System.Drawing.Size(290, 52)
        Me.panCausaleTrasporto.TabIndex = 85
        '
        'mnu_CausaleTrasporto
        '
        Me.mnu_CausaleTrasporto.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnu_CausaleTrasporto.Location = New System.Drawing.Point(0, 0)
        Me.mnu_CausaleTrasporto.Name = "mnu_CausaleTrasporto"
        Me.mnu_CausaleTrasporto.Size = New System.Drawing.Size(288, 20)
        Me.mnu_CausaleTrasporto.TabIndex = 86
        Me.mnu_CausaleTrasporto.Text = "Causale trasporto"
        '
        'cmbCausale
        '
        Me.cmbCausale.Location = New System.Drawing.Point(6, 24)
        Me.cmbCausale.Name = "cmbCausale"
        Me.cmbCausale.Size = New System.Drawing.Size(200, 21)
        Me.cmbCausale.TabIndex = 87
        '
        'LinkLabelCausale
        '
        Me.LinkLabelCausale.AutoSize = True
        Me.LinkLabelCausale.Location = New System.Drawing.Point(210, 27)
        Me.LinkLabelCausale.Name = "LinkLabelCausale"
        Me.LinkLabelCausale.TabIndex = 88
        Me.LinkLabelCausale.Text = "X"
        '
        'panDocPerAgente
        '
        Me.panDocPerAgente.Controls.Add(Me.mnu_DocPerAgente)
        Me.panDocPerAgente.Controls.Add(Me.cmbAgente)
        Me.panDocPerAgente.Controls.Add(Me.btnAgente)
        Me.panDocPerAgente.Controls.Add(Me.lnkDelFiltroAgente)
        Me.panDocPerAgente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panDocPerAgente.Name = "panDocPerAgente"
        Me.panDocPerAgente.Size = New System.Drawing.Size(290, 52)
        Me.panDocPerAgente.TabIndex = 89
        '
        'mnu_DocPerAgente
        '
        Me.mnu_DocPerAgente.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnu_DocPerAgente.Location = New System.Drawing.Point(0, 0)
        Me.mnu_DocPerAgente.Name = "mnu_DocPerAgente"
        Me.mnu_DocPerAgente.Size = New System.Drawing.Size(288, 20)
        Me.mnu_DocPerAgente.TabIndex = 90
        Me.mnu_DocPerAgente.Text = "Documenti per agente"
        '
        'cmbAgente
        '
        Me.cmbAgente.Location = New System.Drawing.Point(6, 24)
        Me.cmbAgente.Name = "cmbAgente"
        Me.cmbAgente.Size = New System.Drawing.Size(200, 21)
        Me.cmbAgente.TabIndex = 91
        '
        'btnAgente
        '
        Me.btnAgente.UseVisualStyleBackColor = True
        Me.btnAgente.Location = New System.Drawing.Point(210, 24)
        Me.btnAgente.Name = "btnAgente"
        Me.btnAgente.Size = New System.Drawing.Size(30, 23)
        Me.btnAgente.TabIndex = 92
        Me.btnAgente.Text = "..."
        '
        'lnkDelFiltroAgente
        '
        Me.lnkDelFiltroAgente.AutoSize = True
        Me.lnkDelFiltroAgente.Location = New System.Drawing.Point(244, 27)
        Me.lnkDelFiltroAgente.Name = "lnkDelFiltroAgente"
        Me.lnkDelFiltroAgente.TabIndex = 93
        Me.lnkDelFiltroAgente.Text = "X"
        '
        'panVociLibere
        '
        Me.panVociLibere.Controls.Add(Me.mnu_VociLibere)
        Me.panVociLibere.Controls.Add(Me.Label16)
        Me.panVociLibere.Controls.Add(Me.txtLibero1)
        Me.panVociLibere.Controls.Add(Me.btnLibero1)
        Me.panVociLibere.Controls.Add(Me.delLibero1)
        Me.panVociLibere.Controls.Add(Me.Label17)
        Me.panVociLibere.Controls.Add(Me.txtLibero2)
        Me.panVociLibere.Controls.Add(Me.btnLibero2)
        Me.panVociLibere.Controls.Add(Me.delLibero2)
        Me.panVociLibere.Controls.Add(Me.Label18)
        Me.panVociLibere.Controls.Add(Me.txtLibero3)
        Me.panVociLibere.Controls.Add(Me.btnLibero3)
        Me.panVociLibere.Controls.Add(Me.delLibero3)
        Me.panVociLibere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panVociLibere.Name = "panVociLibere"
        Me.panVociLibere.Size = New System.Drawing.Size(290, 104)
        Me.panVociLibere.TabIndex = 94
        '
        'mnu_VociLibere
        '
        Me.mnu_VociLibere.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnu_VociLibere.Location = New System.Drawing.Point(0, 0)
        Me.mnu_VociLibere.Name = "mnu_VociLibere"
        Me.mnu_VociLibere.Size = New System.Drawing.Size(288, 20)
        Me.mnu_VociLibere.TabIndex = 95
        Me.mnu_VociLibere.Text = "Voci libere"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 96
        Me.Label16.Text = "Libero 1"
        '
        'txtLibero1
        '
        Me.txtLibero1.Location = New System.Drawing.Point(70, 24)
        Me.txtLibero1.Name = "txtLibero1"
        Me.txtLibero1.Size = New System.Drawing.Size(140, 20)
        Me.txtLibero1.TabIndex = 97
        '
        'btnLibero1
        '
        Me.btnLibero1.UseVisualStyleBackColor = True
        Me.btnLibero1.Location = New System.Drawing.Point(214, 24)
        Me.btnLibero1.Name = "btnLibero1"
        Me.btnLibero1.Size = New System.Drawing.Size(30, 23)
        Me.btnLibero1.TabIndex = 98
        Me.btnLibero1.Text = "..."
        '
        'delLibero1
        '
        Me.delLibero1.AutoSize = True
        Me.delLibero1.Location = New System.Drawing.Point(248, 27)
        Me.delLibero1.Name = "delLibero1"
        Me.delLibero1.TabIndex = 99
        Me.delLibero1.Text = "X"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 53)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 100
        Me.Label17.Text = "Libero 2"
        '
        'txtLibero2
        '
        Me.txtLibero2.Location = New System.Drawing.Point(70, 50)
        Me.txtLibero2.Name = "txtLibero2"
        Me.txtLibero2.Size = New System.Drawing.Size(140, 20)
        Me.txtLibero2.TabIndex = 101
        '
        'btnLibero2
        '
        Me.btnLibero2.UseVisualStyleBackColor = True
        Me.btnLibero2.Location = New System.Drawing.Point(214, 50)
        Me.btnLibero2.Name = "btnLibero2"
        Me.btnLibero2.Size = New System.Drawing.Size(30, 23)
        Me.btnLibero2.TabIndex = 102
        Me.btnLibero2.Text = "..."
        '
        'delLibero2
        '
        Me.delLibero2.AutoSize = True
        Me.delLibero2.Location = New System.Drawing.Point(248, 53)
        Me.delLibero2.Name = "delLibero2"
        Me.delLibero2.TabIndex = 103
        Me.delLibero2.Text = "X"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 79)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 104
        Me.Label18.Text = "Libero 3"
        '
        'txtLibero3
        '
        Me.txtLibero3.Location = New System.Drawing.Point(70, 76)
        Me.txtLibero3.Name = "txtLibero3"
        Me.txtLibero3.Size = New System.Drawing.Size(140, 20)
        Me.txtLibero3.TabIndex = 105
        '
        'btnLibero3
        '
        Me.btnLibero3.UseVisualStyleBackColor = True
        Me.btnLibero3.Location = New System.Drawing.Point(214, 76)
        Me.btnLibero3.Name = "btnLibero3"
        Me.btnLibero3.Size = New System.Drawing.Size(30, 23)
        Me.btnLibero3.TabIndex = 106
        Me.btnLibero3.Text = "..."
        '
        'delLibero3
        '
        Me.delLibero3.AutoSize = True
        Me.delLibero3.Location = New System.Drawing.Point(248, 79)
        Me.delLibero3.Name = "delLibero3"
        Me.delLibero3.TabIndex = 107
        Me.delLibero3.Text = "X"
        '
        'PanCentroDiCosto
        '
        Me.PanCentroDiCosto.Controls.Add(Me.mnu_CentrodiCosto)
        Me.PanCentroDiCosto.Controls.Add(Me.cmbCentriDiCosto)
        Me.PanCentroDiCosto.Controls.Add(Me.btnCentriDiCosto)
        Me.PanCentroDiCosto.Controls.Add(Me.lnkcancellaCentriCosto)
        Me.PanCentroDiCosto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanCentroDiCosto.Name = "PanCentroDiCosto"
        Me.PanCentroDiCosto.Size = New System.Drawing.Size(290, 52)
        Me.PanCentroDiCosto.TabIndex = 108
        '
        'mnu_CentrodiCosto
        '
        Me.mnu_CentrodiCosto.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnu_CentrodiCosto.Location = New System.Drawing.Point(0, 0)
        Me.mnu_CentrodiCosto.Name = "mnu_CentrodiCosto"
        Me.mnu_CentrodiCosto.Size = New System.Drawing.Size(288, 20)
        Me.mnu_CentrodiCosto.TabIndex = 109
        Me.mnu_CentrodiCosto.Text = "Centro di costo"
        '
        'cmbCentriDiCosto
        '
        Me.cmbCentriDiCosto.Location = New System.Drawing.Point(6, 24)
        Me.cmbCentriDiCosto.Name = "cmbCentriDiCosto"
        Me.cmbCentriDiCosto.Size = New System.Drawing.Size(200, 21)
        Me.cmbCentriDiCosto.TabIndex = 110
        '
        'btnCentriDiCosto
        '
        Me.btnCentriDiCosto.UseVisualStyleBackColor = True
        Me.btnCentriDiCosto.Location = New System.Drawing.Point(210, 24)
        Me.btnCentriDiCosto.Name = "btnCentriDiCosto"
        Me.btnCentriDiCosto.Size = New System.Drawing.Size(30, 23)
        Me.btnCentriDiCosto.TabIndex = 111
        Me.btnCentriDiCosto.Text = "..."
        '
        'lnkcancellaCentriCosto
        '
        Me.lnkcancellaCentriCosto.AutoSize = True
        Me.lnkcancellaCentriCosto.Location = New System.Drawing.Point(244, 27)
        Me.lnkcancellaCentriCosto.Name = "lnkcancellaCentriCosto"
        Me.lnkcancellaCentriCosto.TabIndex = 112
        Me.lnkcancellaCentriCosto.Text = "X"
        '
        'panStatoPagamento
        '
        Me.panStatoPagamento.Controls.Add(Me.mnu_StatoPagamento)
        Me.panStatoPagamento.Controls.Add(Me.opzSaldateENonSaldate)
        Me.panStatoPagamento.Controls.Add(Me.opzDaSaldare)
        Me.panStatoPagamento.Controls.Add(Me.opzSaldate)
        Me.panStatoPagamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panStatoPagamento.Name = "panStatoPagamento"
        Me.panStatoPagamento.Size = New System.Drawing.Size(290, 52)
        Me.panStatoPagamento.TabIndex = 113
        '
        'mnu_StatoPagamento
        '
        Me.mnu_StatoPagamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnu_StatoPagamento.Location = New System.Drawing.Point(0, 0)
        Me.mnu_StatoPagamento.Name = "mnu_StatoPagamento"
        Me.mnu_StatoPagamento.Size = New System.Drawing.Size(288, 20)
        Me.mnu_StatoPagamento.TabIndex = 114
        Me.mnu_StatoPagamento.Text = "Stato pagamento"
        '
        'opzSaldateENonSaldate
        '
        Me.opzSaldateENonSaldate.AutoSize = True
        Me.opzSaldateENonSaldate.Location = New System.Drawing.Point(6, 27)
        Me.opzSaldateENonSaldate.Name = "opzSaldateENonSaldate"
        Me.opzSaldateENonSaldate.TabIndex = 115
        Me.opzSaldateENonSaldate.Text = "Tutte"
        '
        'opzDaSaldare
        '
        Me.opzDaSaldare.AutoSize = True
        Me.opzDaSaldare.Location = New System.Drawing.Point(52, 27)
        Me.opzDaSaldare.Name = "opzDaSaldare"
        Me.opzDaSaldare.TabIndex = 116
        Me.opzDaSaldare.Text = "Da saldare"
        '
        'opzSaldate
        '
        Me.opzSaldate.AutoSize = True
        Me.opzSaldate.Location = New System.Drawing.Point(128, 27)
        Me.opzSaldate.Name = "opzSaldate"
        Me.opzSaldate.TabIndex = 117
        Me.opzSaldate.Text = "Saldate"
        '
        'panUtentePostazione
        '
        Me.panUtentePostazione.Controls.Add(Me.mnu_UtentePostazione)
        Me.panUtentePostazione.Controls.Add(Me.lblCercaPerUtente)
        Me.panUtentePostazione.Controls.Add(Me.cmbOperatore)
        Me.panUtentePostazione.Controls.Add(Me.Label15)
        Me.panUtentePostazione.Controls.Add(Me.txtPostazioneVendita)
        Me.panUtentePostazione.Controls.Add(Me.lblNomeCassaCorrente)
        Me.panUtentePostazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panUtentePostazione.Name = "panUtentePostazione"
        Me.panUtentePostazione.Size = New System.Drawing.Size(290, 78)
        Me.panUtentePostazione.TabIndex = 118
        '
        'mnu_UtentePostazione
        '
        Me.mnu_UtentePostazione.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnu_UtentePostazione.Location = New System.Drawing.Point(0, 0)
        Me.mnu_UtentePostazione.Name = "mnu_UtentePostazione"
        Me.mnu_UtentePostazione.Size = New System.Drawing.Size(288, 20)
        Me.mnu_UtentePostazione.TabIndex = 119
        Me.mnu_UtentePostazione.Text = "Utente / postazione"
        '
        'lblCercaPerUtente
        '
        Me.lblCercaPerUtente.AutoSize = True
        Me.lblCercaPerUtente.Location = New System.Drawing.Point(6, 27)
        Me.lblCercaPerUtente.Name = "lblCercaPerUtente"
        Me.lblCercaPerUtente.TabIndex = 120
        Me.lblCercaPerUtente.Text = "Utente"
        '
        'cmbOperatore
        '
        Me.cmbOperatore.Location = New System.Drawing.Point(58, 24)
        Me.cmbOperatore.Name = "cmbOperatore"
        Me.cmbOperatore.Size = New System.Drawing.Size(180, 21)
        Me.cmbOperatore.TabIndex = 121
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 53)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 122
        Me.Label15.Text = "Postazione"
        '
        'txtPostazioneVendita
        '
        Me.txtPostazioneVendita.Location = New System.Drawing.Point(82, 50)
        Me.txtPostazioneVendita.Name = "txtPostazioneVendita"
        Me.txtPostazioneVendita.Size = New System.Drawing.Size(120, 20)
        Me.txtPostazioneVendita.TabIndex = 123
        '
        'lblNomeCassaCorrente
        '
        Me.lblNomeCassaCorrente.AutoSize = True
        Me.lblNomeCassaCorrente.Location = New System.Drawing.Point(206, 53)
        Me.lblNomeCassaCorrente.Name = "lblNomeCassaCorrente"
        Me.lblNomeCassaCorrente.TabIndex = 124
        Me.lblNomeCassaCorrente.Text = "Cassa"
        '
        'panStatoFileXML
        '
        Me.panStatoFileXML.Controls.Add(Me.mnu_StatoFileXML)
        Me.panStatoFileXML.Controls.Add(Me.Panel14)
        Me.panStatoFileXML.Controls.Add(Me.Panel13)
        Me.panStatoFileXML.Controls.Add(Me.Panel6)
        Me.panStatoFileXML.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panStatoFileXML.Name = "panStatoFileXML"
        Me.panStatoFileXML.Size = New System.Drawing.Size(290, 104)
        Me.panStatoFileXML.TabIndex = 125
        '
        'mnu_StatoFileXML
        '
        Me.mnu_StatoFileXML.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnu_StatoFileXML.Location = New System.Drawing.Point(0, 0)
        Me.mnu_StatoFileXML.Name = "mnu_StatoFileXML"
        Me.mnu_StatoFileXML.Size = New System.Drawing.Size(288, 20)
        Me.mnu_StatoFileXML.TabIndex = 126
        Me.mnu_StatoFileXML.Text = "Stato file XML"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label34)
        Me.Panel14.Controls.Add(Me.opzXMLCreato_SI)
        Me.Panel14.Controls.Add(Me.opzXMLCreato_NO)
        Me.Panel14.Controls.Add(Me.opzCreatoNoFiltro)
        Me.Panel14.Location = New System.Drawing.Point(2, 22)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(284, 26)
        Me.Panel14.TabIndex = 127
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(2, 5)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 128
        Me.Label34.Text = "Creato"
        '
        'opzXMLCreato_SI
        '
        Me.opzXMLCreato_SI.AutoSize = True
        Me.opzXMLCreato_SI.Location = New System.Drawing.Point(80, 3)
        Me.opzXMLCreato_SI.Name = "opzXMLCreato_SI"
        Me.opzXMLCreato_SI.TabIndex = 129
        Me.opzXMLCreato_SI.Text = "Sì"
        '
        'opzXMLCreato_NO
        '
        Me.opzXMLCreato_NO.AutoSize = True
        Me.opzXMLCreato_NO.Location = New System.Drawing.Point(130, 3)
        Me.opzXMLCreato_NO.Name = "opzXMLCreato_NO"
        Me.opzXMLCreato_NO.TabIndex = 130
        Me.opzXMLCreato_NO.Text = "No"
        '
        'opzCreatoNoFiltro
        '
        Me.opzCreatoNoFiltro.AutoSize = True
        Me.opzCreatoNoFiltro.Location = New System.Drawing.Point(180, 3)
        Me.opzCreatoNoFiltro.Name = "opzCreatoNoFiltro"
        Me.opzCreatoNoFiltro.TabIndex = 131
        Me.opzCreatoNoFiltro.Text = "Tutti"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label33)
        Me.Panel13.Controls.Add(Me.opzXMLInviato_SI)
        Me.Panel13.Controls.Add(Me.opzXMLInviato_NO)
        Me.Panel13.Controls.Add(Me.opzInviatoNoFiltro)
        Me.Panel13.Location = New System.Drawing.Point(2, 48)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(284, 26)
        Me.Panel13.TabIndex = 132
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(2, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 133
        Me.Label33.Text = "Inviato"
        '
        'opzXMLInviato_SI
        '
        Me.opzXMLInviato_SI.AutoSize = True
        Me.opzXMLInviato_SI.Location = New System.Drawing.Point(80, 3)
        Me.opzXMLInviato_SI.Name = "opzXMLInviato_SI"
        Me.opzXMLInviato_SI.TabIndex = 134
        Me.opzXMLInviato_SI.Text = "Sì"
        '
        'opzXMLInviato_NO
        '
        Me.opzXMLInviato_NO.AutoSize = True
        Me.opzXMLInviato_NO.Location = New System.Drawing.Point(130, 3)
        Me.opzXMLInviato_NO.Name = "opzXMLInviato_NO"
        Me.opzXMLInviato_NO.TabIndex = 135
        Me.opzXMLInviato_NO.Text = "No"
        '
        'opzInviatoNoFiltro
        '
        Me.opzInviatoNoFiltro.AutoSize = True
        Me.opzInviatoNoFiltro.Location = New System.Drawing.Point(180, 3)
        Me.opzInviatoNoFiltro.Name = "opzInviatoNoFiltro"
        Me.opzInviatoNoFiltro.TabIndex = 136
        Me.opzInviatoNoFiltro.Text = "Tutti"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Controls.Add(Me.opzXMLConsegnato_SI)
        Me.Panel6.Controls.Add(Me.opzXMLConsegnato_NO)
        Me.Panel6.Controls.Add(Me.opzConsegnatoNoFiltro)
        Me.Panel6.Location = New System.Drawing.Point(2, 74)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(284, 26)
        Me.Panel6.TabIndex = 137
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(2, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 138
        Me.Label19.Text = "Consegnato"
        '
        'opzXMLConsegnato_SI
        '
        Me.opzXMLConsegnato_SI.AutoSize = True
        Me.opzXMLConsegnato_SI.Location = New System.Drawing.Point(80, 3)
        Me.opzXMLConsegnato_SI.Name = "opzXMLConsegnato_SI"
        Me.opzXMLConsegnato_SI.TabIndex = 139
        Me.opzXMLConsegnato_SI.Text = "Sì"
        '
        'opzXMLConsegnato_NO
        '
        Me.opzXMLConsegnato_NO.AutoSize = True
        Me.opzXMLConsegnato_NO.Location = New System.Drawing.Point(130, 3)
        Me.opzXMLConsegnato_NO.Name = "opzXMLConsegnato_NO"
        Me.opzXMLConsegnato_NO.TabIndex = 140
        Me.opzXMLConsegnato_NO.Text = "No"
        '
        'opzConsegnatoNoFiltro
        '
        Me.opzConsegnatoNoFiltro.AutoSize = True
        Me.opzConsegnatoNoFiltro.Location = New System.Drawing.Point(180, 3)
        Me.opzConsegnatoNoFiltro.Name = "opzConsegnatoNoFiltro"
        Me.opzConsegnatoNoFiltro.TabIndex = 141
        Me.opzConsegnatoNoFiltro.Text = "Tutti"
        '
        'panDataProduzLotto
        '
        Me.panDataProduzLotto.Controls.Add(Me.mnu_ImpostaDataProdLotto)
        Me.panDataProduzLotto.Controls.Add(Me.chkDataProdLottoUgualeDataDoc)
        Me.panDataProduzLotto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panDataProduzLotto.Name = "panDataProduzLotto"
        Me.panDataProduzLotto.Size = New System.Drawing.Size(290, 52)
        Me.panDataProduzLotto.TabIndex = 142
        '
        'mnu_ImpostaDataProdLotto
        '
        Me.mnu_ImpostaDataProdLotto.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnu_ImpostaDataProdLotto.Location = New System.Drawing.Point(0, 0)
        Me.mnu_ImpostaDataProdLotto.Name = "mnu_ImpostaDataProdLotto"
        Me.mnu_ImpostaDataProdLotto.Size = New System.Drawing.Size(288, 20)
        Me.mnu_ImpostaDataProdLotto.TabIndex = 143
        Me.mnu_ImpostaDataProdLotto.Text = "Data produzione lotto"
        '
        'chkDataProdLottoUgualeDataDoc
        '
        Me.chkDataProdLottoUgualeDataDoc.AutoSize = True
        Me.chkDataProdLottoUgualeDataDoc.Location = New System.Drawing.Point(6, 27)
        Me.chkDataProdLottoUgualeDataDoc.Name = "chkDataProdLottoUgualeDataDoc"
        Me.chkDataProdLottoUgualeDataDoc.TabIndex = 144
        Me.chkDataProdLottoUgualeDataDoc.Text = "Data produzione lotto = data documento"
        '
        'pan_FiltroMagazzino
        '
        Me.pan_FiltroMagazzino.Controls.Add(Me.mnu_MagazzinoAssociato)
        Me.pan_FiltroMagazzino.Controls.Add(Me.cmbMagazzino)
        Me.pan_FiltroMagazzino.Controls.Add(Me.lnk_CancellaFiltroMagAssociaot)
        Me.pan_FiltroMagazzino.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_FiltroMagazzino.Name = "pan_FiltroMagazzino"
        Me.pan_FiltroMagazzino.Size = New System.Drawing.Size(290, 52)
        Me.pan_FiltroMagazzino.TabIndex = 145
        '
        'mnu_MagazzinoAssociato
        '
        Me.mnu_MagazzinoAssociato.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnu_MagazzinoAssociato.Location = New System.Drawing.Point(0, 0)
        Me.mnu_MagazzinoAssociato.Name = "mnu_MagazzinoAssociato"
        Me.mnu_MagazzinoAssociato.Size = New System.Drawing.Size(288, 20)
        Me.mnu_MagazzinoAssociato.TabIndex = 146
        Me.mnu_MagazzinoAssociato.Text = "Magazzino associato"
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.Location = New System.Drawing.Point(6, 24)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(200, 21)
        Me.cmbMagazzino.TabIndex = 147
        '
        'lnk_CancellaFiltroMagAssociaot
        '
        Me.lnk_CancellaFiltroMagAssociaot.AutoSize = True
        Me.lnk_CancellaFiltroMagAssociaot.Location = New System.Drawing.Point(210, 27)
        Me.lnk_CancellaFiltroMagAssociaot.Name = "lnk_CancellaFiltroMagAssociaot"
        Me.lnk_CancellaFiltroMagAssociaot.TabIndex = 148
        Me.lnk_CancellaFiltroMagAssociaot.Text = "X"
        '
        'pan_TipoConto
        '
        Me.pan_TipoConto.Controls.Add(Me.mnu_FiltraTipoConto)
        Me.pan_TipoConto.Controls.Add(Me.cmbTipoConto)
        Me.pan_TipoConto.Controls.Add(Me.btnTipoConto)
        Me.pan_TipoConto.Controls.Add(Me.lnkDelFiltroTipoConto)
        Me.pan_TipoConto.Controls.Add(Me.txtIDConto)
        Me.pan_TipoConto.Controls.Add(Me.btnFiltrPerTipoConto)
        Me.pan_TipoConto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_TipoConto.Name = "pan_TipoConto"
        Me.pan_TipoConto.Size = New System.Drawing.Size(290, 78)
        Me.pan_TipoConto.TabIndex = 149
        '
        'mnu_FiltraTipoConto
        '
        Me.mnu_FiltraTipoConto.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnu_FiltraTipoConto.Location = New System.Drawing.Point(0, 0)
        Me.mnu_FiltraTipoConto.Name = "mnu_FiltraTipoConto"
        Me.mnu_FiltraTipoConto.Size = New System.Drawing.Size(288, 20)
        Me.mnu_FiltraTipoConto.TabIndex = 150
        Me.mnu_FiltraTipoConto.Text = "Tipo conto"
        '
        'cmbTipoConto
        '
        Me.cmbTipoConto.Location = New System.Drawing.Point(6, 24)
        Me.cmbTipoConto.Name = "cmbTipoConto"
        Me.cmbTipoConto.Size = New System.Drawing.Size(170, 21)
        Me.cmbTipoConto.TabIndex = 151
        '
        'btnTipoConto
        '
        Me.btnTipoConto.UseVisualStyleBackColor = True
        Me.btnTipoConto.Location = New System.Drawing.Point(180, 24)
        Me.btnTipoConto.Name = "btnTipoConto"
        Me.btnTipoConto.Size = New System.Drawing.Size(30, 23)
        Me.btnTipoConto.TabIndex = 152
        Me.btnTipoConto.Text = "..."
        '
        'lnkDelFiltroTipoConto
        '
        Me.lnkDelFiltroTipoConto.AutoSize = True
        Me.lnkDelFiltroTipoConto.Location = New System.Drawing.Point(214, 27)
        Me.lnkDelFiltroTipoConto.Name = "lnkDelFiltroTipoConto"
        Me.lnkDelFiltroTipoConto.TabIndex = 153
        Me.lnkDelFiltroTipoConto.Text = "X"
        '
        'txtIDConto
        '
        Me.txtIDConto.Location = New System.Drawing.Point(6, 50)
        Me.txtIDConto.Name = "txtIDConto"
        Me.txtIDConto.Size = New System.Drawing.Size(60, 20)
        Me.txtIDConto.TabIndex = 154
        '
        'btnFiltrPerTipoConto
        '
        Me.btnFiltrPerTipoConto.UseVisualStyleBackColor = True
        Me.btnFiltrPerTipoConto.Location = New System.Drawing.Point(70, 50)
        Me.btnFiltrPerTipoConto.Name = "btnFiltrPerTipoConto"
        Me.btnFiltrPerTipoConto.Size = New System.Drawing.Size(60, 23)
        Me.btnFiltrPerTipoConto.TabIndex = 155
        Me.btnFiltrPerTipoConto.Text = "Filtra"
        '
        'panDocPerVettore
        '
        Me.panDocPerVettore.Controls.Add(Me.mnu_DocPerVettore)
        Me.panDocPerVettore.Controls.Add(Me.cmbVettori)
        Me.panDocPerVettore.Controls.Add(Me.btnVettori)
        Me.panDocPerVettore.Controls.Add(Me.delFiltroVettore)
        Me.panDocPerVettore.Controls.Add(Me.txtIDVettore)
        Me.panDocPerVettore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panDocPerVettore.Name = "panDocPerVettore"
        Me.panDocPerVettore.Size = New System.Drawing.Size(290, 78)
        Me.panDocPerVettore.TabIndex = 156
        '
        'mnu_DocPerVettore
        '
        Me.mnu_DocPerVettore.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnu_DocPerVettore.Location = New System.Drawing.Point(0, 0)
        Me.mnu_DocPerVettore.Name = "mnu_DocPerVettore"
        Me.mnu_DocPerVettore.Size = New System.Drawing.Size(288, 20)
        Me.mnu_DocPerVettore.TabIndex = 157
        Me.mnu_DocPerVettore.Text = "Documenti per vettore"
        '
        'cmbVettori
        '
        Me.cmbVettori.Location = New System.Drawing.Point(6, 24)
        Me.cmbVettori.Name = "cmbVettori"
        Me.cmbVettori.Size = New System.Drawing.Size(170, 21)
        Me.cmbVettori.TabIndex = 158
        '
        'btnVettori
        '
        Me.btnVettori.UseVisualStyleBackColor = True
        Me.btnVettori.Location = New System.Drawing.Point(180, 24)
        Me.btnVettori.Name = "btnVettori"
        Me.btnVettori.Size = New System.Drawing.Size(30, 23)
        Me.btnVettori.TabIndex = 159
        Me.btnVettori.Text = "..."
        '
        'delFiltroVettore
        '
        Me.delFiltroVettore.AutoSize = True
        Me.delFiltroVettore.Location = New System.Drawing.Point(214, 27)
        Me.delFiltroVettore.Name = "delFiltroVettore"
        Me.delFiltroVettore.TabIndex = 160
        Me.delFiltroVettore.Text = "X"
        '
        'txtIDVettore
        '
        Me.txtIDVettore.Location = New System.Drawing.Point(6, 50)
        Me.txtIDVettore.Name = "txtIDVettore"
        Me.txtIDVettore.Size = New System.Drawing.Size(60, 20)
        Me.txtIDVettore.TabIndex = 161
        '
        'ContextMenuNuovo
        '
        Me.ContextMenuNuovo.Name = "ContextMenuNuovo"
        Me.ContextMenuNuovo.Size = New System.Drawing.Size(61, 4)
        '
        'ContextMenuAnteprimaDDT
        '
        Me.ContextMenuAnteprimaDDT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuDDTClassicoSenzaPrezzi, Me.MnuDDTConPrezzi, Me.MnuDDT_TentataVendita, Me.MnuDDT_TentataVendita2, Me.IfStrTipoDDTDDTPartiteAperteThenToolStripMenuItem})
        Me.ContextMenuAnteprimaDDT.Name = "ContextMenuAnteprimaDDT"
        Me.ContextMenuAnteprimaDDT.Size = New System.Drawing.Size(261, 114)
        '
        'MnuDDTClassicoSenzaPrezzi
        '
        Me.MnuDDTClassicoSenzaPrezzi.Name = "MnuDDTClassicoSenzaPrezzi"
        Me.MnuDDTClassicoSenzaPrezzi.Size = New System.Drawing.Size(260, 22)
        Me.MnuDDTClassicoSenzaPrezzi.Text = "DDT classico senza prezzi"
        '
        'MnuDDTConPrezzi
        '
        Me.MnuDDTConPrezzi.Name = "MnuDDTConPrezzi"
        Me.MnuDDTConPrezzi.Size = New System.Drawing.Size(260, 22)
        Me.MnuDDTConPrezzi.Text = "DDT con prezzi"
        '
        'MnuDDT_TentataVendita
        '
        Me.MnuDDT_TentataVendita.Name = "MnuDDT_TentataVendita"
        Me.MnuDDT_TentataVendita.Size = New System.Drawing.Size(260, 22)
        Me.MnuDDT_TentataVendita.Text = "DDT tentata vendita"
        '
        'MnuDDT_TentataVendita2
        '
        Me.MnuDDT_TentataVendita2.Name = "MnuDDT_TentataVendita2"
        Me.MnuDDT_TentataVendita2.Size = New System.Drawing.Size(260, 22)
        Me.MnuDDT_TentataVendita2.Text = "DDT tentata vendita (2)"
        '
        'IfStrTipoDDTDDTPartiteAperteThenToolStripMenuItem
        '
        Me.IfStrTipoDDTDDTPartiteAperteThenToolStripMenuItem.Name = "IfStrTipoDDTDDTPartiteAperteThenToolStripMenuItem"
        Me.IfStrTipoDDTDDTPartiteAperteThenToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.IfStrTipoDDTDDTPartiteAperteThenToolStripMenuItem.Text = "DDT con partite aperte"
        '
        'ContextMenuTipoFattura
        '
        Me.ContextMenuTipoFattura.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFattImmediata, Me.MnuFattAccompagnatoria, Me.ToolStripSeparator1, Me.MnuFattImmediataRaggr, Me.MnuFattAccompagnatoriaRaggr})
        Me.ContextMenuTipoFattura.Name = "ContextMenuTipoFattura"
        Me.ContextMenuTipoFattura.Size = New System.Drawing.Size(261, 114)
        '
        'MnuFattImmediata
        '
        Me.MnuFattImmediata.Name = "MnuFattImmediata"
        Me.MnuFattImmediata.Size = New System.Drawing.Size(260, 22)
        Me.MnuFattImmediata.Text = "Fattura immediata"
        '
        'MnuFattAccompagnatoria
        '
        Me.MnuFattAccompagnatoria.Name = "MnuFattAccompagnatoria"
        Me.MnuFattAccompagnatoria.Size = New System.Drawing.Size(260, 22)
        Me.MnuFattAccompagnatoria.Text = "Fattura accompagnatoria"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(257, 6)
        '
        'MnuFattImmediataRaggr
        '
        Me.MnuFattImmediataRaggr.Name = "MnuFattImmediataRaggr"
        Me.MnuFattImmediataRaggr.Size = New System.Drawing.Size(260, 22)
        Me.MnuFattImmediataRaggr.Text = "Fattura immediata (raggruppata)"
        '
        'MnuFattAccompagnatoriaRaggr
        '
        Me.MnuFattAccompagnatoriaRaggr.Name = "MnuFattAccompagnatoriaRaggr"
        Me.MnuFattAccompagnatoriaRaggr.Size = New System.Drawing.Size(260, 22)
        Me.MnuFattAccompagnatoriaRaggr.Text = "Fattura accompagnatoria (raggruppata)"
        '
        'ContextMenuFattAcc
        '
        Me.ContextMenuFattAcc.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuClassic, Me.ToolStripMenuPartAperte})
        Me.ContextMenuFattAcc.Name = "ContextMenuFattAcc"
        Me.ContextMenuFattAcc.Size = New System.Drawing.Size(261, 48)
        '
        'ToolStripMenuClassic
        '
        Me.ToolStripMenuClassic.Name = "ToolStripMenuClassic"
        Me.ToolStripMenuClassic.Size = New System.Drawing.Size(260, 22)
        Me.ToolStripMenuClassic.Text = "Classica"
        '
        'ToolStripMenuPartAperte
        '
        Me.ToolStripMenuPartAperte.Name = "ToolStripMenuPartAperte"
        Me.ToolStripMenuPartAperte.Size = New System.Drawing.Size(260, 22)
        Me.ToolStripMenuPartAperte.Text = "Con partite aperte"
        '
        'ContextMenuTipoFattacquisto
        '
        Me.ContextMenuTipoFattacquisto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuFattCaricoMagazzino, Me.ToolStripMenuFattDDtAcquisto})
        Me.ContextMenuTipoFattacquisto.Name = "ContextMenuTipoFattacquisto"
        Me.ContextMenuTipoFattacquisto.Size = New System.Drawing.Size(261, 48)
        '
        'ToolStripMenuFattCaricoMagazzino
        '
        Me.ToolStripMenuFattCaricoMagazzino.Name = "ToolStripMenuFattCaricoMagazzino"
        Me.ToolStripMenuFattCaricoMagazzino.Size = New System.Drawing.Size(260, 22)
        Me.ToolStripMenuFattCaricoMagazzino.Text = "Fattura di carico magazzino"
        '
        'ToolStripMenuFattDDtAcquisto
        '
        Me.ToolStripMenuFattDDtAcquisto.Name = "ToolStripMenuFattDDtAcquisto"
        Me.ToolStripMenuFattDDtAcquisto.Size = New System.Drawing.Size(260, 22)
        Me.ToolStripMenuFattDDtAcquisto.Text = "Fattura da DDT di acquisto"
        '
        'ContextMenuPdfEmail
        '
        Me.ContextMenuPdfEmail.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInviaEmailPdfSingola, Me.MnuInviaEmailPdfMultipla})
        Me.ContextMenuPdfEmail.Name = "ContextMenuPdfEmail"
        Me.ContextMenuPdfEmail.Size = New System.Drawing.Size(261, 48)
        '
        'MnuInviaEmailPdfSingola
        '
        Me.MnuInviaEmailPdfSingola.Name = "MnuInviaEmailPdfSingola"
        Me.MnuInviaEmailPdfSingola.Size = New System.Drawing.Size(260, 22)
        Me.MnuInviaEmailPdfSingola.Text = "Invia PDF singolo"
        '
        'MnuInviaEmailPdfMultipla
        '
        Me.MnuInviaEmailPdfMultipla.Name = "MnuInviaEmailPdfMultipla"
        Me.MnuInviaEmailPdfMultipla.Size = New System.Drawing.Size(260, 22)
        Me.MnuInviaEmailPdfMultipla.Text = "Invia PDF multipli"
        '
        'ContextMenuStampaElenco
        '
        Me.ContextMenuStampaElenco.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuElencoFatture, Me.ToolStripMenuStampaDettagli, Me.StampaRiepilogoArticoliToolStripMenuItem})
        Me.ContextMenuStampaElenco.Name = "ContextMenuStampaElenco"
        Me.ContextMenuStampaElenco.Size = New System.Drawing.Size(261, 70)
        '
        'ToolStripMenuElencoFatture
        '
        Me.ToolStripMenuElencoFatture.Name = "ToolStripMenuElencoFatture"
        Me.ToolStripMenuElencoFatture.Size = New System.Drawing.Size(260, 22)
        Me.ToolStripMenuElencoFatture.Text = "Elenco documenti"
        '
        'ToolStripMenuStampaDettagli
        '
        Me.ToolStripMenuStampaDettagli.Name = "ToolStripMenuStampaDettagli"
        Me.ToolStripMenuStampaDettagli.Size = New System.Drawing.Size(260, 22)
        Me.ToolStripMenuStampaDettagli.Text = "Stampa dettagli"
        '
        'StampaRiepilogoArticoliToolStripMenuItem
        '
        Me.StampaRiepilogoArticoliToolStripMenuItem.Name = "StampaRiepilogoArticoliToolStripMenuItem"
        Me.StampaRiepilogoArticoliToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.StampaRiepilogoArticoliToolStripMenuItem.Text = "Riepilogo articoli"
        '
        'CognomeAgenteDataGridViewTextBoxColumn
        '
        Me.CognomeAgenteDataGridViewTextBoxColumn.Name = "CognomeAgenteDataGridViewTextBoxColumn"
        '
        'NomeAgenteDataGridViewTextBoxColumn
        '
        Me.NomeAgenteDataGridViewTextBoxColumn.Name = "NomeAgenteDataGridViewTextBoxColumn"
        '
        'DescrizioneDataGridViewTextBoxColumn
        '
        Me.DescrizioneDataGridViewTextBoxColumn.Name = "DescrizioneDataGridViewTextBoxColumn"
        '
        'PercRitAccontoDataGridViewTextBoxColumn
        '
        Me.PercRitAccontoDataGridViewTextBoxColumn.Name = "PercRitAccontoDataGridViewTextBoxColumn"
        '
        'IDFatturaDataGridViewTextBoxColumn
        '
        Me.IDFatturaDataGridViewTextBoxColumn.Name = "IDFatturaDataGridViewTextBoxColumn"
        '
        'SocietàCLDataGridViewTextBoxColumn
        '
        Me.SocietàCLDataGridViewTextBoxColumn.Name = "SocietàCLDataGridViewTextBoxColumn"
        '
        'PivaCL
        '
        Me.PivaCL.Name = "PivaCL"
        '
        'CodiceFiscaleCL
        '
        Me.CodiceFiscaleCL.Name = "CodiceFiscaleCL"
        '
        'IndirizzoCLDataGridViewTextBoxColumn
        '
        Me.IndirizzoCLDataGridViewTextBoxColumn.Name = "IndirizzoCLDataGridViewTextBoxColumn"
        '
        'CittàCLDataGridViewTextBoxColumn
        '
        Me.CittàCLDataGridViewTextBoxColumn.Name = "CittàCLDataGridViewTextBoxColumn"
        '
        'ProvinciaCLDataGridViewTextBoxColumn
        '
        Me.ProvinciaCLDataGridViewTextBoxColumn.Name = "ProvinciaCLDataGridViewTextBoxColumn"
        '
        'CapCLDataGridViewTextBoxColumn
        '
        Me.CapCLDataGridViewTextBoxColumn.Name = "CapCLDataGridViewTextBoxColumn"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        '
        'ArchivioDocumenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1290, 720)
        Me.Controls.Add(Me.dgElenco)
        Me.Controls.Add(Me.PanelStampe)
        Me.Controls.Add(Me.PanelTotali)
        Me.Controls.Add(Me.panScrollRecord)
        Me.Controls.Add(Me.panelPulsanti)
        Me.Controls.Add(Me.FlowPanelFiltri)
        Me.Name = "ArchivioDocumenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Archivio Documenti"
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panScrollRecord.ResumeLayout(False)
        Me.panScrollRecord.PerformLayout()
        Me.pan_Costi_Ricavi.ResumeLayout(False)
        Me.pan_Costi_Ricavi.PerformLayout()
        Me.PanelTotali.ResumeLayout(False)
        Me.PanelTotali.PerformLayout()
        Me.panelPulsanti.ResumeLayout(False)
        Me.panelPulsanti.PerformLayout()
        Me.PanelStampe.ResumeLayout(False)
        Me.PanelStampe.PerformLayout()
        Me.panDocPerVettore.ResumeLayout(False)
        Me.panDocPerVettore.PerformLayout()
        Me.pan_TipoConto.ResumeLayout(False)
        Me.pan_TipoConto.PerformLayout()
        Me.pan_FiltroMagazzino.ResumeLayout(False)
        Me.pan_FiltroMagazzino.PerformLayout()
        Me.panDataProduzLotto.ResumeLayout(False)
        Me.panDataProduzLotto.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.panStatoFileXML.ResumeLayout(False)
        Me.panStatoFileXML.PerformLayout()
        Me.panUtentePostazione.ResumeLayout(False)
        Me.panUtentePostazione.PerformLayout()
        Me.panStatoPagamento.ResumeLayout(False)
        Me.panStatoPagamento.PerformLayout()
        Me.PanCentroDiCosto.ResumeLayout(False)
        Me.PanCentroDiCosto.PerformLayout()
        Me.panVociLibere.ResumeLayout(False)
        Me.panVociLibere.PerformLayout()
        Me.panDocPerAgente.ResumeLayout(False)
        Me.panDocPerAgente.PerformLayout()
        Me.panCausaleTrasporto.ResumeLayout(False)
        Me.panCausaleTrasporto.PerformLayout()
        Me.PanAnagrafica.ResumeLayout(False)
        Me.PanAnagrafica.PerformLayout()
        Me.panDateRicerca.ResumeLayout(False)
        Me.panDateRicerca.PerformLayout()
        Me.panPeriodo.ResumeLayout(False)
        Me.panPeriodo.PerformLayout()
        Me.FlowPanelFiltri.ResumeLayout(False)
        Me.FlowPanelFiltri.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

End Class
