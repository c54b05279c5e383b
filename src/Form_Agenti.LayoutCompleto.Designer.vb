Partial Class Form_Agenti

    ''' <summary>
    ''' Creates the controls the other parts of Form_Agenti declare and lays out those the code uses:
    ''' the search bar on top, the buttons at the bottom and the tab pages in between.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnSelElenco = New System.Windows.Forms.Button()
        Me.btnView = New System.Windows.Forms.Button()
        Me.btnCategProvv = New System.Windows.Forms.Button()
        Me.btnApriDettCondizioni = New System.Windows.Forms.Button()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.btnAggiungiAlDoc = New System.Windows.Forms.Button()
        Me.TotaleImponibileDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleIVADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleIvatoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDocumentoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtCodFiscale = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lblErrPiva = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TabStatistica = New System.Windows.Forms.TabPage()
        Me.gruppoFiltraVendite = New System.Windows.Forms.GroupBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.dteDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.opzFiltraXDate = New System.Windows.Forms.RadioButton()
        Me.opzMeseCorrente = New System.Windows.Forms.RadioButton()
        Me.opzGiornoCorr = New System.Windows.Forms.RadioButton()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtDescrArticolo = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.dgVendite = New System.Windows.Forms.DataGridView()
        Me.panVenduto = New System.Windows.Forms.Panel()
        Me.txtTotImpVend = New System.Windows.Forms.TextBox()
        Me.txtTotvenduto = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.IDFornitoreDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SocietàFDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumSecDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDPagamentoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDModPagamentoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizionePagamentoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataRataDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoRataDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaldatoDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.EntrataDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.UscitaDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneDocDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.IDFatturaDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroDocumentoDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoDocumentoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDClienteDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RagSocialeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lnkAnnullaBanca = New System.Windows.Forms.LinkLabel()
        Me.cmbBanca = New System.Windows.Forms.ComboBox()
        Me.btnBanca = New System.Windows.Forms.Button()
        Me.txtBIC = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblRicerca = New System.Windows.Forms.Label()
        Me.btnElencoComuni = New System.Windows.Forms.Button()
        Me.txtNazione = New System.Windows.Forms.TextBox()
        Me.txtCittà = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbTipologiaSoggetto = New System.Windows.Forms.ComboBox()
        Me.groupPersonaFisica = New System.Windows.Forms.GroupBox()
        Me.btnLuogoDiNascita = New System.Windows.Forms.Button()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.txtCognome = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cmbStatoCivile = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.dteDataDiNascita = New System.Windows.Forms.DateTimePicker()
        Me.txtDataNascita = New System.Windows.Forms.MaskedTextBox()
        Me.cmbNaturaGiuridica = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.LinkRicavaCF = New System.Windows.Forms.LinkLabel()
        Me.TabProvvigioni = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtProvviggione = New System.Windows.Forms.TextBox()
        Me.TabElencoProvvigioni = New System.Windows.Forms.TabPage()
        Me.txtTotProvvigione = New System.Windows.Forms.TextBox()
        Me.txtTotaleFatturato = New System.Windows.Forms.TextBox()
        Me.lvlVTot = New System.Windows.Forms.Label()
        Me.btnLiquida = New System.Windows.Forms.Button()
        Me.dgElencoProvv = New System.Windows.Forms.DataGridView()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtPersDiRiferimento = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.dgElencoDoc = New System.Windows.Forms.DataGridView()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblNumRec = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtLuogoDiNascita = New System.Windows.Forms.TextBox()
        Me.grpcampinascosti = New System.Windows.Forms.Panel()
        Me.txtIDListino = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtIDVettore = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.txtIDPorto = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txtIDSpedizione = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtIDAgenteAssoc = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtFidelizzazione = New System.Windows.Forms.TextBox()
        Me.CmbSelezionaIva = New System.Windows.Forms.ComboBox()
        Me.opzSelezionaIVA = New System.Windows.Forms.CheckBox()
        Me.btnDescIVA = New System.Windows.Forms.Button()
        Me.txtIDDestinazPredef = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.opzFornitore = New System.Windows.Forms.CheckBox()
        Me.opzCliente = New System.Windows.Forms.CheckBox()
        Me.txtCreditoIniz_Scoperto = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtScontoDoc = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.cbdisabilita = New System.Windows.Forms.CheckBox()
        Me.txtDescrCategProvv = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtCodCategProvv = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.lnkEliminaCatProvv = New System.Windows.Forms.LinkLabel()
        Me.grProvv1 = New System.Windows.Forms.GroupBox()
        Me.grProvv2 = New System.Windows.Forms.GroupBox()
        Me.btnSelCalcProvvFissa = New System.Windows.Forms.Button()
        Me.btnSelProvvPerCateg = New System.Windows.Forms.Button()
        Me.grProvv3 = New System.Windows.Forms.GroupBox()
        Me.btnSelCalcProvvSuArt = New System.Windows.Forms.Button()
        Me.dgProvvSuArticoli = New System.Windows.Forms.DataGridView()
        Me.cmbDescrArticolo = New System.Windows.Forms.ComboBox()
        Me.txtIDArticolo = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtPercProvvSuArt = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnSelArticoli = New System.Windows.Forms.Button()
        Me.txtTipoCalcoloProvv = New System.Windows.Forms.TextBox()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAgente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.percProvv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Elimina = New System.Windows.Forms.DataGridViewImageColumn()
        Me.IDElencoProvv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAgente_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Agente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Documento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotDocIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotIvaDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotImpDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotProvvigione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PerProvvsuDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProvvLiquidata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataLiquidazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblErrCF = New System.Windows.Forms.Label()
        Me.txtPosRec = New System.Windows.Forms.TextBox()
        Me.IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneDoc = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.DataFattura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnnoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleImponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleIVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDMovArticoli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArticolo_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDcategorie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataOperazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArticolo_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Caricato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoUnitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Causale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDRegistro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocumento_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArtAssemblato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDUtente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAliqIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AliqIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panPulsanti = New System.Windows.Forms.Panel()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnNuovoF = New System.Windows.Forms.Button()
        Me.btnCloseF = New System.Windows.Forms.Button()
        Me.btnRegistraF = New System.Windows.Forms.Button()
        Me.btnEliminaF = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtRicerca = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabAnagrafica = New System.Windows.Forms.TabPage()
        Me.txtIDAgente = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnStato = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtRifPersona = New System.Windows.Forms.TextBox()
        Me.txtCodAnagrafica = New System.Windows.Forms.TextBox()
        Me.txtCellulareF = New System.Windows.Forms.TextBox()
        Me.txtSitoWebF = New System.Windows.Forms.TextBox()
        Me.txtEmailF = New System.Windows.Forms.TextBox()
        Me.txtFaxF = New System.Windows.Forms.TextBox()
        Me.txtTelefonoF = New System.Windows.Forms.TextBox()
        Me.txtPrF = New System.Windows.Forms.TextBox()
        Me.txtCapF = New System.Windows.Forms.TextBox()
        Me.txtIndirizzoF = New System.Windows.Forms.TextBox()
        Me.txtPIVAF = New System.Windows.Forms.TextBox()
        Me.txtRagSocialeF = New System.Windows.Forms.TextBox()
        Me.TabInfo = New System.Windows.Forms.TabPage()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtScontoArt3 = New System.Windows.Forms.TextBox()
        Me.txtScontoArt2 = New System.Windows.Forms.TextBox()
        Me.txtScontoArt1 = New System.Windows.Forms.TextBox()
        Me.txtNoteGeneriche = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtIBAN = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtCCNum = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtCAB = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtABI = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtCIN = New System.Windows.Forms.TextBox()
        Me.TabDocumenti = New System.Windows.Forms.TabPage()
        Me.IDFatturaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroDocumentoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDFornitoreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataDocumentoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnnoDocumentoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1.SuspendLayout()
        Me.TabAnagrafica.SuspendLayout()
        Me.TabInfo.SuspendLayout()
        Me.TabProvvigioni.SuspendLayout()
        Me.TabElencoProvvigioni.SuspendLayout()
        Me.TabDocumenti.SuspendLayout()
        Me.TabStatistica.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.panPulsanti.SuspendLayout()
        Me.groupPersonaFisica.SuspendLayout()
        Me.panDateRicerca.SuspendLayout()
        CType(Me.dgElencoDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgElencoProvv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgProvvSuArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1000, 34)
        Me.Panel3.TabIndex = 0
        Me.lblRicerca.Location = New System.Drawing.Point(6, 6)
        Me.lblRicerca.Name = "lblRicerca"
        Me.lblRicerca.Size = New System.Drawing.Size(70, 23)
        Me.lblRicerca.Text = "Ricerca"
        Me.lblRicerca.TabIndex = 0
        Me.txtRicerca.Location = New System.Drawing.Point(82, 6)
        Me.txtRicerca.Name = "txtRicerca"
        Me.txtRicerca.Size = New System.Drawing.Size(200, 23)
        Me.txtRicerca.TabIndex = 1
        Me.btnSelElenco.Location = New System.Drawing.Point(288, 6)
        Me.btnSelElenco.Name = "btnSelElenco"
        Me.btnSelElenco.Size = New System.Drawing.Size(70, 23)
        Me.btnSelElenco.Text = "Elenco"
        Me.btnSelElenco.TabIndex = 2
        Me.btnFirst.Location = New System.Drawing.Point(364, 6)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(32, 23)
        Me.btnFirst.Text = "|<"
        Me.btnFirst.TabIndex = 3
        Me.btnPrevious.Location = New System.Drawing.Point(402, 6)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(32, 23)
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.TabIndex = 4
        Me.txtPosRec.Location = New System.Drawing.Point(440, 6)
        Me.txtPosRec.Name = "txtPosRec"
        Me.txtPosRec.Size = New System.Drawing.Size(60, 23)
        Me.txtPosRec.TabIndex = 5
        Me.btnNext.Location = New System.Drawing.Point(506, 6)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(32, 23)
        Me.btnNext.Text = ">"
        Me.btnNext.TabIndex = 6
        Me.btnLast.Location = New System.Drawing.Point(544, 6)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(32, 23)
        Me.btnLast.Text = ">|"
        Me.btnLast.TabIndex = 7
        Me.lblNumRec.Location = New System.Drawing.Point(582, 6)
        Me.lblNumRec.Name = "lblNumRec"
        Me.lblNumRec.Size = New System.Drawing.Size(150, 23)
        Me.lblNumRec.TabIndex = 8
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblRicerca, Me.txtRicerca, Me.btnSelElenco, Me.btnFirst, Me.btnPrevious, Me.txtPosRec, Me.btnNext, Me.btnLast, Me.lblNumRec})
        '
        'panPulsanti
        '
        Me.panPulsanti.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panPulsanti.Name = "panPulsanti"
        Me.panPulsanti.Size = New System.Drawing.Size(1000, 40)
        Me.panPulsanti.TabIndex = 2
        Me.btnNuovoF.Location = New System.Drawing.Point(6, 8)
        Me.btnNuovoF.Name = "btnNuovoF"
        Me.btnNuovoF.Size = New System.Drawing.Size(90, 25)
        Me.btnNuovoF.Text = "Nuovo"
        Me.btnNuovoF.TabIndex = 0
        Me.btnRegistraF.Location = New System.Drawing.Point(102, 8)
        Me.btnRegistraF.Name = "btnRegistraF"
        Me.btnRegistraF.Size = New System.Drawing.Size(90, 25)
        Me.btnRegistraF.Text = "Registra"
        Me.btnRegistraF.TabIndex = 1
        Me.btnEliminaF.Location = New System.Drawing.Point(198, 8)
        Me.btnEliminaF.Name = "btnEliminaF"
        Me.btnEliminaF.Size = New System.Drawing.Size(90, 25)
        Me.btnEliminaF.Text = "Elimina"
        Me.btnEliminaF.TabIndex = 2
        Me.btnStato.Location = New System.Drawing.Point(294, 8)
        Me.btnStato.Name = "btnStato"
        Me.btnStato.Size = New System.Drawing.Size(90, 25)
        Me.btnStato.Text = "Stato"
        Me.btnStato.TabIndex = 3
        Me.btnCloseF.Location = New System.Drawing.Point(390, 8)
        Me.btnCloseF.Name = "btnCloseF"
        Me.btnCloseF.Size = New System.Drawing.Size(90, 25)
        Me.btnCloseF.Text = "Chiudi"
        Me.btnCloseF.TabIndex = 4
        Me.btnHelp.Location = New System.Drawing.Point(486, 8)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(90, 25)
        Me.btnHelp.Text = "?"
        Me.btnHelp.TabIndex = 5
        Me.panPulsanti.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnNuovoF, Me.btnRegistraF, Me.btnEliminaF, Me.btnStato, Me.btnCloseF, Me.btnHelp})
        '
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.TabIndex = 1
        Me.TabControl1.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.TabAnagrafica, Me.TabInfo, Me.TabProvvigioni, Me.TabElencoProvvigioni, Me.TabDocumenti, Me.TabStatistica})
        '
        'TabAnagrafica
        '
        Me.TabAnagrafica.Name = "TabAnagrafica"
        Me.TabAnagrafica.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAnagrafica.TabIndex = 0
        Me.TabAnagrafica.Text = "Anagrafica"
        Me.TabAnagrafica.UseVisualStyleBackColor = True
        '
        'txtIDAgente
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(10, 13)
        Me.Label115.Name = "Label115"
        Me.Label115.Text = "ID"
        Me.txtIDAgente.Location = New System.Drawing.Point(115, 10)
        Me.txtIDAgente.Name = "txtIDAgente"
        Me.txtIDAgente.Size = New System.Drawing.Size(210, 20)
        Me.txtIDAgente.TabIndex = 0
        '
        'txtCodAnagrafica
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Codice"
        Me.txtCodAnagrafica.Location = New System.Drawing.Point(115, 38)
        Me.txtCodAnagrafica.Name = "txtCodAnagrafica"
        Me.txtCodAnagrafica.Size = New System.Drawing.Size(210, 20)
        Me.txtCodAnagrafica.TabIndex = 1
        '
        'cbdisabilita
        '
        Me.cbdisabilita.Location = New System.Drawing.Point(10, 66)
        Me.cbdisabilita.Name = "cbdisabilita"
        Me.cbdisabilita.Size = New System.Drawing.Size(120, 20)
        Me.cbdisabilita.Text = "Disabilitato"
        Me.cbdisabilita.TabIndex = 2
        '
        'cmbTipologiaSoggetto
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Tipologia"
        Me.cmbTipologiaSoggetto.Location = New System.Drawing.Point(115, 94)
        Me.cmbTipologiaSoggetto.Name = "cmbTipologiaSoggetto"
        Me.cmbTipologiaSoggetto.Size = New System.Drawing.Size(210, 21)
        Me.cmbTipologiaSoggetto.TabIndex = 3
        '
        'cmbNaturaGiuridica
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Natura giuridica"
        Me.cmbNaturaGiuridica.Location = New System.Drawing.Point(115, 123)
        Me.cmbNaturaGiuridica.Name = "cmbNaturaGiuridica"
        Me.cmbNaturaGiuridica.Size = New System.Drawing.Size(210, 21)
        Me.cmbNaturaGiuridica.TabIndex = 4
        '
        'txtRagSocialeF
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 155)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Rag. sociale"
        Me.txtRagSocialeF.Location = New System.Drawing.Point(115, 152)
        Me.txtRagSocialeF.Name = "txtRagSocialeF"
        Me.txtRagSocialeF.Size = New System.Drawing.Size(210, 20)
        Me.txtRagSocialeF.TabIndex = 5
        '
        'txtPIVAF
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 183)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "P. IVA"
        Me.txtPIVAF.Location = New System.Drawing.Point(115, 180)
        Me.txtPIVAF.Name = "txtPIVAF"
        Me.txtPIVAF.Size = New System.Drawing.Size(210, 20)
        Me.txtPIVAF.TabIndex = 6
        '
        'lblErrPiva
        '
        Me.lblErrPiva.Location = New System.Drawing.Point(10, 208)
        Me.lblErrPiva.Name = "lblErrPiva"
        Me.lblErrPiva.Size = New System.Drawing.Size(150, 15)
        Me.lblErrPiva.Text = ""
        Me.lblErrPiva.TabIndex = 7
        '
        'txtCodFiscale
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(10, 234)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "Cod. fiscale"
        Me.txtCodFiscale.Location = New System.Drawing.Point(115, 231)
        Me.txtCodFiscale.Name = "txtCodFiscale"
        Me.txtCodFiscale.Size = New System.Drawing.Size(210, 20)
        Me.txtCodFiscale.TabIndex = 8
        '
        'lblErrCF
        '
        Me.lblErrCF.Location = New System.Drawing.Point(10, 259)
        Me.lblErrCF.Name = "lblErrCF"
        Me.lblErrCF.Size = New System.Drawing.Size(150, 15)
        Me.lblErrCF.Text = ""
        Me.lblErrCF.TabIndex = 9
        '
        'LinkRicavaCF
        '
        Me.LinkRicavaCF.Location = New System.Drawing.Point(10, 282)
        Me.LinkRicavaCF.Name = "LinkRicavaCF"
        Me.LinkRicavaCF.Size = New System.Drawing.Size(100, 15)
        Me.LinkRicavaCF.Text = "Ricava C.F."
        Me.LinkRicavaCF.TabIndex = 10
        '
        'txtIndirizzoF
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 308)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Indirizzo"
        Me.txtIndirizzoF.Location = New System.Drawing.Point(115, 305)
        Me.txtIndirizzoF.Name = "txtIndirizzoF"
        Me.txtIndirizzoF.Size = New System.Drawing.Size(210, 20)
        Me.txtIndirizzoF.TabIndex = 11
        '
        'txtCapF
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(10, 336)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "CAP"
        Me.txtCapF.Location = New System.Drawing.Point(115, 333)
        Me.txtCapF.Name = "txtCapF"
        Me.txtCapF.Size = New System.Drawing.Size(210, 20)
        Me.txtCapF.TabIndex = 12
        '
        'txtCittà
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(10, 364)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "Città"
        Me.txtCittà.Location = New System.Drawing.Point(115, 361)
        Me.txtCittà.Name = "txtCittà"
        Me.txtCittà.Size = New System.Drawing.Size(210, 20)
        Me.txtCittà.TabIndex = 13
        '
        'btnElencoComuni
        '
        Me.btnElencoComuni.Location = New System.Drawing.Point(10, 389)
        Me.btnElencoComuni.Name = "btnElencoComuni"
        Me.btnElencoComuni.Size = New System.Drawing.Size(100, 23)
        Me.btnElencoComuni.Text = "..."
        Me.btnElencoComuni.TabIndex = 14
        '
        'txtPrF
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(10, 423)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "Prov."
        Me.txtPrF.Location = New System.Drawing.Point(115, 420)
        Me.txtPrF.Name = "txtPrF"
        Me.txtPrF.Size = New System.Drawing.Size(210, 20)
        Me.txtPrF.TabIndex = 15
        '
        'txtNazione
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(10, 451)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Nazione"
        Me.txtNazione.Location = New System.Drawing.Point(115, 448)
        Me.txtNazione.Name = "txtNazione"
        Me.txtNazione.Size = New System.Drawing.Size(210, 20)
        Me.txtNazione.TabIndex = 16
        '
        'txtTelefonoF
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(10, 479)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Telefono"
        Me.txtTelefonoF.Location = New System.Drawing.Point(115, 476)
        Me.txtTelefonoF.Name = "txtTelefonoF"
        Me.txtTelefonoF.Size = New System.Drawing.Size(210, 20)
        Me.txtTelefonoF.TabIndex = 17
        '
        'txtCellulareF
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(10, 507)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "Cellulare"
        Me.txtCellulareF.Location = New System.Drawing.Point(115, 504)
        Me.txtCellulareF.Name = "txtCellulareF"
        Me.txtCellulareF.Size = New System.Drawing.Size(210, 20)
        Me.txtCellulareF.TabIndex = 18
        '
        'txtFaxF
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(10, 535)
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "Fax"
        Me.txtFaxF.Location = New System.Drawing.Point(115, 532)
        Me.txtFaxF.Name = "txtFaxF"
        Me.txtFaxF.Size = New System.Drawing.Size(210, 20)
        Me.txtFaxF.TabIndex = 19
        '
        'txtEmailF
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(10, 563)
        Me.Label62.Name = "Label62"
        Me.Label62.Text = "Email"
        Me.txtEmailF.Location = New System.Drawing.Point(115, 560)
        Me.txtEmailF.Name = "txtEmailF"
        Me.txtEmailF.Size = New System.Drawing.Size(210, 20)
        Me.txtEmailF.TabIndex = 20
        '
        'txtSitoWebF
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(340, 13)
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "Sito web"
        Me.txtSitoWebF.Location = New System.Drawing.Point(445, 10)
        Me.txtSitoWebF.Name = "txtSitoWebF"
        Me.txtSitoWebF.Size = New System.Drawing.Size(210, 20)
        Me.txtSitoWebF.TabIndex = 21
        '
        'txtRifPersona
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(340, 41)
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "Rif. persona"
        Me.txtRifPersona.Location = New System.Drawing.Point(445, 38)
        Me.txtRifPersona.Name = "txtRifPersona"
        Me.txtRifPersona.Size = New System.Drawing.Size(210, 20)
        Me.txtRifPersona.TabIndex = 22
        '
        'txtPersDiRiferimento
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(340, 69)
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "Pers. riferimento"
        Me.txtPersDiRiferimento.Location = New System.Drawing.Point(445, 66)
        Me.txtPersDiRiferimento.Name = "txtPersDiRiferimento"
        Me.txtPersDiRiferimento.Size = New System.Drawing.Size(210, 20)
        Me.txtPersDiRiferimento.TabIndex = 23
        '
        'groupPersonaFisica
        '
        Me.groupPersonaFisica.Location = New System.Drawing.Point(340, 94)
        Me.groupPersonaFisica.Name = "groupPersonaFisica"
        Me.groupPersonaFisica.Size = New System.Drawing.Size(380, 230)
        Me.groupPersonaFisica.Text = "Persona fisica"
        Me.groupPersonaFisica.TabIndex = 24
        '
        'cmbBanca
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(340, 333)
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "Banca"
        Me.cmbBanca.Location = New System.Drawing.Point(445, 330)
        Me.cmbBanca.Name = "cmbBanca"
        Me.cmbBanca.Size = New System.Drawing.Size(210, 21)
        Me.cmbBanca.TabIndex = 25
        '
        'btnBanca
        '
        Me.btnBanca.Location = New System.Drawing.Point(340, 359)
        Me.btnBanca.Name = "btnBanca"
        Me.btnBanca.Size = New System.Drawing.Size(100, 23)
        Me.btnBanca.Text = "..."
        Me.btnBanca.TabIndex = 26
        '
        'lnkAnnullaBanca
        '
        Me.lnkAnnullaBanca.Location = New System.Drawing.Point(340, 390)
        Me.lnkAnnullaBanca.Name = "lnkAnnullaBanca"
        Me.lnkAnnullaBanca.Size = New System.Drawing.Size(100, 15)
        Me.lnkAnnullaBanca.Text = "Annulla"
        Me.lnkAnnullaBanca.TabIndex = 27
        '
        'txtIBAN
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(340, 416)
        Me.Label59.Name = "Label59"
        Me.Label59.Text = "IBAN"
        Me.txtIBAN.Location = New System.Drawing.Point(445, 413)
        Me.txtIBAN.Name = "txtIBAN"
        Me.txtIBAN.Size = New System.Drawing.Size(210, 20)
        Me.txtIBAN.TabIndex = 28
        '
        'txtBIC
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(340, 444)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "BIC"
        Me.txtBIC.Location = New System.Drawing.Point(445, 441)
        Me.txtBIC.Name = "txtBIC"
        Me.txtBIC.Size = New System.Drawing.Size(210, 20)
        Me.txtBIC.TabIndex = 29
        '
        'txtABI
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(340, 472)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "ABI"
        Me.txtABI.Location = New System.Drawing.Point(445, 469)
        Me.txtABI.Name = "txtABI"
        Me.txtABI.Size = New System.Drawing.Size(210, 20)
        Me.txtABI.TabIndex = 30
        '
        'txtCAB
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(340, 500)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "CAB"
        Me.txtCAB.Location = New System.Drawing.Point(445, 497)
        Me.txtCAB.Name = "txtCAB"
        Me.txtCAB.Size = New System.Drawing.Size(210, 20)
        Me.txtCAB.TabIndex = 31
        '
        'txtCIN
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(340, 528)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "CIN"
        Me.txtCIN.Location = New System.Drawing.Point(445, 525)
        Me.txtCIN.Name = "txtCIN"
        Me.txtCIN.Size = New System.Drawing.Size(210, 20)
        Me.txtCIN.TabIndex = 32
        '
        'txtCCNum
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(340, 556)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "C/C"
        Me.txtCCNum.Location = New System.Drawing.Point(445, 553)
        Me.txtCCNum.Name = "txtCCNum"
        Me.txtCCNum.Size = New System.Drawing.Size(210, 20)
        Me.txtCCNum.TabIndex = 33
        '
        'opzCliente
        '
        Me.opzCliente.Location = New System.Drawing.Point(670, 10)
        Me.opzCliente.Name = "opzCliente"
        Me.opzCliente.Size = New System.Drawing.Size(120, 20)
        Me.opzCliente.Text = "Cliente"
        Me.opzCliente.TabIndex = 34
        '
        'opzFornitore
        '
        Me.opzFornitore.Location = New System.Drawing.Point(670, 38)
        Me.opzFornitore.Name = "opzFornitore"
        Me.opzFornitore.Size = New System.Drawing.Size(120, 20)
        Me.opzFornitore.Text = "Fornitore"
        Me.opzFornitore.TabIndex = 35
        Me.TabAnagrafica.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label11, Me.Label10, Me.Label9, Me.Label8, Me.Label3, Me.Label59, Me.Label58, Me.Label60, Me.Label61, Me.Label63, Me.Label62, Me.Label64, Me.Label41, Me.Label40, Me.Label45, Me.Label44, Me.Label38, Me.Label37, Me.Label30, Me.Label46, Me.Label7, Me.Label6, Me.Label5, Me.Label4, Me.Label1, Me.Label115, Me.opzFornitore, Me.opzCliente, Me.txtCCNum, Me.txtCIN, Me.txtCAB, Me.txtABI, Me.txtBIC, Me.txtIBAN, Me.lnkAnnullaBanca, Me.btnBanca, Me.cmbBanca, Me.groupPersonaFisica, Me.txtPersDiRiferimento, Me.txtRifPersona, Me.txtSitoWebF, Me.txtEmailF, Me.txtFaxF, Me.txtCellulareF, Me.txtTelefonoF, Me.txtNazione, Me.txtPrF, Me.btnElencoComuni, Me.txtCittà, Me.txtCapF, Me.txtIndirizzoF, Me.LinkRicavaCF, Me.lblErrCF, Me.txtCodFiscale, Me.lblErrPiva, Me.txtPIVAF, Me.txtRagSocialeF, Me.cmbNaturaGiuridica, Me.cmbTipologiaSoggetto, Me.cbdisabilita, Me.txtCodAnagrafica, Me.txtIDAgente})
        '
        'TabInfo
        '
        Me.TabInfo.Name = "TabInfo"
        Me.TabInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabInfo.TabIndex = 1
        Me.TabInfo.Text = "Info"
        Me.TabInfo.UseVisualStyleBackColor = True
        '
        'txtNoteGeneriche
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Note"
        Me.txtNoteGeneriche.Location = New System.Drawing.Point(115, 10)
        Me.txtNoteGeneriche.Name = "txtNoteGeneriche"
        Me.txtNoteGeneriche.Multiline = True
        Me.txtNoteGeneriche.Size = New System.Drawing.Size(210, 200)
        Me.txtNoteGeneriche.TabIndex = 0
        '
        'txtCreditoIniz_Scoperto
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(10, 221)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "Credito iniziale"
        Me.txtCreditoIniz_Scoperto.Location = New System.Drawing.Point(115, 218)
        Me.txtCreditoIniz_Scoperto.Name = "txtCreditoIniz_Scoperto"
        Me.txtCreditoIniz_Scoperto.Size = New System.Drawing.Size(210, 20)
        Me.txtCreditoIniz_Scoperto.TabIndex = 1
        '
        'txtScontoDoc
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 249)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Sconto doc."
        Me.txtScontoDoc.Location = New System.Drawing.Point(115, 246)
        Me.txtScontoDoc.Name = "txtScontoDoc"
        Me.txtScontoDoc.Size = New System.Drawing.Size(210, 20)
        Me.txtScontoDoc.TabIndex = 2
        '
        'txtScontoArt1
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(10, 277)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "Sconto art. 1"
        Me.txtScontoArt1.Location = New System.Drawing.Point(115, 274)
        Me.txtScontoArt1.Name = "txtScontoArt1"
        Me.txtScontoArt1.Size = New System.Drawing.Size(210, 20)
        Me.txtScontoArt1.TabIndex = 3
        '
        'txtScontoArt2
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(10, 305)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "Sconto art. 2"
        Me.txtScontoArt2.Location = New System.Drawing.Point(115, 302)
        Me.txtScontoArt2.Name = "txtScontoArt2"
        Me.txtScontoArt2.Size = New System.Drawing.Size(210, 20)
        Me.txtScontoArt2.TabIndex = 4
        '
        'txtScontoArt3
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 333)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Sconto art. 3"
        Me.txtScontoArt3.Location = New System.Drawing.Point(115, 330)
        Me.txtScontoArt3.Name = "txtScontoArt3"
        Me.txtScontoArt3.Size = New System.Drawing.Size(210, 20)
        Me.txtScontoArt3.TabIndex = 5
        '
        'txtFidelizzazione
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(10, 361)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Fidelizzazione"
        Me.txtFidelizzazione.Location = New System.Drawing.Point(115, 358)
        Me.txtFidelizzazione.Name = "txtFidelizzazione"
        Me.txtFidelizzazione.Size = New System.Drawing.Size(210, 20)
        Me.txtFidelizzazione.TabIndex = 6
        '
        'opzSelezionaIVA
        '
        Me.opzSelezionaIVA.Location = New System.Drawing.Point(10, 386)
        Me.opzSelezionaIVA.Name = "opzSelezionaIVA"
        Me.opzSelezionaIVA.Size = New System.Drawing.Size(120, 20)
        Me.opzSelezionaIVA.Text = "Aliquota IVA"
        Me.opzSelezionaIVA.TabIndex = 7
        '
        'CmbSelezionaIva
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(10, 417)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "IVA"
        Me.CmbSelezionaIva.Location = New System.Drawing.Point(115, 414)
        Me.CmbSelezionaIva.Name = "CmbSelezionaIva"
        Me.CmbSelezionaIva.Size = New System.Drawing.Size(210, 21)
        Me.CmbSelezionaIva.TabIndex = 8
        '
        'btnDescIVA
        '
        Me.btnDescIVA.Location = New System.Drawing.Point(10, 443)
        Me.btnDescIVA.Name = "btnDescIVA"
        Me.btnDescIVA.Size = New System.Drawing.Size(100, 23)
        Me.btnDescIVA.Text = "..."
        Me.btnDescIVA.TabIndex = 9
        '
        'txtIDListino
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 477)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "ID listino"
        Me.txtIDListino.Location = New System.Drawing.Point(115, 474)
        Me.txtIDListino.Name = "txtIDListino"
        Me.txtIDListino.Size = New System.Drawing.Size(210, 20)
        Me.txtIDListino.TabIndex = 10
        '
        'txtIDVettore
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 505)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "ID vettore"
        Me.txtIDVettore.Location = New System.Drawing.Point(115, 502)
        Me.txtIDVettore.Name = "txtIDVettore"
        Me.txtIDVettore.Size = New System.Drawing.Size(210, 20)
        Me.txtIDVettore.TabIndex = 11
        '
        'txtIDPorto
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(10, 533)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "ID porto"
        Me.txtIDPorto.Location = New System.Drawing.Point(115, 530)
        Me.txtIDPorto.Name = "txtIDPorto"
        Me.txtIDPorto.Size = New System.Drawing.Size(210, 20)
        Me.txtIDPorto.TabIndex = 12
        '
        'txtIDSpedizione
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(10, 561)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "ID spedizione"
        Me.txtIDSpedizione.Location = New System.Drawing.Point(115, 558)
        Me.txtIDSpedizione.Name = "txtIDSpedizione"
        Me.txtIDSpedizione.Size = New System.Drawing.Size(210, 20)
        Me.txtIDSpedizione.TabIndex = 13
        '
        'txtIDAgenteAssoc
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(340, 13)
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "ID agente assoc."
        Me.txtIDAgenteAssoc.Location = New System.Drawing.Point(445, 10)
        Me.txtIDAgenteAssoc.Name = "txtIDAgenteAssoc"
        Me.txtIDAgenteAssoc.Size = New System.Drawing.Size(210, 20)
        Me.txtIDAgenteAssoc.TabIndex = 14
        '
        'txtIDDestinazPredef
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(340, 41)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "ID destinazione"
        Me.txtIDDestinazPredef.Location = New System.Drawing.Point(445, 38)
        Me.txtIDDestinazPredef.Name = "txtIDDestinazPredef"
        Me.txtIDDestinazPredef.Size = New System.Drawing.Size(210, 20)
        Me.txtIDDestinazPredef.TabIndex = 15
        Me.TabInfo.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label67, Me.Label68, Me.Label50, Me.Label43, Me.Label2, Me.Label16, Me.Label39, Me.Label34, Me.Label15, Me.Label48, Me.Label47, Me.Label14, Me.Label49, Me.Label13, Me.txtIDDestinazPredef, Me.txtIDAgenteAssoc, Me.txtIDSpedizione, Me.txtIDPorto, Me.txtIDVettore, Me.txtIDListino, Me.btnDescIVA, Me.CmbSelezionaIva, Me.opzSelezionaIVA, Me.txtFidelizzazione, Me.txtScontoArt3, Me.txtScontoArt2, Me.txtScontoArt1, Me.txtScontoDoc, Me.txtCreditoIniz_Scoperto, Me.txtNoteGeneriche})
        '
        'TabProvvigioni
        '
        Me.TabProvvigioni.Name = "TabProvvigioni"
        Me.TabProvvigioni.Padding = New System.Windows.Forms.Padding(3)
        Me.TabProvvigioni.TabIndex = 2
        Me.TabProvvigioni.Text = "Provvigioni"
        Me.TabProvvigioni.UseVisualStyleBackColor = True
        '
        'txtTipoCalcoloProvv
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(10, 13)
        Me.Label66.Name = "Label66"
        Me.Label66.Text = "Tipo calcolo"
        Me.txtTipoCalcoloProvv.Location = New System.Drawing.Point(115, 10)
        Me.txtTipoCalcoloProvv.Name = "txtTipoCalcoloProvv"
        Me.txtTipoCalcoloProvv.Size = New System.Drawing.Size(210, 20)
        Me.txtTipoCalcoloProvv.TabIndex = 0
        '
        'btnSelCalcProvvFissa
        '
        Me.btnSelCalcProvvFissa.Location = New System.Drawing.Point(10, 38)
        Me.btnSelCalcProvvFissa.Name = "btnSelCalcProvvFissa"
        Me.btnSelCalcProvvFissa.Size = New System.Drawing.Size(100, 23)
        Me.btnSelCalcProvvFissa.Text = "Provvigione fissa"
        Me.btnSelCalcProvvFissa.TabIndex = 1
        '
        'txtProvviggione
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(10, 72)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "Provvigione %"
        Me.txtProvviggione.Location = New System.Drawing.Point(115, 69)
        Me.txtProvviggione.Name = "txtProvviggione"
        Me.txtProvviggione.Size = New System.Drawing.Size(210, 20)
        Me.txtProvviggione.TabIndex = 2
        '
        'btnSelProvvPerCateg
        '
        Me.btnSelProvvPerCateg.Location = New System.Drawing.Point(10, 97)
        Me.btnSelProvvPerCateg.Name = "btnSelProvvPerCateg"
        Me.btnSelProvvPerCateg.Size = New System.Drawing.Size(100, 23)
        Me.btnSelProvvPerCateg.Text = "Per categoria"
        Me.btnSelProvvPerCateg.TabIndex = 3
        '
        'txtCodCategProvv
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(10, 131)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "Cod. categoria"
        Me.txtCodCategProvv.Location = New System.Drawing.Point(115, 128)
        Me.txtCodCategProvv.Name = "txtCodCategProvv"
        Me.txtCodCategProvv.Size = New System.Drawing.Size(210, 20)
        Me.txtCodCategProvv.TabIndex = 4
        '
        'txtDescrCategProvv
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(10, 159)
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "Categoria"
        Me.txtDescrCategProvv.Location = New System.Drawing.Point(115, 156)
        Me.txtDescrCategProvv.Name = "txtDescrCategProvv"
        Me.txtDescrCategProvv.Size = New System.Drawing.Size(210, 20)
        Me.txtDescrCategProvv.TabIndex = 5
        '
        'btnCategProvv
        '
        Me.btnCategProvv.Location = New System.Drawing.Point(10, 184)
        Me.btnCategProvv.Name = "btnCategProvv"
        Me.btnCategProvv.Size = New System.Drawing.Size(100, 23)
        Me.btnCategProvv.Text = "..."
        Me.btnCategProvv.TabIndex = 6
        '
        'lnkEliminaCatProvv
        '
        Me.lnkEliminaCatProvv.Location = New System.Drawing.Point(10, 215)
        Me.lnkEliminaCatProvv.Name = "lnkEliminaCatProvv"
        Me.lnkEliminaCatProvv.Size = New System.Drawing.Size(100, 15)
        Me.lnkEliminaCatProvv.Text = "Elimina"
        Me.lnkEliminaCatProvv.TabIndex = 7
        '
        'btnSelCalcProvvSuArt
        '
        Me.btnSelCalcProvvSuArt.Location = New System.Drawing.Point(340, 10)
        Me.btnSelCalcProvvSuArt.Name = "btnSelCalcProvvSuArt"
        Me.btnSelCalcProvvSuArt.Size = New System.Drawing.Size(100, 23)
        Me.btnSelCalcProvvSuArt.Text = "Su articoli"
        Me.btnSelCalcProvvSuArt.TabIndex = 8
        '
        'txtIDArticolo
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(340, 44)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "ID articolo"
        Me.txtIDArticolo.Location = New System.Drawing.Point(445, 41)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.Size = New System.Drawing.Size(210, 20)
        Me.txtIDArticolo.TabIndex = 9
        '
        'txtCodArticolo
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(340, 72)
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "Cod. articolo"
        Me.txtCodArticolo.Location = New System.Drawing.Point(445, 69)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(210, 20)
        Me.txtCodArticolo.TabIndex = 10
        '
        'txtDescrArticolo
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(340, 100)
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "Descrizione"
        Me.txtDescrArticolo.Location = New System.Drawing.Point(445, 97)
        Me.txtDescrArticolo.Name = "txtDescrArticolo"
        Me.txtDescrArticolo.Size = New System.Drawing.Size(210, 20)
        Me.txtDescrArticolo.TabIndex = 11
        '
        'cmbDescrArticolo
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(340, 128)
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "Articolo"
        Me.cmbDescrArticolo.Location = New System.Drawing.Point(445, 125)
        Me.cmbDescrArticolo.Name = "cmbDescrArticolo"
        Me.cmbDescrArticolo.Size = New System.Drawing.Size(210, 21)
        Me.cmbDescrArticolo.TabIndex = 12
        '
        'btnSelArticoli
        '
        Me.btnSelArticoli.Location = New System.Drawing.Point(340, 154)
        Me.btnSelArticoli.Name = "btnSelArticoli"
        Me.btnSelArticoli.Size = New System.Drawing.Size(100, 23)
        Me.btnSelArticoli.Text = "..."
        Me.btnSelArticoli.TabIndex = 13
        '
        'txtPercProvvSuArt
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(340, 188)
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "Provv. % art."
        Me.txtPercProvvSuArt.Location = New System.Drawing.Point(445, 185)
        Me.txtPercProvvSuArt.Name = "txtPercProvvSuArt"
        Me.txtPercProvvSuArt.Size = New System.Drawing.Size(210, 20)
        Me.txtPercProvvSuArt.TabIndex = 14
        '
        'btnAggiungiAlDoc
        '
        Me.btnAggiungiAlDoc.Location = New System.Drawing.Point(340, 213)
        Me.btnAggiungiAlDoc.Name = "btnAggiungiAlDoc"
        Me.btnAggiungiAlDoc.Size = New System.Drawing.Size(100, 23)
        Me.btnAggiungiAlDoc.Text = "Aggiungi"
        Me.btnAggiungiAlDoc.TabIndex = 15
        '
        'btnApriDettCondizioni
        '
        Me.btnApriDettCondizioni.Location = New System.Drawing.Point(670, 10)
        Me.btnApriDettCondizioni.Name = "btnApriDettCondizioni"
        Me.btnApriDettCondizioni.Size = New System.Drawing.Size(100, 23)
        Me.btnApriDettCondizioni.Text = "Condizioni"
        Me.btnApriDettCondizioni.TabIndex = 16
        '
        'cmbCategoria
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(670, 44)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Categoria art."
        Me.cmbCategoria.Location = New System.Drawing.Point(775, 41)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(210, 21)
        Me.cmbCategoria.TabIndex = 17
        Me.TabProvvigioni.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label24, Me.Label53, Me.Label65, Me.Label57, Me.Label56, Me.Label55, Me.Label54, Me.Label52, Me.Label51, Me.Label66, Me.cmbCategoria, Me.btnApriDettCondizioni, Me.btnAggiungiAlDoc, Me.txtPercProvvSuArt, Me.btnSelArticoli, Me.cmbDescrArticolo, Me.txtDescrArticolo, Me.txtCodArticolo, Me.txtIDArticolo, Me.btnSelCalcProvvSuArt, Me.lnkEliminaCatProvv, Me.btnCategProvv, Me.txtDescrCategProvv, Me.txtCodCategProvv, Me.btnSelProvvPerCateg, Me.txtProvviggione, Me.btnSelCalcProvvFissa, Me.txtTipoCalcoloProvv})
        '
        'dgProvvSuArticoli
        '
        Me.dgProvvSuArticoli.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgProvvSuArticoli.Location = New System.Drawing.Point(6, 270)
        Me.dgProvvSuArticoli.Size = New System.Drawing.Size(980, 310)
        Me.dgProvvSuArticoli.Name = "dgProvvSuArticoli"
        Me.dgProvvSuArticoli.AllowUserToAddRows = False
        Me.dgProvvSuArticoli.TabIndex = 19
        Me.dgProvvSuArticoli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.IDAgente, Me.IDArticolo, Me.CodiceArticolo, Me.Descrizione, Me.percProvv, Me.col_Elimina})
        Me.ID.Name = "ID"
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Visible = False
        Me.IDAgente.Name = "IDAgente"
        Me.IDAgente.DataPropertyName = "IDAgente"
        Me.IDAgente.HeaderText = "IDAgente"
        Me.IDAgente.Visible = False
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.DataPropertyName = "IDarticolo"
        Me.IDArticolo.HeaderText = "IDarticolo"
        Me.IDArticolo.Visible = False
        Me.CodiceArticolo.Name = "CodiceArticolo"
        Me.CodiceArticolo.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticolo.HeaderText = "CodiceArticolo"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.percProvv.Name = "percProvv"
        Me.percProvv.DataPropertyName = "percProvv"
        Me.percProvv.HeaderText = "percProvv"
        Me.col_Elimina.Name = "col_Elimina"
        Me.col_Elimina.HeaderText = ""
        Me.TabProvvigioni.Controls.Add(Me.dgProvvSuArticoli)
        '
        'TabElencoProvvigioni
        '
        Me.TabElencoProvvigioni.Name = "TabElencoProvvigioni"
        Me.TabElencoProvvigioni.Padding = New System.Windows.Forms.Padding(3)
        Me.TabElencoProvvigioni.TabIndex = 3
        Me.TabElencoProvvigioni.Text = "Elenco Provvigioni"
        Me.TabElencoProvvigioni.UseVisualStyleBackColor = True
        '
        'panDateRicerca
        '
        Me.panDateRicerca.Location = New System.Drawing.Point(10, 10)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.Size = New System.Drawing.Size(380, 90)
        Me.panDateRicerca.TabIndex = 0
        '
        'btnLiquida
        '
        Me.btnLiquida.Location = New System.Drawing.Point(10, 106)
        Me.btnLiquida.Name = "btnLiquida"
        Me.btnLiquida.Size = New System.Drawing.Size(100, 23)
        Me.btnLiquida.Text = "Liquida"
        Me.btnLiquida.TabIndex = 1
        '
        'txtTotaleFatturato
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 140)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Tot. fatturato"
        Me.txtTotaleFatturato.Location = New System.Drawing.Point(115, 137)
        Me.txtTotaleFatturato.Name = "txtTotaleFatturato"
        Me.txtTotaleFatturato.Size = New System.Drawing.Size(210, 20)
        Me.txtTotaleFatturato.TabIndex = 2
        '
        'txtTotProvvigione
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 168)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Tot. provvigione"
        Me.txtTotProvvigione.Location = New System.Drawing.Point(115, 165)
        Me.txtTotProvvigione.Name = "txtTotProvvigione"
        Me.txtTotProvvigione.Size = New System.Drawing.Size(210, 20)
        Me.txtTotProvvigione.TabIndex = 3
        Me.TabElencoProvvigioni.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label12, Me.Label17, Me.txtTotProvvigione, Me.txtTotaleFatturato, Me.btnLiquida, Me.panDateRicerca})
        '
        'dgElencoProvv
        '
        Me.dgElencoProvv.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgElencoProvv.Location = New System.Drawing.Point(6, 270)
        Me.dgElencoProvv.Size = New System.Drawing.Size(980, 310)
        Me.dgElencoProvv.Name = "dgElencoProvv"
        Me.dgElencoProvv.AllowUserToAddRows = False
        Me.dgElencoProvv.TabIndex = 5
        Me.dgElencoProvv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDElencoProvv, Me.IDDoc, Me.IDAgente_, Me.TipoDoc, Me.Documento, Me.DataFattura, Me.TotImpDoc, Me.TotIvaDoc, Me.TotDocIvato, Me.PerProvvsuDoc, Me.TotProvvigione, Me.ProvvLiquidata, Me.DataLiquidazione})
        Me.IDElencoProvv.Name = "IDElencoProvv"
        Me.IDElencoProvv.DataPropertyName = "IDElencoProvv"
        Me.IDElencoProvv.HeaderText = "IDElencoProvv"
        Me.IDElencoProvv.Visible = False
        Me.IDDoc.Name = "IDDoc"
        Me.IDDoc.DataPropertyName = "IDDoc"
        Me.IDDoc.HeaderText = "IDDoc"
        Me.IDDoc.Visible = False
        Me.IDAgente_.Name = "IDAgente_"
        Me.IDAgente_.DataPropertyName = "IDAgente"
        Me.IDAgente_.HeaderText = "IDAgente"
        Me.IDAgente_.Visible = False
        Me.TipoDoc.Name = "TipoDoc"
        Me.TipoDoc.DataPropertyName = "TipoDoc"
        Me.TipoDoc.HeaderText = "TipoDoc"
        Me.Documento.Name = "Documento"
        Me.Documento.DataPropertyName = "Documento"
        Me.Documento.HeaderText = "Documento"
        Me.DataFattura.Name = "DataFattura"
        Me.DataFattura.DataPropertyName = "DataDoc"
        Me.DataFattura.HeaderText = "DataDoc"
        Me.TotImpDoc.Name = "TotImpDoc"
        Me.TotImpDoc.DataPropertyName = "TotImpDoc"
        Me.TotImpDoc.HeaderText = "TotImpDoc"
        Me.TotIvaDoc.Name = "TotIvaDoc"
        Me.TotIvaDoc.DataPropertyName = "TotIvaDoc"
        Me.TotIvaDoc.HeaderText = "TotIvaDoc"
        Me.TotDocIvato.Name = "TotDocIvato"
        Me.TotDocIvato.DataPropertyName = "TotDocIvato"
        Me.TotDocIvato.HeaderText = "TotDocIvato"
        Me.PerProvvsuDoc.Name = "PerProvvsuDoc"
        Me.PerProvvsuDoc.DataPropertyName = "PercProvvSuInteroDoc"
        Me.PerProvvsuDoc.HeaderText = "PercProvvSuInteroDoc"
        Me.TotProvvigione.Name = "TotProvvigione"
        Me.TotProvvigione.DataPropertyName = "TotProvvigione"
        Me.TotProvvigione.HeaderText = "TotProvvigione"
        Me.ProvvLiquidata.Name = "ProvvLiquidata"
        Me.ProvvLiquidata.DataPropertyName = "ProvvLiquidata"
        Me.ProvvLiquidata.HeaderText = "ProvvLiquidata"
        Me.DataLiquidazione.Name = "DataLiquidazione"
        Me.DataLiquidazione.DataPropertyName = "DataLiquidazione"
        Me.DataLiquidazione.HeaderText = "DataLiquidazione"
        Me.TabElencoProvvigioni.Controls.Add(Me.dgElencoProvv)
        '
        'TabDocumenti
        '
        Me.TabDocumenti.Name = "TabDocumenti"
        Me.TabDocumenti.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDocumenti.TabIndex = 4
        Me.TabDocumenti.Text = "Documenti"
        Me.TabDocumenti.UseVisualStyleBackColor = True
        Me.TabDocumenti.Controls.AddRange(New System.Windows.Forms.Control() {})
        '
        'dgElencoDoc
        '
        Me.dgElencoDoc.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgElencoDoc.Location = New System.Drawing.Point(6, 10)
        Me.dgElencoDoc.Size = New System.Drawing.Size(980, 570)
        Me.dgElencoDoc.Name = "dgElencoDoc"
        Me.dgElencoDoc.AllowUserToAddRows = False
        Me.dgElencoDoc.TabIndex = 1
        Me.dgElencoDoc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDocumento, Me.TipoDocumento, Me.DescrizioneDoc, Me.AnnoDocumento, Me.DataDoc, Me.Cliente, Me.TotaleImponibile, Me.TotaleIVA, Me.TotaleIvato})
        Me.IDDocumento.Name = "IDDocumento"
        Me.IDDocumento.DataPropertyName = "IDDocumento"
        Me.IDDocumento.HeaderText = "IDDocumento"
        Me.IDDocumento.Visible = False
        Me.TipoDocumento.Name = "TipoDocumento"
        Me.TipoDocumento.DataPropertyName = "TipoDocumento"
        Me.TipoDocumento.HeaderText = "TipoDocumento"
        Me.TipoDocumento.Visible = False
        Me.DescrizioneDoc.Name = "DescrizioneDoc"
        Me.DescrizioneDoc.DataPropertyName = "DescrizioneDoc"
        Me.DescrizioneDoc.HeaderText = "DescrizioneDoc"
        Me.AnnoDocumento.Name = "AnnoDocumento"
        Me.AnnoDocumento.DataPropertyName = "AnnoDocumento"
        Me.AnnoDocumento.HeaderText = "AnnoDocumento"
        Me.DataDoc.Name = "DataDoc"
        Me.DataDoc.DataPropertyName = "DataDocumento"
        Me.DataDoc.HeaderText = "DataDocumento"
        Me.Cliente.Name = "Cliente"
        Me.Cliente.DataPropertyName = "RagSociale_Nominativo"
        Me.Cliente.HeaderText = "RagSociale_Nominativo"
        Me.TotaleImponibile.Name = "TotaleImponibile"
        Me.TotaleImponibile.DataPropertyName = "TotaleImponibile"
        Me.TotaleImponibile.HeaderText = "TotaleImponibile"
        Me.TotaleIVA.Name = "TotaleIVA"
        Me.TotaleIVA.DataPropertyName = "TotaleIVA"
        Me.TotaleIVA.HeaderText = "TotaleIVA"
        Me.TotaleIvato.Name = "TotaleIvato"
        Me.TotaleIvato.DataPropertyName = "TotaleIvato"
        Me.TotaleIvato.HeaderText = "TotaleIvato"
        Me.TabDocumenti.Controls.Add(Me.dgElencoDoc)
        '
        'TabStatistica
        '
        Me.TabStatistica.Name = "TabStatistica"
        Me.TabStatistica.Padding = New System.Windows.Forms.Padding(3)
        Me.TabStatistica.TabIndex = 5
        Me.TabStatistica.Text = "Statistica"
        Me.TabStatistica.UseVisualStyleBackColor = True
        Me.TabStatistica.Controls.AddRange(New System.Windows.Forms.Control() {})
        '
        'dgVendite
        '
        Me.dgVendite.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgVendite.Location = New System.Drawing.Point(6, 10)
        Me.dgVendite.Size = New System.Drawing.Size(980, 570)
        Me.dgVendite.Name = "dgVendite"
        Me.dgVendite.AllowUserToAddRows = False
        Me.dgVendite.TabIndex = 1
        Me.TabStatistica.Controls.Add(Me.dgVendite)
        '
        'txtCognome
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(10, 21)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "Cognome"
        Me.txtCognome.Location = New System.Drawing.Point(115, 18)
        Me.txtCognome.Name = "txtCognome"
        Me.txtCognome.Size = New System.Drawing.Size(250, 20)
        Me.txtCognome.TabIndex = 0
        '
        'txtNome
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 49)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Nome"
        Me.txtNome.Location = New System.Drawing.Point(115, 46)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(250, 20)
        Me.txtNome.TabIndex = 1
        '
        'dteDataDiNascita
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 77)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Data di nascita"
        Me.dteDataDiNascita.Location = New System.Drawing.Point(115, 74)
        Me.dteDataDiNascita.Name = "dteDataDiNascita"
        Me.dteDataDiNascita.Size = New System.Drawing.Size(150, 20)
        Me.dteDataDiNascita.TabIndex = 2
        '
        'txtDataNascita
        '
        Me.txtDataNascita.Location = New System.Drawing.Point(10, 102)
        Me.txtDataNascita.Name = "txtDataNascita"
        Me.txtDataNascita.Size = New System.Drawing.Size(100, 20)
        Me.txtDataNascita.TabIndex = 3
        '
        'txtLuogoDiNascita
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(10, 133)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "Luogo di nascita"
        Me.txtLuogoDiNascita.Location = New System.Drawing.Point(115, 130)
        Me.txtLuogoDiNascita.Name = "txtLuogoDiNascita"
        Me.txtLuogoDiNascita.Size = New System.Drawing.Size(250, 20)
        Me.txtLuogoDiNascita.TabIndex = 4
        '
        'btnLuogoDiNascita
        '
        Me.btnLuogoDiNascita.Location = New System.Drawing.Point(10, 158)
        Me.btnLuogoDiNascita.Name = "btnLuogoDiNascita"
        Me.btnLuogoDiNascita.Size = New System.Drawing.Size(100, 23)
        Me.btnLuogoDiNascita.Text = "..."
        Me.btnLuogoDiNascita.TabIndex = 5
        '
        'cmbStatoCivile
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(10, 192)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Stato civile"
        Me.cmbStatoCivile.Location = New System.Drawing.Point(115, 189)
        Me.cmbStatoCivile.Name = "cmbStatoCivile"
        Me.cmbStatoCivile.Size = New System.Drawing.Size(250, 21)
        Me.cmbStatoCivile.TabIndex = 6
        Me.groupPersonaFisica.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label35, Me.Label42, Me.Label26, Me.Label25, Me.Label36, Me.cmbStatoCivile, Me.btnLuogoDiNascita, Me.txtLuogoDiNascita, Me.txtDataNascita, Me.dteDataDiNascita, Me.txtNome, Me.txtCognome})
        Me.groupPersonaFisica.Size = New System.Drawing.Size(380, 230)
        '
        'opzGiornoCorr
        '
        Me.opzGiornoCorr.Location = New System.Drawing.Point(4, 4)
        Me.opzGiornoCorr.Name = "opzGiornoCorr"
        Me.opzGiornoCorr.Size = New System.Drawing.Size(120, 20)
        Me.opzGiornoCorr.Text = "Oggi"
        Me.opzGiornoCorr.TabIndex = 0
        '
        'opzMeseCorrente
        '
        Me.opzMeseCorrente.Location = New System.Drawing.Point(4, 32)
        Me.opzMeseCorrente.Name = "opzMeseCorrente"
        Me.opzMeseCorrente.Size = New System.Drawing.Size(120, 20)
        Me.opzMeseCorrente.Text = "Mese corrente"
        Me.opzMeseCorrente.TabIndex = 1
        '
        'opzFiltraXDate
        '
        Me.opzFiltraXDate.Location = New System.Drawing.Point(4, 60)
        Me.opzFiltraXDate.Name = "opzFiltraXDate"
        Me.opzFiltraXDate.Size = New System.Drawing.Size(120, 20)
        Me.opzFiltraXDate.Text = "Dal / al"
        Me.opzFiltraXDate.TabIndex = 2
        '
        'dteDataInizio
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(274, 7)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Dal"
        Me.dteDataInizio.Location = New System.Drawing.Point(379, 4)
        Me.dteDataInizio.Name = "dteDataInizio"
        Me.dteDataInizio.Size = New System.Drawing.Size(150, 20)
        Me.dteDataInizio.TabIndex = 3
        '
        'dteDataFine
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(274, 35)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Al"
        Me.dteDataFine.Location = New System.Drawing.Point(379, 32)
        Me.dteDataFine.Name = "dteDataFine"
        Me.dteDataFine.Size = New System.Drawing.Size(150, 20)
        Me.dteDataFine.TabIndex = 4
        Me.panDateRicerca.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label21, Me.Label22, Me.dteDataFine, Me.dteDataInizio, Me.opzFiltraXDate, Me.opzMeseCorrente, Me.opzGiornoCorr})
        Me.panDateRicerca.Size = New System.Drawing.Size(560, 90)
        '
        'Form_Agenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.panPulsanti)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "Form_Agenti"
        Me.Text = "Agenti"
        CType(Me.dgElencoDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgElencoProvv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgProvvSuArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panDateRicerca.ResumeLayout(False)
        Me.groupPersonaFisica.ResumeLayout(False)
        Me.panPulsanti.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TabStatistica.ResumeLayout(False)
        Me.TabDocumenti.ResumeLayout(False)
        Me.TabElencoProvvigioni.ResumeLayout(False)
        Me.TabProvvigioni.ResumeLayout(False)
        Me.TabInfo.ResumeLayout(False)
        Me.TabAnagrafica.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
