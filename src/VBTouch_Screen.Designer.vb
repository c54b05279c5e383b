Partial Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.panelNominativo = New System.Windows.Forms.Panel()
        Me.checkClienteLibero = New System.Windows.Forms.CheckBox()
        Me.txtNumerazAnno = New System.Windows.Forms.Label()
        Me.txtNumDoc = New System.Windows.Forms.Label()
        Me.cmbNr2 = New System.Windows.Forms.Label()
        Me.lblOperatore = New System.Windows.Forms.Label()
        Me.dlgNumerazione = New System.Windows.Forms.Button()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtIDCliente = New System.Windows.Forms.TextBox()
        Me.DataDoc = New System.Windows.Forms.DateTimePicker()
        Me.btnNumerazione = New System.Windows.Forms.Button()
        Me.btnClienti = New System.Windows.Forms.Button()
        Me.txtIDFattura = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.dteOra = New System.Windows.Forms.DateTimePicker()
        Me.lblCassa = New System.Windows.Forms.Label()
        Me.txtCliente = New System.Windows.Forms.Label()
        Me.txtClienteManuale = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.cmbListino = New System.Windows.Forms.ComboBox()
        Me.PanelTastierino = New System.Windows.Forms.Panel()
        Me.lblInfoDettPunti = New System.Windows.Forms.Label()
        Me.btnDettaglioPunti = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtDisplayPunti = New System.Windows.Forms.Label()
        Me.txtCodTesseraPunti = New System.Windows.Forms.TextBox()
        Me.lblTesseraPunti = New System.Windows.Forms.Label()
        Me.txtXDisplay = New System.Windows.Forms.TextBox()
        Me.txtQtaRep = New System.Windows.Forms.TextBox()
        Me.btnCalc_X = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.txtDisplay = New System.Windows.Forms.Label()
        Me.txtDisplayDescr = New System.Windows.Forms.Label()
        Me.btnSubtotaleScontrino = New System.Windows.Forms.Button()
        Me.btnAbbuono = New System.Windows.Forms.Button()
        Me.txtValoreCella = New System.Windows.Forms.TextBox()
        Me.opzInsPrzIvato = New System.Windows.Forms.CheckBox()
        Me.btnResoArticoli = New System.Windows.Forms.Button()
        Me.btnAnnullaScontrino = New System.Windows.Forms.Button()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.PanTotali = New System.Windows.Forms.Panel()
        Me.btnRep3 = New System.Windows.Forms.Button()
        Me.btnRep2 = New System.Windows.Forms.Button()
        Me.btnRep1 = New System.Windows.Forms.Button()
        Me.chkAbilitaScritturaInDg = New System.Windows.Forms.CheckBox()
        Me.LabelTotaleivato = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnCOnfig = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblNumPezzi = New System.Windows.Forms.Label()
        Me.lblScontoTot = New System.Windows.Forms.Label()
        Me.opzScontrinoOK = New System.Windows.Forms.CheckBox()
        Me.lblTotIvato = New System.Windows.Forms.Label()
        Me.btnArticoli = New System.Windows.Forms.Button()
        Me.btnInsManuale = New System.Windows.Forms.Button()
        Me.dgDettagli = New System.Windows.Forms.DataGridView()
        Me.IDRiga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_nPos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDBuono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantità = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Colore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitàM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AliquotaIVA = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.Listino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModListino = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.PrzUnit4dec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzIvaEscl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzIvaIncl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzUnitScontato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzUnitScontatoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleImponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleImposta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDarticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCodIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCategorie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Provv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.percentRic = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prezzoAcquisto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.przAcquistoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotImponibileRicavo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalcRitAcconto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Magazzino = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.colTipoConto = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.IDTipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTaglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocIncluso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDocIncluso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScaricaMagazzino = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Giacenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumReparto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialeLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataScadLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataProdLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipologiaArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdFornRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeFornitoreRif = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.Reso = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colIDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SottoCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Marca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCodProduzione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDFormato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnCalc_CancellaRiga = New System.Windows.Forms.Button()
        Me.btnCalc_Sottrai1Qta = New System.Windows.Forms.Button()
        Me.btnCalc_PercSconto = New System.Windows.Forms.Button()
        Me.btnCalc_ScontoTot = New System.Windows.Forms.Button()
        Me.btnCalc_Aggiungi1Qta = New System.Windows.Forms.Button()
        Me.btnCalc_Nove = New System.Windows.Forms.Button()
        Me.btnCalc_Cancella = New System.Windows.Forms.Button()
        Me.btnCalc_Qta = New System.Windows.Forms.Button()
        Me.btnCalc_Uno = New System.Windows.Forms.Button()
        Me.btnCalc_Prezzo = New System.Windows.Forms.Button()
        Me.btnCalc_Zero = New System.Windows.Forms.Button()
        Me.btnCalc_Due = New System.Windows.Forms.Button()
        Me.btnCalc_Virgola = New System.Windows.Forms.Button()
        Me.btnCalc_Tre = New System.Windows.Forms.Button()
        Me.btnCalc_Quattro = New System.Windows.Forms.Button()
        Me.btnCalc_Cinque = New System.Windows.Forms.Button()
        Me.btnCalc_Sei = New System.Windows.Forms.Button()
        Me.btnCalc_Sette = New System.Windows.Forms.Button()
        Me.btnCalc_Otto = New System.Windows.Forms.Button()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.chkConfigPulsanti = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnGeneraOrdineSottoscorta = New System.Windows.Forms.Button()
        Me.btnSchedaNote = New System.Windows.Forms.Button()
        Me.btnDatiCliente = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.btnPagamentiDoc = New System.Windows.Forms.Button()
        Me.lblArt1 = New System.Windows.Forms.Label()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.FlowLayoutPanelArt = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnCfg15 = New System.Windows.Forms.Button()
        Me.btnCfg14 = New System.Windows.Forms.Button()
        Me.btnCfg13 = New System.Windows.Forms.Button()
        Me.btnCfg12 = New System.Windows.Forms.Button()
        Me.btnCfg11 = New System.Windows.Forms.Button()
        Me.btnCfg10 = New System.Windows.Forms.Button()
        Me.btnCfg09 = New System.Windows.Forms.Button()
        Me.btnCfg08 = New System.Windows.Forms.Button()
        Me.btnCfg07 = New System.Windows.Forms.Button()
        Me.btnCfg06 = New System.Windows.Forms.Button()
        Me.btnCfg05 = New System.Windows.Forms.Button()
        Me.btnCfg04 = New System.Windows.Forms.Button()
        Me.btnCfg03 = New System.Windows.Forms.Button()
        Me.btnCfg02 = New System.Windows.Forms.Button()
        Me.btnCfg01 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanelCateg = New System.Windows.Forms.FlowLayoutPanel()
        Me.TabConfigurazione = New System.Windows.Forms.TabControl()
        Me.TabProdotti = New System.Windows.Forms.TabPage()
        Me.TabPageDatiCliente = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnTornaSchedaPulsanti = New System.Windows.Forms.Button()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.btnAggiornaDatiAnagrafici = New System.Windows.Forms.Button()
        Me.opzIvaSospesa = New System.Windows.Forms.CheckBox()
        Me.lnkApriSkDestinatario = New System.Windows.Forms.LinkLabel()
        Me.txtPEC = New System.Windows.Forms.TextBox()
        Me.txtPIVA_D = New System.Windows.Forms.TextBox()
        Me.txtPrezzoIvato = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtPrezzo = New System.Windows.Forms.TextBox()
        Me.txtCF_D = New System.Windows.Forms.TextBox()
        Me.txtIDTipologiaSoggetto = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtTipoContatto = New System.Windows.Forms.TextBox()
        Me.LinkRicavaCF = New System.Windows.Forms.LinkLabel()
        Me.txtCodNazione_Committente = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtRagSoc_D = New System.Windows.Forms.TextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.txtIndirizzo_D = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.pan_AggiornaDatiAnagrafici = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lnk_AggiornaDatiAnagrafica = New System.Windows.Forms.LinkLabel()
        Me.txtCodiceDestinatario = New System.Windows.Forms.TextBox()
        Me.cmbNazione_D = New System.Windows.Forms.TextBox()
        Me.txtCittà_D = New System.Windows.Forms.TextBox()
        Me.btnComuneD1 = New System.Windows.Forms.Button()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.btnNazioneD = New System.Windows.Forms.Button()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtCap_D = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtProvincia_D = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TabDatiPagamento = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblNotaRate = New System.Windows.Forms.Label()
        Me.btnTornaSchedaPulsanti2 = New System.Windows.Forms.Button()
        Me.txtTotImportoPagamento = New System.Windows.Forms.TextBox()
        Me.panInfoPagDoc = New System.Windows.Forms.Panel()
        Me.opzDocSaldato = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.lnkCancellaDataSaldo = New System.Windows.Forms.LinkLabel()
        Me.txtTotImportoRate = New System.Windows.Forms.TextBox()
        Me.txtAcconto = New System.Windows.Forms.TextBox()
        Me.linkModDataSaldoDoc = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtDataSaldoDoc = New System.Windows.Forms.MaskedTextBox()
        Me.txtDaSaldare = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSaldato = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dgRatePagamenti = New System.Windows.Forms.DataGridView()
        Me.dgIDPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgIDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgIDModPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDataRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDataPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgImportoRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgTipoPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDescrizionePagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgAcconto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgSaldato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgEntrata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgUscita = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgTipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.dgDescrBancaAzienda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDescrbancaNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDataVersAssegni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAssegnoIncassato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colRibaEmessa = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.panelInsScadenzeEPagamenti = New System.Windows.Forms.GroupBox()
        Me.btnAcconto = New System.Windows.Forms.Button()
        Me.btnAggiungiPagamento = New System.Windows.Forms.Button()
        Me.btnModificaPagamento = New System.Windows.Forms.Button()
        Me.btnEliminaPagamento = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lnkAssociaTasti = New System.Windows.Forms.LinkLabel()
        Me.btnPagRapido4 = New System.Windows.Forms.Button()
        Me.btnPagRapido3 = New System.Windows.Forms.Button()
        Me.btnPagRapido2 = New System.Windows.Forms.Button()
        Me.btnPagRapido1 = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.btnInsModPagDaElenco = New System.Windows.Forms.Button()
        Me.txtBancaAzienda = New System.Windows.Forms.TextBox()
        Me.txtIDBancaNs = New System.Windows.Forms.TextBox()
        Me.btnBanca = New System.Windows.Forms.Button()
        Me.lblBancaRifAzienda = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.btnPagamento = New System.Windows.Forms.Button()
        Me.cmbPagamento = New System.Windows.Forms.ComboBox()
        Me.TabPageNoteDoc = New System.Windows.Forms.TabPage()
        Me.txtContante = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.txtResto = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.lblPrezzo = New System.Windows.Forms.Label()
        Me.txtDgModifica = New System.Windows.Forms.TextBox()
        Me.txtTotIVA = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtTotImponibile = New System.Windows.Forms.TextBox()
        Me.txtTotVenduto = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.panCostiERicavi = New System.Windows.Forms.Panel()
        Me.lblTotRicavo = New System.Windows.Forms.Label()
        Me.txtTotPercRIcavo = New System.Windows.Forms.Label()
        Me.lblNumRighe = New System.Windows.Forms.Label()
        Me.txtTotCosto_Zero = New System.Windows.Forms.Label()
        Me.lblTotCosto = New System.Windows.Forms.Label()
        Me.txtTotRicavo_zero = New System.Windows.Forms.Label()
        Me.txtTotRicavo = New System.Windows.Forms.Label()
        Me.txtTotCosto = New System.Windows.Forms.Label()
        Me.chkMostraCostiRicavi = New System.Windows.Forms.CheckBox()
        Me.del_piePagFattv = New System.Windows.Forms.LinkLabel()
        Me.del_noteFattV = New System.Windows.Forms.LinkLabel()
        Me.cmbNotePieDiPagina = New System.Windows.Forms.TextBox()
        Me.btnNotePièDiPagina = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnNoteDoc = New System.Windows.Forms.Button()
        Me.txtNoteGeneriche = New System.Windows.Forms.TextBox()
        Me.btnTornaSchedaPulsanti3 = New System.Windows.Forms.Button()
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.SplitContainerVB = New System.Windows.Forms.SplitContainer()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnUltimaVendita = New System.Windows.Forms.Button()
        Me.btnVenditeSospese = New System.Windows.Forms.Button()
        Me.btnAnteprimaStampa = New System.Windows.Forms.Button()
        Me.btnRegistra = New System.Windows.Forms.Button()
        Me.TimerSottoscorta = New System.Windows.Forms.Timer(Me.components)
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
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn77 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn78 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panelNominativo.SuspendLayout()
        Me.PanelTastierino.SuspendLayout()
        Me.PanTotali.SuspendLayout()
        CType(Me.dgDettagli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.FlowLayoutPanelCateg.SuspendLayout()
        Me.TabConfigurazione.SuspendLayout()
        Me.TabProdotti.SuspendLayout()
        Me.TabPageDatiCliente.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pan_AggiornaDatiAnagrafici.SuspendLayout()
        Me.TabDatiPagamento.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.panInfoPagDoc.SuspendLayout()
        CType(Me.dgRatePagamenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelInsScadenzeEPagamenti.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPageNoteDoc.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.panCostiERicavi.SuspendLayout()
        Me.MenuDettagli.SuspendLayout()
        CType(Me.SplitContainerVB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerVB.Panel1.SuspendLayout()
        Me.SplitContainerVB.Panel2.SuspendLayout()
        Me.SplitContainerVB.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelNominativo
        '
        Me.panelNominativo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelNominativo.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panelNominativo.Controls.Add(Me.checkClienteLibero)
        Me.panelNominativo.Controls.Add(Me.txtNumerazAnno)
        Me.panelNominativo.Controls.Add(Me.txtNumDoc)
        Me.panelNominativo.Controls.Add(Me.cmbNr2)
        Me.panelNominativo.Controls.Add(Me.lblOperatore)
        Me.panelNominativo.Controls.Add(Me.dlgNumerazione)
        Me.panelNominativo.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.panelNominativo.Controls.Add(Me.Label74)
        Me.panelNominativo.Controls.Add(Me.txtIDCliente)
        Me.panelNominativo.Controls.Add(Me.DataDoc)
        Me.panelNominativo.Controls.Add(Me.btnNumerazione)
        Me.panelNominativo.Controls.Add(Me.btnClienti)
        Me.panelNominativo.Controls.Add(Me.txtIDFattura)
        Me.panelNominativo.Controls.Add(Me.Label77)
        Me.panelNominativo.Controls.Add(Me.Label78)
        Me.panelNominativo.Controls.Add(Me.Label79)
        Me.panelNominativo.Controls.Add(Me.dteOra)
        Me.panelNominativo.Controls.Add(Me.lblCassa)
        Me.panelNominativo.Controls.Add(Me.txtCliente)
        Me.panelNominativo.Controls.Add(Me.txtClienteManuale)
        Me.panelNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelNominativo.Location = New System.Drawing.Point(0, 0)
        Me.panelNominativo.Name = "panelNominativo"
        Me.panelNominativo.Size = New System.Drawing.Size(1202, 48)
        Me.panelNominativo.TabIndex = 13
        '
        'checkClienteLibero
        '
        Me.checkClienteLibero.AutoSize = True
        Me.checkClienteLibero.ForeColor = System.Drawing.Color.White
        Me.checkClienteLibero.Location = New System.Drawing.Point(286, 2)
        Me.checkClienteLibero.Name = "checkClienteLibero"
        Me.checkClienteLibero.Size = New System.Drawing.Size(107, 17)
        Me.checkClienteLibero.TabIndex = 956
        Me.checkClienteLibero.Text = "cliente manuale"
        Me.checkClienteLibero.UseVisualStyleBackColor = True
        '
        'txtNumerazAnno
        '
        Me.txtNumerazAnno.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNumerazAnno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumerazAnno.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumerazAnno.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNumerazAnno.Location = New System.Drawing.Point(496, 19)
        Me.txtNumerazAnno.Name = "txtNumerazAnno"
        Me.txtNumerazAnno.Size = New System.Drawing.Size(54, 23)
        Me.txtNumerazAnno.TabIndex = 954
        Me.txtNumerazAnno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNumDoc
        '
        Me.txtNumDoc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNumDoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNumDoc.Location = New System.Drawing.Point(436, 19)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Size = New System.Drawing.Size(60, 23)
        Me.txtNumDoc.TabIndex = 953
        Me.txtNumDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbNr2
        '
        Me.cmbNr2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbNr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbNr2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNr2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbNr2.Location = New System.Drawing.Point(550, 19)
        Me.cmbNr2.Name = "cmbNr2"
        Me.cmbNr2.Size = New System.Drawing.Size(68, 23)
        Me.cmbNr2.TabIndex = 951
        Me.cmbNr2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperatore
        '
        Me.lblOperatore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOperatore.BackColor = System.Drawing.SystemColors.Info
        Me.lblOperatore.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOperatore.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblOperatore.ForeColor = System.Drawing.Color.Red
        Me.lblOperatore.Location = New System.Drawing.Point(824, 23)
        Me.lblOperatore.Name = "lblOperatore"
        Me.lblOperatore.Size = New System.Drawing.Size(375, 24)
        Me.lblOperatore.TabIndex = 724
        Me.lblOperatore.Text = "OPERATORE:"
        Me.lblOperatore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dlgNumerazione
        '
        Me.dlgNumerazione.BackColor = System.Drawing.Color.GhostWhite
        Me.dlgNumerazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.dlgNumerazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dlgNumerazione.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.dlgNumerazione.Location = New System.Drawing.Point(617, 19)
        Me.dlgNumerazione.Name = "dlgNumerazione"
        Me.dlgNumerazione.Size = New System.Drawing.Size(19, 23)
        Me.dlgNumerazione.TabIndex = 717
        Me.dlgNumerazione.Text = "v"
        Me.dlgNumerazione.UseVisualStyleBackColor = False
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(375, 20)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 21)
        Me.btnApriDlgAnagrafica.TabIndex = 712
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(9, 4)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(109, 15)
        Me.Label74.TabIndex = 583
        Me.Label74.Text = "Nominativo Cliente"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIDCliente
        '
        Me.txtIDCliente.Location = New System.Drawing.Point(129, 0)
        Me.txtIDCliente.Name = "txtIDCliente"
        Me.txtIDCliente.Size = New System.Drawing.Size(27, 22)
        Me.txtIDCliente.TabIndex = 500
        Me.txtIDCliente.Visible = False
        '
        'DataDoc
        '
        Me.DataDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DataDoc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataDoc.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataDoc.Location = New System.Drawing.Point(684, 19)
        Me.DataDoc.Name = "DataDoc"
        Me.DataDoc.Size = New System.Drawing.Size(135, 23)
        Me.DataDoc.TabIndex = 2
        '
        'btnNumerazione
        '
        Me.btnNumerazione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNumerazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNumerazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNumerazione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNumerazione.Image = My.Resources.Resources.w10_search_25px
        Me.btnNumerazione.Location = New System.Drawing.Point(639, 15)
        Me.btnNumerazione.Name = "btnNumerazione"
        Me.btnNumerazione.Size = New System.Drawing.Size(30, 30)
        Me.btnNumerazione.TabIndex = 443
        Me.btnNumerazione.TabStop = False
        Me.btnNumerazione.UseVisualStyleBackColor = False
        '
        'btnClienti
        '
        Me.btnClienti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClienti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Image = My.Resources.Resources.w10_search_25px
        Me.btnClienti.Location = New System.Drawing.Point(397, 14)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(30, 30)
        Me.btnClienti.TabIndex = 449
        Me.btnClienti.TabStop = False
        Me.btnClienti.UseVisualStyleBackColor = False
        '
        'txtIDFattura
        '
        Me.txtIDFattura.BackColor = System.Drawing.SystemColors.Window
        Me.txtIDFattura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDFattura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtIDFattura.Location = New System.Drawing.Point(785, 0)
        Me.txtIDFattura.Name = "txtIDFattura"
        Me.txtIDFattura.ReadOnly = True
        Me.txtIDFattura.Size = New System.Drawing.Size(31, 20)
        Me.txtIDFattura.TabIndex = 666
        Me.txtIDFattura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDFattura.Visible = False
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(436, 4)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(62, 15)
        Me.Label77.TabIndex = 433
        Me.Label77.Text = "Num.Doc."
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(554, 4)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(79, 15)
        Me.Label78.TabIndex = 436
        Me.Label78.Text = "Numerazione"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Location = New System.Drawing.Point(684, 4)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(99, 15)
        Me.Label79.TabIndex = 438
        Me.Label79.Text = "Data Documento"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dteOra
        '
        Me.dteOra.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteOra.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteOra.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dteOra.Location = New System.Drawing.Point(753, 19)
        Me.dteOra.Name = "dteOra"
        Me.dteOra.Size = New System.Drawing.Size(66, 23)
        Me.dteOra.TabIndex = 709
        '
        'lblCassa
        '
        Me.lblCassa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCassa.BackColor = System.Drawing.SystemColors.Info
        Me.lblCassa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCassa.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblCassa.ForeColor = System.Drawing.Color.Red
        Me.lblCassa.Location = New System.Drawing.Point(824, 0)
        Me.lblCassa.Name = "lblCassa"
        Me.lblCassa.Size = New System.Drawing.Size(375, 24)
        Me.lblCassa.TabIndex = 723
        Me.lblCassa.Text = "CASSA:"
        Me.lblCassa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCliente
        '
        Me.txtCliente.BackColor = System.Drawing.Color.White
        Me.txtCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCliente.Location = New System.Drawing.Point(11, 20)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(383, 21)
        Me.txtCliente.TabIndex = 955
        Me.txtCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtClienteManuale
        '
        Me.txtClienteManuale.Location = New System.Drawing.Point(15, 20)
        Me.txtClienteManuale.Name = "txtClienteManuale"
        Me.txtClienteManuale.Size = New System.Drawing.Size(379, 22)
        Me.txtClienteManuale.TabIndex = 957
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label76.Location = New System.Drawing.Point(4, 60)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(93, 13)
        Me.Label76.TabIndex = 452
        Me.Label76.Text = "Listino Applicato"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbListino
        '
        Me.cmbListino.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbListino.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbListino.BackColor = System.Drawing.Color.Lavender
        Me.cmbListino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino.DisplayMember = "Descrizione"
        Me.cmbListino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbListino.FormattingEnabled = True
        Me.cmbListino.Location = New System.Drawing.Point(3, 26)
        Me.cmbListino.Name = "cmbListino"
        Me.cmbListino.Size = New System.Drawing.Size(154, 21)
        Me.cmbListino.TabIndex = 5
        Me.cmbListino.ValueMember = "IDListino"
        '
        'PanelTastierino
        '
        Me.PanelTastierino.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelTastierino.Controls.Add(Me.lblInfoDettPunti)
        Me.PanelTastierino.Controls.Add(Me.btnDettaglioPunti)
        Me.PanelTastierino.Controls.Add(Me.Button1)
        Me.PanelTastierino.Controls.Add(Me.txtDisplayPunti)
        Me.PanelTastierino.Controls.Add(Me.txtCodTesseraPunti)
        Me.PanelTastierino.Controls.Add(Me.lblTesseraPunti)
        Me.PanelTastierino.Controls.Add(Me.txtXDisplay)
        Me.PanelTastierino.Controls.Add(Me.txtQtaRep)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_X)
        Me.PanelTastierino.Controls.Add(Me.Label2)
        Me.PanelTastierino.Controls.Add(Me.Label5)
        Me.PanelTastierino.Controls.Add(Me.txtBarcode)
        Me.PanelTastierino.Controls.Add(Me.txtDisplay)
        Me.PanelTastierino.Controls.Add(Me.txtDisplayDescr)
        Me.PanelTastierino.Controls.Add(Me.btnSubtotaleScontrino)
        Me.PanelTastierino.Controls.Add(Me.btnAbbuono)
        Me.PanelTastierino.Controls.Add(Me.txtValoreCella)
        Me.PanelTastierino.Controls.Add(Me.opzInsPrzIvato)
        Me.PanelTastierino.Controls.Add(Me.btnResoArticoli)
        Me.PanelTastierino.Controls.Add(Me.btnAnnullaScontrino)
        Me.PanelTastierino.Controls.Add(Me.cmbListino)
        Me.PanelTastierino.Controls.Add(Me.cmbMagazzino)
        Me.PanelTastierino.Controls.Add(Me.Label76)
        Me.PanelTastierino.Controls.Add(Me.PanTotali)
        Me.PanelTastierino.Controls.Add(Me.dgDettagli)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_CancellaRiga)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Sottrai1Qta)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_PercSconto)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_ScontoTot)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Aggiungi1Qta)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Nove)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Cancella)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Qta)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Uno)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Prezzo)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Zero)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Due)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Virgola)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Tre)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Quattro)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Cinque)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Sei)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Sette)
        Me.PanelTastierino.Controls.Add(Me.btnCalc_Otto)
        Me.PanelTastierino.Controls.Add(Me.btnUp)
        Me.PanelTastierino.Controls.Add(Me.btnDown)
        Me.PanelTastierino.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTastierino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelTastierino.Location = New System.Drawing.Point(0, 0)
        Me.PanelTastierino.Name = "PanelTastierino"
        Me.PanelTastierino.Size = New System.Drawing.Size(507, 613)
        Me.PanelTastierino.TabIndex = 534
        '
        'lblInfoDettPunti
        '
        Me.lblInfoDettPunti.AutoSize = True
        Me.lblInfoDettPunti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblInfoDettPunti.Location = New System.Drawing.Point(126, 105)
        Me.lblInfoDettPunti.Name = "lblInfoDettPunti"
        Me.lblInfoDettPunti.Size = New System.Drawing.Size(28, 13)
        Me.lblInfoDettPunti.TabIndex = 964
        Me.lblInfoDettPunti.Text = "Info"
        Me.lblInfoDettPunti.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblInfoDettPunti.Visible = False
        '
        'btnDettaglioPunti
        '
        Me.btnDettaglioPunti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDettaglioPunti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDettaglioPunti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDettaglioPunti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDettaglioPunti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnDettaglioPunti.ForeColor = System.Drawing.Color.Black
        Me.btnDettaglioPunti.Image = My.Resources.Resources.w10_edit_property_22px
        Me.btnDettaglioPunti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDettaglioPunti.Location = New System.Drawing.Point(121, 119)
        Me.btnDettaglioPunti.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnDettaglioPunti.Name = "btnDettaglioPunti"
        Me.btnDettaglioPunti.Size = New System.Drawing.Size(37, 24)
        Me.btnDettaglioPunti.TabIndex = 931
        Me.btnDettaglioPunti.TabStop = False
        Me.btnDettaglioPunti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDettaglioPunti.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(109, 53)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(40, 23)
        Me.Button1.TabIndex = 963
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'txtDisplayPunti
        '
        Me.txtDisplayPunti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDisplayPunti.BackColor = System.Drawing.Color.Black
        Me.txtDisplayPunti.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisplayPunti.ForeColor = System.Drawing.Color.Yellow
        Me.txtDisplayPunti.Location = New System.Drawing.Point(163, 131)
        Me.txtDisplayPunti.Name = "txtDisplayPunti"
        Me.txtDisplayPunti.Size = New System.Drawing.Size(344, 15)
        Me.txtDisplayPunti.TabIndex = 962
        Me.txtDisplayPunti.Text = "Tot. Punti accumulati: 0    (Preced: 0 + Correnti: 0)"
        Me.txtDisplayPunti.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.txtDisplayPunti.Visible = False
        '
        'txtCodTesseraPunti
        '
        Me.txtCodTesseraPunti.Location = New System.Drawing.Point(2, 121)
        Me.txtCodTesseraPunti.Name = "txtCodTesseraPunti"
        Me.txtCodTesseraPunti.Size = New System.Drawing.Size(120, 22)
        Me.txtCodTesseraPunti.TabIndex = 961
        Me.txtCodTesseraPunti.Visible = False
        '
        'lblTesseraPunti
        '
        Me.lblTesseraPunti.AutoSize = True
        Me.lblTesseraPunti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTesseraPunti.Location = New System.Drawing.Point(3, 105)
        Me.lblTesseraPunti.Name = "lblTesseraPunti"
        Me.lblTesseraPunti.Size = New System.Drawing.Size(101, 13)
        Me.lblTesseraPunti.TabIndex = 960
        Me.lblTesseraPunti.Text = "Cod. Tessera punti"
        Me.lblTesseraPunti.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblTesseraPunti.Visible = False
        '
        'txtXDisplay
        '
        Me.txtXDisplay.Location = New System.Drawing.Point(79, 4)
        Me.txtXDisplay.Name = "txtXDisplay"
        Me.txtXDisplay.Size = New System.Drawing.Size(18, 22)
        Me.txtXDisplay.TabIndex = 959
        Me.txtXDisplay.Visible = False
        '
        'txtQtaRep
        '
        Me.txtQtaRep.Location = New System.Drawing.Point(101, 3)
        Me.txtQtaRep.Name = "txtQtaRep"
        Me.txtQtaRep.Size = New System.Drawing.Size(10, 22)
        Me.txtQtaRep.TabIndex = 958
        Me.txtQtaRep.Visible = False
        '
        'btnCalc_X
        '
        Me.btnCalc_X.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCalc_X.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnCalc_X.BackgroundImage = My.Resources.Resources.oro
        Me.btnCalc_X.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCalc_X.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCalc_X.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCalc_X.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalc_X.ForeColor = System.Drawing.Color.Black
        Me.btnCalc_X.Location = New System.Drawing.Point(152, 570)
        Me.btnCalc_X.Name = "btnCalc_X"
        Me.btnCalc_X.Size = New System.Drawing.Size(70, 38)
        Me.btnCalc_X.TabIndex = 957
        Me.btnCalc_X.Tag = "X"
        Me.btnCalc_X.Text = "X"
        Me.btnCalc_X.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(170, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 13)
        Me.Label2.TabIndex = 955
        Me.Label2.Text = "Codice a Barre / Codice Articolo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(7, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 956
        Me.Label5.Text = "Magazzino"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBarcode
        '
        Me.txtBarcode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        Me.txtBarcode.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarcode.Location = New System.Drawing.Point(163, 26)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(344, 33)
        Me.txtBarcode.TabIndex = 954
        '
        'txtDisplay
        '
        Me.txtDisplay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDisplay.BackColor = System.Drawing.Color.Black
        Me.txtDisplay.Font = New System.Drawing.Font("Segoe UI Semibold", 20.25!, System.Drawing.FontStyle.Bold)
        Me.txtDisplay.ForeColor = System.Drawing.Color.LightCyan
        Me.txtDisplay.Location = New System.Drawing.Point(163, 99)
        Me.txtDisplay.Name = "txtDisplay"
        Me.txtDisplay.Size = New System.Drawing.Size(344, 32)
        Me.txtDisplay.TabIndex = 953
        Me.txtDisplay.Text = "0,00"
        Me.txtDisplay.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtDisplayDescr
        '
        Me.txtDisplayDescr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()

    End Sub
End Class
