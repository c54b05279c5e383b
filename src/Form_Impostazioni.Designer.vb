Partial Class Form_Impostazioni
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Impostazioni))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.txtIDParametri = New System.Windows.Forms.TextBox()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.txtIDAzienda = New System.Windows.Forms.TextBox()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.opzUpdCodArtInMov = New System.Windows.Forms.CheckBox()
        Me.chkCodArticoloUgualeBarcode = New System.Windows.Forms.CheckBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TabImpostazioneListini = New System.Windows.Forms.TabPage()
        Me.PanArrotondaPrezzi = New System.Windows.Forms.Panel()
        Me.chkArrotondaPrzListini = New System.Windows.Forms.CheckBox()
        Me.txtValoreCella = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.dgListiniPrezzi = New System.Windows.Forms.DataGridView()
        Me.IDListino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Listino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.opzPrzBaseSelezionato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.opzAggAutomDaPrzBase = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PrezzoBase = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.IDPrzBase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.abilitato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.nCol_associaAliqIva = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.nCol_IDCodIvaAssociata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nCol_DescrIvaAssociata = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.col_ricarico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_sconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabImpostazioni = New System.Windows.Forms.TabPage()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabParametriArticoli = New System.Windows.Forms.TabPage()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.opzCaricoRapArtConSeriale = New System.Windows.Forms.CheckBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.lnkImpostaBarcodeSeriale = New System.Windows.Forms.LinkLabel()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.btnFidelityCard = New System.Windows.Forms.Button()
        Me.chkTesseraPunti = New System.Windows.Forms.CheckBox()
        Me.chkMostraImpostazProdottiCombinati = New System.Windows.Forms.CheckBox()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.txtUmPredef = New System.Windows.Forms.TextBox()
        Me.txtIDUMPredef = New System.Windows.Forms.TextBox()
        Me.lnkPulisciUMPredefPeso = New System.Windows.Forms.LinkLabel()
        Me.lnkPulisciUMPredef = New System.Windows.Forms.LinkLabel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.labelUMPeso = New System.Windows.Forms.Label()
        Me.btnElencoUm = New System.Windows.Forms.Button()
        Me.txtUmPredefPeso = New System.Windows.Forms.TextBox()
        Me.btnElencoUm2 = New System.Windows.Forms.Button()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.txtCategPredef = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.lnkPulisciCategPredef = New System.Windows.Forms.LinkLabel()
        Me.txtIDCategPredef = New System.Windows.Forms.TextBox()
        Me.btnElencoCateg = New System.Windows.Forms.Button()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.txtMagPredef = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.btnElencoMag = New System.Windows.Forms.Button()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.txtIDMagazzinoPredef = New System.Windows.Forms.TextBox()
        Me.lnkPulisciMagazzinoPredef = New System.Windows.Forms.LinkLabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtAliqIvaPredef = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.btnDescIVA = New System.Windows.Forms.Button()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtIDCodIva = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtPathAllegatiImgArticoli = New System.Windows.Forms.TextBox()
        Me.btnPathAllegatiArticoli = New System.Windows.Forms.Button()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.opzParCopyImgPathPersonArt = New System.Windows.Forms.RadioButton()
        Me.opzParCopyImgLocalArt = New System.Windows.Forms.RadioButton()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.cmbTipologiaArticoloPredef = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.txtPathArticoliDaOrdinare = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.btnPathArticoliDaOrdinare = New System.Windows.Forms.Button()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.txtPercRicaricoMinimo = New System.Windows.Forms.TextBox()
        Me.chkAbiitaLottiSeriali = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.opzAutoSizeRows = New System.Windows.Forms.CheckBox()
        Me.opzPercRicaricoMinimo = New System.Windows.Forms.CheckBox()
        Me.opzMovimentaArtSottoScorta = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.opzIncrQuantitòSullaRiga = New System.Windows.Forms.CheckBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.opzInsLottoConScadImmediata = New System.Windows.Forms.CheckBox()
        Me.opzDataProduzLotto = New System.Windows.Forms.CheckBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.TabParametrigenerali = New System.Windows.Forms.TabPage()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.txtCodRDMUnico = New System.Windows.Forms.TextBox()
        Me.chkRMDspecificoPerArticolo = New System.Windows.Forms.RadioButton()
        Me.chkRMDunico = New System.Windows.Forms.RadioButton()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cmbTimeout = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txtIDCorrVendita = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtCodCorrispVendita = New System.Windows.Forms.TextBox()
        Me.txtDescrCorrispV = New System.Windows.Forms.TextBox()
        Me.btnContiPredef = New System.Windows.Forms.Button()
        Me.txtIDContoBanca = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtContoBanca = New System.Windows.Forms.TextBox()
        Me.txtDescrContoBanca = New System.Windows.Forms.TextBox()
        Me.txtIDContoCassa = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtContoCassa = New System.Windows.Forms.TextBox()
        Me.txtDescrContoCassa = New System.Windows.Forms.TextBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.txtTipologiaECassa = New System.Windows.Forms.TextBox()
        Me.btnUscitaCassa = New System.Windows.Forms.Button()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.txtDescrContropUCassa = New System.Windows.Forms.TextBox()
        Me.txtCodContropUCassa = New System.Windows.Forms.TextBox()
        Me.txtTipologiaUCassa = New System.Windows.Forms.TextBox()
        Me.btnEntrataCassa = New System.Windows.Forms.Button()
        Me.txtCodContropECassa = New System.Windows.Forms.TextBox()
        Me.txtDescrContropECassa = New System.Windows.Forms.TextBox()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.txtTipologiaEBanca = New System.Windows.Forms.TextBox()
        Me.btnUscitaBanca = New System.Windows.Forms.Button()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.txtDescrContropUBanca = New System.Windows.Forms.TextBox()
        Me.txtCodContropUBanca = New System.Windows.Forms.TextBox()
        Me.txtTipologiaUBanca = New System.Windows.Forms.TextBox()
        Me.btnEntrataBanca = New System.Windows.Forms.Button()
        Me.txtCodContropEBanca = New System.Windows.Forms.TextBox()
        Me.txtDescrContropEBanca = New System.Windows.Forms.TextBox()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.txtIDContoVendite = New System.Windows.Forms.TextBox()
        Me.txtIDContoAcq = New System.Windows.Forms.TextBox()
        Me.txtIDContoServizi = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.txtDescrContropVMerce = New System.Windows.Forms.TextBox()
        Me.txtCodVenditaMerci = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtDescrContropAcqMerce = New System.Windows.Forms.TextBox()
        Me.txtCodAcqMerci = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtCodVenditaServizi = New System.Windows.Forms.TextBox()
        Me.txtDescrContropServ = New System.Windows.Forms.TextBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.txtPathAllegatiDoc = New System.Windows.Forms.TextBox()
        Me.btnPathAllegatiDoc = New System.Windows.Forms.Button()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.opzParNoCopiaDoc = New System.Windows.Forms.RadioButton()
        Me.opzParPersonalizzDoc = New System.Windows.Forms.RadioButton()
        Me.opzParLocaleDoc = New System.Windows.Forms.RadioButton()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.btnParFattElettronica = New System.Windows.Forms.Button()
        Me.lnkPathFileFatturePA = New System.Windows.Forms.LinkLabel()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.opzModuloFattPA = New System.Windows.Forms.CheckBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.chkLineeDescrInclusione = New System.Windows.Forms.CheckBox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.txtRitAcconto = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.opzPrzEScAssociati = New System.Windows.Forms.RadioButton()
        Me.opzPrzListinoEScNominativo = New System.Windows.Forms.RadioButton()
        Me.opzUltimoPrezzoCliente = New System.Windows.Forms.RadioButton()
        Me.chkAvvisaQtaInseritainferioreColle = New System.Windows.Forms.CheckBox()
        Me.cmbNumDecimaliSconti = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmbNumDecimaliColli = New System.Windows.Forms.ComboBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.txtFormattazTotDoc = New System.Windows.Forms.TextBox()
        Me.txtFormattazPrezzo = New System.Windows.Forms.TextBox()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.cmbValuta = New System.Windows.Forms.ComboBox()
        Me.opzCentriDiCosto = New System.Windows.Forms.CheckBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.opzEcoContributo = New System.Windows.Forms.CheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.opzIvaPerCassa = New System.Windows.Forms.CheckBox()
        Me.opzAvvisaQtaInferiore = New System.Windows.Forms.CheckBox()
        Me.cmbNumDecTotDoc = New System.Windows.Forms.ComboBox()
        Me.txtPercorsoFilePDF = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnSalvaPathPDF = New System.Windows.Forms.Button()
        Me.cmbNumDecPrezzi = New System.Windows.Forms.ComboBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.cmbNumDecimaliQta = New System.Windows.Forms.ComboBox()
        Me.panAvvioProgramma = New System.Windows.Forms.Panel()
        Me.lnlPathFileUtente = New System.Windows.Forms.LinkLabel()
        Me.opzAvvisaScadenze = New System.Windows.Forms.CheckBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtNumGGPreavvScad = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.opzLogin = New System.Windows.Forms.CheckBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.opzCodFiscaleObbligatorio = New System.Windows.Forms.CheckBox()
        Me.opzPivaObbligatorio = New System.Windows.Forms.CheckBox()
        Me.TabPagamentiPredefVb = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkMaxGestPagamenti = New System.Windows.Forms.CheckBox()
        Me.chkMaxArchivioDoc = New System.Windows.Forms.CheckBox()
        Me.chkMaxInventario = New System.Windows.Forms.CheckBox()
        Me.chkMaxMovimentiArticoli = New System.Windows.Forms.CheckBox()
        Me.chkMaxElencoArticoli = New System.Windows.Forms.CheckBox()
        Me.chkMaxRicercaArticoli = New System.Windows.Forms.CheckBox()
        Me.chkMaxDocAcquisti = New System.Windows.Forms.CheckBox()
        Me.chkMaxDocVendita = New System.Windows.Forms.CheckBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.lnk_ColPredefDgDoc = New System.Windows.Forms.LinkLabel()
        Me.dgTestDoc = New System.Windows.Forms.DataGridView()
        Me.colonna1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colonna2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colonna3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lnkColoreSfondoRighe = New System.Windows.Forms.LinkLabel()
        Me.lnkColoreSfondoDoc = New System.Windows.Forms.LinkLabel()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.lnkCancModPagPredef4 = New System.Windows.Forms.LinkLabel()
        Me.lnkCancModPagPredef3 = New System.Windows.Forms.LinkLabel()
        Me.lnkCancModPagPredef2 = New System.Windows.Forms.LinkLabel()
        Me.lnkCancModPagPredef1 = New System.Windows.Forms.LinkLabel()
        Me.txtIDModPag4 = New System.Windows.Forms.TextBox()
        Me.txtIDModPag3 = New System.Windows.Forms.TextBox()
        Me.txtIDModPag2 = New System.Windows.Forms.TextBox()
        Me.txtIDModPag1 = New System.Windows.Forms.TextBox()
        Me.txtDescrBtn4ModPagVB = New System.Windows.Forms.TextBox()
        Me.btnModPagPredef4 = New System.Windows.Forms.Button()
        Me.txtDescrBtn3ModPagVB = New System.Windows.Forms.TextBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.btnModPagPredef3 = New System.Windows.Forms.Button()
        Me.txtDescrBtn2ModPagVB = New System.Windows.Forms.TextBox()
        Me.btnModPagPredef2 = New System.Windows.Forms.Button()
        Me.txtDescrBtn1ModPagVB = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.btnModPagPredef1 = New System.Windows.Forms.Button()
        Me.TabBarcode = New System.Windows.Forms.TabPage()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnGestioneBarcodeDuplicati = New System.Windows.Forms.Button()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.chkInsRapidoBarcodeInDOc = New System.Windows.Forms.CheckBox()
        Me.lblSoloNumeri = New System.Windows.Forms.Label()
        Me.panSpecBarcode = New System.Windows.Forms.Panel()
        Me.lblInfoBarcode = New System.Windows.Forms.Label()
        Me.imgBarcode = New System.Windows.Forms.PictureBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.cmbTipoBarcode = New System.Windows.Forms.ComboBox()
        Me.lblBarcodeBase = New System.Windows.Forms.Label()
        Me.txtBarcodePartenza = New System.Windows.Forms.TextBox()
        Me.opzBarcodeAutom = New System.Windows.Forms.CheckBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.TabAnagrafica = New System.Windows.Forms.TabPage()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.txtBanca = New System.Windows.Forms.TextBox()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.txtCodIBAN = New System.Windows.Forms.TextBox()
        Me.btnBanca = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtCodAzienda = New System.Windows.Forms.TextBox()
        Me.btnImpostaFattElett = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtCapitaleSociale = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtAmministratore = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtAttività = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPIVA = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtNumCCIAA = New System.Windows.Forms.TextBox()
        Me.lblCF = New System.Windows.Forms.Label()
        Me.txtCF = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtFax_Sede2 = New System.Windows.Forms.TextBox()
        Me.txtTelefono_Sede2 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtProvincia_Sede2 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtCittà_Sede2 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtCap_Sede2 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtIndirizzo_Sede2 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtFax_Sede1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtTelefono_Sede1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtProvincia_Sede1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtCittà_Sede1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCAP_Sede1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtIndirizzo_Sede1 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnDelImage = New System.Windows.Forms.Button()
        Me.txtNomeFileLogo = New System.Windows.Forms.TextBox()
        Me.btnApriFile = New System.Windows.Forms.Button()
        Me.opzCopiaLogoLocale = New System.Windows.Forms.CheckBox()
        Me.imgLogo = New System.Windows.Forms.PictureBox()
        Me.txtPathFIleLogo = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnNazioneD2 = New System.Windows.Forms.Button()
        Me.btnConfigurazione = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtPEC = New System.Windows.Forms.TextBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtTelefono2 = New System.Windows.Forms.TextBox()
        Me.txtCodNazione = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtSitoWeb = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtNazione = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTelefono1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPr = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCittà = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCAP = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtIndirizzo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtRagSociale = New System.Windows.Forms.TextBox()
        Me.TabPannelloImpostazioni = New System.Windows.Forms.TabControl()
        Me.TabImpostazioniDoc = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabDoc = New System.Windows.Forms.TabPage()
        Me.dgElencoDoc = New System.Windows.Forms.DataGridView()
        Me.col_IDTipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.btnSaveLayout = New System.Windows.Forms.Button()
        Me.cmbLayoutPrint = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.chkStessaNumerazFatture = New System.Windows.Forms.CheckBox()
        Me.chkNascondiLogoEIntestazione = New System.Windows.Forms.CheckBox()
        Me.PanGestIntestazDoc = New System.Windows.Forms.Panel()
        Me.txtIntestazioneDocStampa = New System.Windows.Forms.TextBox()
        Me.lblIntestDocStampa = New System.Windows.Forms.Label()
        Me.lnk_ImpPredefIntestazione = New System.Windows.Forms.LinkLabel()
        Me.chkModalitàTouch = New System.Windows.Forms.CheckBox()
        Me.PanGestIntestazDocFatture = New System.Windows.Forms.Panel()
        Me.lnk_ImpPredefIntestazioneFatture = New System.Windows.Forms.LinkLabel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.chkIntestFattAcc = New System.Windows.Forms.RadioButton()
        Me.chkIntestFattImm = New System.Windows.Forms.RadioButton()
        Me.txtIntestazDocFatture = New System.Windows.Forms.TextBox()
        Me.chkStampaPrevDC = New System.Windows.Forms.CheckBox()
        Me.chkGenOrdineArtSottoscorta = New System.Windows.Forms.CheckBox()
        Me.chkStampaCodiceFornitore = New System.Windows.Forms.CheckBox()
        Me.opzOrdiniNoPrz = New System.Windows.Forms.CheckBox()
        Me.chkSalvaModifDocSenzaConferma = New System.Windows.Forms.CheckBox()
        Me.opzVisColNumColli = New System.Windows.Forms.CheckBox()
        Me.lblListinoPredef = New System.Windows.Forms.Label()
        Me.btnGestReparti = New System.Windows.Forms.Button()
        Me.pan_RegCassa = New System.Windows.Forms.Panel()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.txtIDCassa = New System.Windows.Forms.TextBox()
        Me.cmbModRegCassa = New System.Windows.Forms.ComboBox()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.cmbPortaCom = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtCodAttivazioneECR = New System.Windows.Forms.TextBox()
        Me.txtPercorsoECR = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btnPathFileScontrino = New System.Windows.Forms.Button()
        Me.chk_AggPrzAcq = New System.Windows.Forms.CheckBox()
        Me.opzMOstraSkInteroVB = New System.Windows.Forms.CheckBox()
        Me.lnkCancPagPredVB = New System.Windows.Forms.LinkLabel()
        Me.btnPagPredefVB = New System.Windows.Forms.Button()
        Me.lblPagPredefVB = New System.Windows.Forms.Label()
        Me.cmbPagPredefVB = New System.Windows.Forms.ComboBox()
        Me.opzNascondiDataProdLotto = New System.Windows.Forms.CheckBox()
        Me.opzNascondiDataScadLotto = New System.Windows.Forms.CheckBox()
        Me.pan_opzRegFattFornitore = New System.Windows.Forms.Panel()
        Me.opzPrezziEScontiAcqDaFattura = New System.Windows.Forms.RadioButton()
        Me.opzPrezziEScontiAcqDaMovimenti = New System.Windows.Forms.RadioButton()
        Me.opzPrezziEScontiAcqDaAnagrafica = New System.Windows.Forms.RadioButton()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.del_noteAggiuntive = New System.Windows.Forms.LinkLabel()
        Me.bitNonVisTotIvatiInStampa = New System.Windows.Forms.CheckBox()
        Me.btnNoteGenerali = New System.Windows.Forms.Button()
        Me.txtNotePredefPiePagina = New System.Windows.Forms.TextBox()
        Me.lblInsNoteAggiuntive = New System.Windows.Forms.Label()
        Me.txtNoteGenPredef = New System.Windows.Forms.TextBox()
        Me.del_piePagina = New System.Windows.Forms.LinkLabel()
        Me.bitVisIntestazioneAzienda = New System.Windows.Forms.CheckBox()
        Me.cmbListinoPredef = New System.Windows.Forms.ComboBox()
        Me.btnNotePièDiPagina = New System.Windows.Forms.Button()
        Me.opzAttivaListinoPredFatt = New System.Windows.Forms.CheckBox()
        Me.opzVisPrzIvati = New System.Windows.Forms.CheckBox()
        Me.lblInsNotePiePagina = New System.Windows.Forms.Label()
        Me.txtNumFattPA = New System.Windows.Forms.TextBox()
        Me.btnNUmFattPA = New System.Windows.Forms.Button()
        Me.lblNUmFattPA = New System.Windows.Forms.Label()
        Me.btnNumerazDoc = New System.Windows.Forms.Button()
        Me.cmbNr2 = New System.Windows.Forms.ComboBox()
        Me.lblNumPredef = New System.Windows.Forms.Label()
        Me.TabParStampa = New System.Windows.Forms.TabPage()
        Me.btnDelLogoPiePagina = New System.Windows.Forms.Button()
        Me.btnLogoPiePagina = New System.Windows.Forms.Button()
        Me.FattAccEN = New System.Windows.Forms.CheckBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.lblAvvisoTipoReport = New System.Windows.Forms.Label()
        Me.opzStampaCodiceCliente = New System.Windows.Forms.CheckBox()
        Me.opzReportPredef = New System.Windows.Forms.RadioButton()
        Me.opzReportFattAccPA = New System.Windows.Forms.CheckBox()
        Me.opzReportPredefColCategoria = New System.Windows.Forms.RadioButton()
        Me.chkStampaDestinazione = New System.Windows.Forms.CheckBox()
        Me.frecciaMod1 = New System.Windows.Forms.Label()
        Me.opzReportConNoteEstese = New System.Windows.Forms.CheckBox()
        Me.frecciaMod2 = New System.Windows.Forms.Label()
        Me.txtRowsEnter = New System.Windows.Forms.TextBox()
        Me.opzStampaRatePagInFatt = New System.Windows.Forms.CheckBox()
        Me.opzPreventiviVenditaMod4 = New System.Windows.Forms.CheckBox()
        Me.opzModReport4 = New System.Windows.Forms.RadioButton()
        Me.opzOrdiniVenditaMod4 = New System.Windows.Forms.CheckBox()
        Me.frecciaMod4 = New System.Windows.Forms.Label()
        Me.opzStampaCodiceAgente = New System.Windows.Forms.CheckBox()
        Me.opzDDTMod4 = New System.Windows.Forms.CheckBox()
        Me.lblInfoLogopiePagina = New System.Windows.Forms.Label()
        Me.txtPathLogoPiePagina = New System.Windows.Forms.TextBox()
        Me.imgLogoPieModRep4 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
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
        Me.TabellaCodiciIvaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.TabellaCodiciIvaTableAdapter = New GalsaNor.DataSet1TableAdapters.TabellaCodiciIvaTableAdapter()
        Me.Panel2.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.TabImpostazioneListini.SuspendLayout()
        Me.PanArrotondaPrezzi.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.dgListiniPrezzi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabImpostazioni.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabParametriArticoli.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.TabParametrigenerali.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.panAvvioProgramma.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.TabPagamentiPredefVb.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        CType(Me.dgTestDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        Me.TabBarcode.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.panSpecBarcode.SuspendLayout()
        CType(Me.imgBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabAnagrafica.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabPannelloImpostazioni.SuspendLayout()
        Me.TabImpostazioniDoc.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabDoc.SuspendLayout()
        CType(Me.dgElencoDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.PanGestIntestazDoc.SuspendLayout()
        Me.PanGestIntestazDocFatture.SuspendLayout()
        Me.pan_RegCassa.SuspendLayout()
        Me.pan_opzRegFattFornitore.SuspendLayout()
        Me.TabParStampa.SuspendLayout()
        CType(Me.imgLogoPieModRep4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabellaCodiciIvaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnHelp)
        Me.Panel2.Controls.Add(Me.Label165)
        Me.Panel2.Controls.Add(Me.txtIDParametri)
        Me.Panel2.Controls.Add(Me.btnSalva)
        Me.Panel2.Controls.Add(Me.Cancel_Button)
        Me.Panel2.Controls.Add(Me.Label117)
        Me.Panel2.Controls.Add(Me.txtIDAzienda)
        Me.Panel2.Location = New System.Drawing.Point(4, 663)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(988, 50)
        Me.Panel2.TabIndex = 4
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.Color.GhostWhite
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnHelp.ForeColor = System.Drawing.Color.Black
        Me.btnHelp.Image = My.Resources.Resources.w10_user_manual_32px
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.Location = New System.Drawing.Point(0, 3)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(77, 44)
        Me.btnHelp.TabIndex = 904
        Me.btnHelp.Text = "Help"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(396, 11)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(66, 13)
        Me.Label165.TabIndex = 897
        Me.Label165.Text = "IDParametri"
        Me.Label165.Visible = False
        '
        'txtIDParametri
        '
        Me.txtIDParametri.Location = New System.Drawing.Point(464, 8)
        Me.txtIDParametri.Name = "txtIDParametri"
        Me.txtIDParametri.Size = New System.Drawing.Size(19, 22)
        Me.txtIDParametri.TabIndex = 896
        Me.txtIDParametri.Visible = False
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalva.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalva.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnSalva.ForeColor = System.Drawing.Color.Black
        Me.btnSalva.Image = My.Resources.Resources.w10_save_close_32px
        Me.btnSalva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalva.Location = New System.Drawing.Point(764, 3)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(110, 44)
        Me.btnSalva.TabIndex = 895
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalva.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.Image = My.Resources.Resources.win10_exit_32px
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(874, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(110, 44)
        Me.Cancel_Button.TabIndex = 892
        Me.Cancel_Button.Text = "Chiudi"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(201, 11)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(128, 15)
        Me.Label117.TabIndex = 23
        Me.Label117.Text = "Cod. Autom. Azienda :"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label117.Visible = False
        '
        'txtIDAzienda
        '
        Me.txtIDAzienda.AcceptsReturn = True
        Me.txtIDAzienda.AcceptsTab = True
        Me.txtIDAzienda.BackColor = System.Drawing.SystemColors.Info
        Me.txtIDAzienda.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDAzienda.Location = New System.Drawing.Point(335, 9)
        Me.txtIDAzienda.Name = "txtIDAzienda"
        Me.txtIDAzienda.ReadOnly = True
        Me.txtIDAzienda.Size = New System.Drawing.Size(38, 22)
        Me.txtIDAzienda.TabIndex = 22
        Me.txtIDAzienda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDAzienda.Visible = False
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.SystemColors.Control
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.opzUpdCodArtInMov)
        Me.Panel33.Controls.Add(Me.chkCodArticoloUgualeBarcode)
        Me.Panel33.Controls.Add(Me.Label45)
        Me.Panel33.Location = New System.Drawing.Point(452, 319)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(502, 76)
        Me.Panel33.TabIndex = 746
        '
        'opzUpdCodArtInMov
        '
        Me.opzUpdCodArtInMov.AutoSize = True
        Me.opzUpdCodArtInMov.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUpdCodArtInMov.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzUpdCodArtInMov.Location = New System.Drawing.Point(11, 54)
        Me.opzUpdCodArtInMov.Name = "opzUpdCodArtInMov"
        Me.opzUpdCodArtInMov.Size = New System.Drawing.Size(300, 17)
        Me.opzUpdCodArtInMov.TabIndex = 723
        Me.opzUpdCodArtInMov.Text = "Aggiorna il codice articolo nei movimenti se cambiato"
        Me.opzUpdCodArtInMov.UseVisualStyleBackColor = True
        '
        'chkCodArticoloUgualeBarcode
        '
        Me.chkCodArticoloUgualeBarcode.AutoSize = True
        Me.chkCodArticoloUgualeBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkCodArticoloUgualeBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkCodArticoloUgualeBarcode.Location = New System.Drawing.Point(11, 27)
        Me.chkCodArticoloUgualeBarcode.Name = "chkCodArticoloUgualeBarcode"
        Me.chkCodArticoloUgualeBarcode.Size = New System.Drawing.Size(282, 17)
        Me.chkCodArticoloUgualeBarcode.TabIndex = 722
        Me.chkCodArticoloUgualeBarcode.Text = "Codice articolo uguale al codice a barre generato."
        Me.chkCodArticoloUgualeBarcode.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label45.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label45.Location = New System.Drawing.Point(8, 5)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(155, 13)
        Me.Label45.TabIndex = 719
        Me.Label45.Text = "Impostazioni codice  Articolo"
        Me.Label45.Visible = False
        '
        'TabImpostazioneListini
        '
        Me.TabImpostazioneListini.BackColor = System.Drawing.SystemColors.Control
        Me.TabImpostazioneListini.Controls.Add(Me.PanArrotondaPrezzi)
        Me.TabImpostazioneListini.Controls.Add(Me.txtValoreCella)
        Me.TabImpostazioneListini.Controls.Add(Me.Label88)
        Me.TabImpostazioneListini.Controls.Add(Me.Label36)
        Me.TabImpostazioneListini.Controls.Add(Me.Panel7)
        Me.TabImpostazioneListini.Location = New System.Drawing.Point(4, 44)
        Me.TabImpostazioneListini.Name = "TabImpostazioneListini"
        Me.TabImpostazioneListini.Padding = New System.Windows.Forms.Padding(3)
        Me.TabImpostazioneListini.Size = New System.Drawing.Size(979, 615)
        Me.TabImpostazioneListini.TabIndex = 5
        Me.TabImpostazioneListini.Text = "IMPOSTAZIONI LISTINI"
        '
        'PanArrotondaPrezzi
        '
        Me.PanArrotondaPrezzi.BackColor = System.Drawing.SystemColors.Info
        Me.PanArrotondaPrezzi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanArrotondaPrezzi.Controls.Add(Me.chkArrotondaPrzListini)
        Me.PanArrotondaPrezzi.Location = New System.Drawing.Point(807, 30)
        Me.PanArrotondaPrezzi.Name = "PanArrotondaPrezzi"
        Me.PanArrotondaPrezzi.Size = New System.Drawing.Size(153, 39)
        Me.PanArrotondaPrezzi.TabIndex = 820
        '
        'chkArrotondaPrzListini
        '
        Me.chkArrotondaPrzListini.AutoSize = True
        Me.chkArrotondaPrzListini.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkArrotondaPrzListini.Location = New System.Drawing.Point(28, 11)
        Me.chkArrotondaPrzListini.Name = "chkArrotondaPrzListini"
        Me.chkArrotondaPrzListini.Size = New System.Drawing.Size(111, 17)
        Me.chkArrotondaPrzListini.TabIndex = 819
        Me.chkArrotondaPrzListini.Text = "Arrotonda PrezzI"
        Me.chkArrotondaPrzListini.UseVisualStyleBackColor = True
        '
        'txtValoreCella
        '
        Me.txtValoreCella.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtValoreCella.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtValoreCella.Location = New System.Drawing.Point(526, 475)
        Me.txtValoreCella.Name = "txtValoreCella"
        Me.txtValoreCella.Size = New System.Drawing.Size(86, 22)
        Me.txtValoreCella.TabIndex = 705
        Me.txtValoreCella.Visible = False
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label88.Location = New System.Drawing.Point(6, 30)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(353, 21)
        Me.Label88.TabIndex = 585
        Me.Label88.Text = "Impostazione di base dei listini per tutti i  prodotti"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.Info
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label36.Location = New System.Drawing.Point(23, 423)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(695, 49)
        Me.Label36.TabIndex = 584
        Me.Label36.Text = resources.GetString("Label36.Text")
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.dgListiniPrezzi)
        Me.Panel7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel7.Location = New System.Drawing.Point(6, 82)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(954, 314)
        Me.Panel7.TabIndex = 3
        '
        'dgListiniPrezzi
        '
        Me.dgListiniPrezzi.AllowUserToAddRows = False
        Me.dgListiniPrezzi.AllowUserToDeleteRows = False
        Me.dgListiniPrezzi.AllowUserToResizeRows = False
        Me.dgListiniPrezzi.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgListiniPrezzi.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgListiniPrezzi.ColumnHeadersHeight = 45
        Me.dgListiniPrezzi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgListiniPrezzi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDListino, Me.Listino, Me.opzPrzBaseSelezionato, Me.opzAggAutomDaPrzBase, Me.PrezzoBase, Me.IDPrzBase, Me.abilitato, Me.nCol_associaAliqIva, Me.nCol_IDCodIvaAssociata, Me.nCol_DescrIvaAssociata, Me.col_ricarico, Me.col_sconto})
        Me.dgListiniPrezzi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgListiniPrezzi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgListiniPrezzi.Location = New System.Drawing.Point(0, 0)
        Me.dgListiniPrezzi.MultiSelect = False
        Me.dgListiniPrezzi.Name = "dgListiniPrezzi"
        Me.dgListiniPrezzi.RowHeadersVisible = False
        Me.dgListiniPrezzi.RowHeadersWidth = 22
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgListiniPrezzi.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgListiniPrezzi.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dgListiniPrezzi.Size = New System.Drawing.Size(954, 314)
        Me.dgListiniPrezzi.TabIndex = 2
        '
        'IDListino
        '
        DataGridViewCellStyle2.NullValue = "0"
        Me.IDListino.DefaultCellStyle = DataGridViewCellStyle2
        Me.IDListino.HeaderText = "N."
        Me.IDListino.Name = "IDListino"
        Me.IDListino.ReadOnly = True
        Me.IDListino.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IDListino.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.IDListino.Width = 30
        '
        'Listino
        '
        Me.Listino.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Listino.HeaderText = "Nome Listino"
        Me.Listino.Name = "Listino"
        Me.Listino.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Listino.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'opzPrzBaseSelezionato
        '
        Me.opzPrzBaseSelezionato.HeaderText = "Prezzo Base Selezionato"
        Me.opzPrzBaseSelezionato.Name = "opzPrzBaseSelezionato"
        Me.opzPrzBaseSelezionato.Visible = False
        Me.opzPrzBaseSelezionato.Width = 80
        '
        'opzAggAutomDaPrzBase
        '
        Me.opzAggAutomDaPrzBase.HeaderText = "Aggiorna ad ogni modifica del Prezzo di partenza"
        Me.opzAggAutomDaPrzBase.Name = "opzAggAutomDaPrzBase"
        Me.opzAggAutomDaPrzBase.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.opzAggAutomDaPrzBase.Width = 140
        '
        'PrezzoBase
        '
        Me.PrezzoBase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrezzoBase.HeaderText = "Prezzo di partenza"
        Me.PrezzoBase.Name = "PrezzoBase"
        Me.PrezzoBase.Width = 150
        '
        'IDPrzBase
        '
        Me.IDPrzBase.HeaderText = "ID Prz Base"
        Me.IDPrzBase.Name = "IDPrzBase"
        Me.IDPrzBase.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.IDPrzBase.Visible = False
        Me.IDPrzBase.Width = 50
        '
        'abilitato
        '
        Me.abilitato.FalseValue = "0"
        Me.abilitato.HeaderText = "Listino Abilitato"
        Me.abilitato.Name = "abilitato"
        Me.abilitato.ReadOnly = True
        Me.abilitato.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.abilitato.TrueValue = "1"
        Me.abilitato.Width = 70
        '
        'nCol_associaAliqIva
        '
        Me.nCol_associaAliqIva.HeaderText = "Associa aliquota iva"
        Me.nCol_associaAliqIva.Name = "nCol_associaAliqIva"
        Me.nCol_associaAliqIva.ReadOnly = True
        Me.nCol_associaAliqIva.Width = 70
        '
        'nCol_IDCodIvaAssociata
        '
        DataGridViewCellStyle1.NullValue = "Non associato"
        Me.nCol_IDCodIvaAssociata.DefaultCellStyle = DataGridViewCellStyle1
        Me.nCol_IDCodIvaAssociata.HeaderText = "ID Aliquota Associata"
        Me.nCol_IDCodIvaAssociata.Name = "nCol_IDCodIvaAssociata"
        Me.nCol_IDCodIvaAssociata.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.nCol_IDCodIvaAssociata.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.nCol_IDCodIvaAssociata.Visible = False
        Me.nCol_IDCodIvaAssociata.Width = 140
        '
        'nCol_DescrIvaAssociata
        '
        Me.nCol_DescrIvaAssociata.HeaderText = "Aliquota Associata"
        Me.nCol_DescrIvaAssociata.Name = "nCol_DescrIvaAssociata"
        Me.nCol_DescrIvaAssociata.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.nCol_DescrIvaAssociata.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.nCol_DescrIvaAssociata.Width = 140
        '
        'col_ricarico
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.col_ricarico.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_ricarico.HeaderText = "Ricarico"
        Me.col_ricarico.Name = "col_ricarico"
        Me.col_ricarico.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_ricarico.Width = 50
        '
        'col_sconto
        '
        DataGridViewCellStyle4.Format = "N1"
        DataGridViewCellStyle4.NullValue = "0"
        Me.col_sconto.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_sconto.HeaderText = "Sconto"
        Me.col_sconto.Name = "col_sconto"
        Me.col_sconto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_sconto.Width = 50
        '
        'TabImpostazioni
        '
        Me.TabImpostazioni.BackColor = System.Drawing.Color.GhostWhite
        Me.TabImpostazioni.Controls.Add(Me.TabControl1)
        Me.TabImpostazioni.Location = New System.Drawing.Point(4, 44)
        Me.TabImpostazioni.Name = "TabImpostazioni"
        Me.TabImpostazioni.Padding = New System.Windows.Forms.Padding(3)
        Me.TabImpostazioni.Size = New System.Drawing.Size(979, 615)
        Me.TabImpostazioni.TabIndex = 2
        Me.TabImpostazioni.Text = "IMPOSTAZIONI GENERALI"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabParametriArticoli)
        Me.TabControl1.Controls.Add(Me.TabParametrigenerali)
        Me.TabControl1.Controls.Add(Me.TabPagamentiPredefVb)
        Me.TabControl1.Controls.Add(Me.TabBarcode)
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(968, 603)
        Me.TabControl1.TabIndex = 620
        '
        'TabParametriArticoli
        '
        Me.TabParametriArticoli.BackColor = System.Drawing.Color.LightGray
        Me.TabParametriArticoli.Controls.Add(Me.Panel33)
        Me.TabParametriArticoli.Controls.Add(Me.Panel32)
        Me.TabParametriArticoli.Controls.Add(Me.Panel30)
        Me.TabParametriArticoli.Controls.Add(Me.Panel28)
        Me.TabParametriArticoli.Controls.Add(Me.Panel27)
        Me.TabParametriArticoli.Controls.Add(Me.Panel26)
        Me.TabParametriArticoli.Controls.Add(Me.Panel5)
        Me.TabParametriArticoli.Controls.Add(Me.Panel9)
        Me.TabParametriArticoli.Controls.Add(Me.Panel12)
        Me.TabParametriArticoli.Controls.Add(Me.Panel14)
        Me.TabParametriArticoli.Controls.Add(Me.Panel13)
        Me.TabParametriArticoli.Location = New System.Drawing.Point(4, 22)
        Me.TabParametriArticoli.Name = "TabParametriArticoli"
        Me.TabParametriArticoli.Padding = New System.Windows.Forms.Padding(3)
        Me.TabParametriArticoli.Size = New System.Drawing.Size(960, 577)
        Me.TabParametriArticoli.TabIndex = 0
        Me.TabParametriArticoli.Text = "Parametri Articoli"
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.SystemColors.Control
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.opzCaricoRapArtConSeriale)
        Me.Panel32.Controls.Add(Me.Label136)
        Me.Panel32.Controls.Add(Me.lnkImpostaBarcodeSeriale)
        Me.Panel32.Location = New System.Drawing.Point(452, 239)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(502, 76)
        Me.Panel32.TabIndex = 745
        '
        'opzCaricoRapArtConSeriale
        '
        Me.opzCaricoRapArtConSeriale.AutoSize = True
        Me.opzCaricoRapArtConSeriale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCaricoRapArtConSeriale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCaricoRapArtConSeriale.Location = New System.Drawing.Point(20, 29)
        Me.opzCaricoRapArtConSeriale.Name = "opzCaricoRapArtConSeriale"
        Me.opzCaricoRapArtConSeriale.Size = New System.Drawing.Size(321, 17)
        Me.opzCaricoRapArtConSeriale.TabIndex = 720
        Me.opzCaricoRapArtConSeriale.Text = "Gestione Carico\Scarico attraverso codice a barre GS1-128"
        Me.opzCaricoRapArtConSeriale.UseVisualStyleBackColor = True
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label136.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label136.Location = New System.Drawing.Point(8, 5)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(198, 13)
        Me.Label136.TabIndex = 719
        Me.Label136.Text = "Articoli con seriali - Barcode GS1-128 "
        '
        'lnkImpostaBarcodeSeriale
        '
        Me.lnkImpostaBarcodeSeriale.AutoSize = True
        Me.lnkImpostaBarcodeSeriale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkImpostaBarcodeSeriale.Location = New System.Drawing.Point(343, 2)
        Me.lnkImpostaBarcodeSeriale.Name = "lnkImpostaBarcodeSeriale"
        Me.lnkImpostaBarcodeSeriale.Size = New System.Drawing.Size(100, 13)
        Me.lnkImpostaBarcodeSeriale.TabIndex = 744
        Me.lnkImpostaBarcodeSeriale.TabStop = True
        Me.lnkImpostaBarcodeSeriale.Text = "Imposta parametri"
        Me.lnkImpostaBarcodeSeriale.Visible = False
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.SystemColors.Control
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.btnFidelityCard)
        Me.Panel30.Controls.Add(Me.chkTesseraPunti)
        Me.Panel30.Controls.Add(Me.chkMostraImpostazProdottiCombinati)
        Me.Panel30.Location = New System.Drawing.Point(6, 482)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(440, 89)
        Me.Panel30.TabIndex = 741
        '
        'btnFidelityCard
        '
        Me.btnFidelityCard.BackColor = System.Drawing.Color.GhostWhite
        Me.btnFidelityCard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFidelityCard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFidelityCard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFidelityCard.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnFidelityCard.ForeColor = System.Drawing.Color.Black
        Me.btnFidelityCard.Image = My.Resources.Resources.w10_settings_22px
        Me.btnFidelityCard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFidelityCard.Location = New System.Drawing.Point(193, 52)
        Me.btnFidelityCard.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnFidelityCard.Name = "btnFidelityCard"
        Me.btnFidelityCard.Size = New System.Drawing.Size(95, 26)
        Me.btnFidelityCard.TabIndex = 906
        Me.btnFidelityCard.TabStop = False
        Me.btnFidelityCard.Text = "Configura"
        Me.btnFidelityCard.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnFidelityCard.UseVisualStyleBackColor = False
        '
        'chkTesseraPunti
        '
        Me.chkTesseraPunti.AutoSize = True
        Me.chkTesseraPunti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkTesseraPunti.Location = New System.Drawing.Point(9, 57)
        Me.chkTesseraPunti.Name = "chkTesseraPunti"
        Me.chkTesseraPunti.Size = New System.Drawing.Size(178, 17)
        Me.chkTesseraPunti.TabIndex = 905
        Me.chkTesseraPunti.Text = "Abilita funzione Tessera punti"
        Me.chkTesseraPunti.UseVisualStyleBackColor = True
        '
        'chkMostraImpostazProdottiCombinati
        '
        Me.chkMostraImpostazProdottiCombinati.AutoSize = True
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()

    End Sub

End Class
