Partial Class Form_Movimenti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Movimenti))
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.opzVisualizzaNotaInStampa = New System.Windows.Forms.CheckBox()
        Me.btnClienti = New System.Windows.Forms.Button()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.txtIDAnagr = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNOteMovimento = New System.Windows.Forms.TextBox()
        Me.opzGiornoCorr = New System.Windows.Forms.RadioButton()
        Me.cmbAnno1 = New System.Windows.Forms.ComboBox()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.opzMeseCorrente = New System.Windows.Forms.RadioButton()
        Me.opzAnno = New System.Windows.Forms.RadioButton()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.EticDataFine = New System.Windows.Forms.Label()
        Me.eticDataInizio = New System.Windows.Forms.Label()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.dteDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtColore = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtTaglia = New System.Windows.Forms.TextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.chkSpostamentoMerce = New System.Windows.Forms.CheckBox()
        Me.opzCaricoEScarico = New System.Windows.Forms.RadioButton()
        Me.opzSoloScarico = New System.Windows.Forms.RadioButton()
        Me.opzSoloCarico = New System.Windows.Forms.RadioButton()
        Me.txtLottoSeriale = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.opzCheiniziaPer_SerialeLotto = New System.Windows.Forms.RadioButton()
        Me.opzUgualeA_SerialeLotto = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.opzMostraComponProdottoFinito = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.chkArtBackup = New System.Windows.Forms.CheckBox()
        Me.panOpzFiltraDescrizione = New System.Windows.Forms.Panel()
        Me.opzUgualeDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.panOpzFiltraCodArt = New System.Windows.Forms.Panel()
        Me.opzUgualeACodArt = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneCodArt = New System.Windows.Forms.RadioButton()
        Me.opzCheIniziaPerCodArt = New System.Windows.Forms.RadioButton()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblCodArt = New System.Windows.Forms.Label()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblDescrizione = New System.Windows.Forms.Label()
        Me.opzInsPrzIvato = New System.Windows.Forms.CheckBox()
        Me.dgMovimenti = New System.Windows.Forms.DataGridView()
        Me.IDMovArticoli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataOperazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDcategorie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RagSociale_DescNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Caricato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Scaricato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoUnitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzUnitarioIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sconto1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sconto2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sconto3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sconto4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sconto5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Causale = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.AnnoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoTotale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoTotIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.percRicarico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDettDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Taglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Colore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Magazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArtAssemblato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDUtente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAliqIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AliqIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoMovimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SerialeLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Scadenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataProduzioneLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SerialeLottoPadre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NomeFornitoreRifer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipologiaArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipologiaConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataFattFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumFattFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Note = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBack = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblDiffCarico_Scarico = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblDiffAcq_Vend = New System.Windows.Forms.Label()
        Me.chkAttivaPaginazione = New System.Windows.Forms.CheckBox()
        Me.lblNumTotRecord = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lnkDimCarattere = New System.Windows.Forms.LinkLabel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblQtaScaricataVenduta = New System.Windows.Forms.Label()
        Me.lblQtaScaricataPerSpostamento = New System.Windows.Forms.Label()
        Me.lblTotVenduto = New System.Windows.Forms.Label()
        Me.lblTotCosto = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblTotaleCosto = New System.Windows.Forms.Label()
        Me.lblTotaleVenduto = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblQtaScaricataPerRettifica = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblQtaCaricataPerSpostamento = New System.Windows.Forms.Label()
        Me.lblQtaCaricataPerRettifica = New System.Windows.Forms.Label()
        Me.lblQtaCaricataAcquistata = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbOrdinaPer = New System.Windows.Forms.ComboBox()
        Me.panelPulsanti = New System.Windows.Forms.Panel()
        Me.chkMovimContrassegnati = New System.Windows.Forms.CheckBox()
        Me.btnNotaMovimento = New System.Windows.Forms.Button()
        Me.btnModifica = New System.Windows.Forms.Button()
        Me.btnSpostaInMag = New System.Windows.Forms.Button()
        Me.btnScarico = New System.Windows.Forms.Button()
        Me.BtmCarico = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.btStampa = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.panScrollRecord = New System.Windows.Forms.Panel()
        Me.lblPageStart = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTotRows = New System.Windows.Forms.Label()
        Me.btnPrecedente = New System.Windows.Forms.Button()
        Me.btnPrimo = New System.Windows.Forms.Button()
        Me.btnUltimo = New System.Windows.Forms.Button()
        Me.btnSuccessivo = New System.Windows.Forms.Button()
        Me.FlowPanelFiltri = New System.Windows.Forms.FlowLayoutPanel()
        Me.panPeriodo = New System.Windows.Forms.Panel()
        Me.opzFinoAllaData = New System.Windows.Forms.RadioButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.pan_LottoSeriale = New System.Windows.Forms.Panel()
        Me.mnu_LottoSeriale = New System.Windows.Forms.LinkLabel()
        Me.pan_TagliaCOlori = New System.Windows.Forms.Panel()
        Me.mnu_TagliaColori = New System.Windows.Forms.LinkLabel()
        Me.pan_Formato = New System.Windows.Forms.Panel()
        Me.txtDiametro = New System.Windows.Forms.TextBox()
        Me.lblDiametro = New System.Windows.Forms.Label()
        Me.txtAltezza = New System.Windows.Forms.TextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.txtLunghezza = New System.Windows.Forms.TextBox()
        Me.txtProfondità = New System.Windows.Forms.TextBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.mnu_Formato = New System.Windows.Forms.LinkLabel()
        Me.pan_FiltroMagazzino = New System.Windows.Forms.Panel()
        Me.mnu_Magazzino = New System.Windows.Forms.LinkLabel()
        Me.pan_Causale = New System.Windows.Forms.Panel()
        Me.lnkAnnullaFiltroCausale = New System.Windows.Forms.LinkLabel()
        Me.mnu_Causale = New System.Windows.Forms.LinkLabel()
        Me.txtCausale = New System.Windows.Forms.TextBox()
        Me.pan_TipoConto = New System.Windows.Forms.Panel()
        Me.txtIDConto = New System.Windows.Forms.TextBox()
        Me.lblErr = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.btnApriDlgConti = New System.Windows.Forms.Button()
        Me.btnApriElenco = New System.Windows.Forms.Button()
        Me.txtDescrizioneConto = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtConto = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lnkDelFiltroTipoConto = New System.Windows.Forms.LinkLabel()
        Me.mnu_TipoConto = New System.Windows.Forms.LinkLabel()
        Me.pan_ClienteFornitore = New System.Windows.Forms.Panel()
        Me.chkFornitoreRiferimento = New System.Windows.Forms.CheckBox()
        Me.lnkDelFiltroNominativi = New System.Windows.Forms.LinkLabel()
        Me.mnu_ClienteFornitore = New System.Windows.Forms.LinkLabel()
        Me.panAggiornaDatiInTab = New System.Windows.Forms.Panel()
        Me.btnUpdateCodArtInMov = New System.Windows.Forms.Button()
        Me.lnkAggiornaDatiInTab = New System.Windows.Forms.LinkLabel()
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
        Me.panDateRicerca.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.panOpzFiltraDescrizione.SuspendLayout()
        Me.panOpzFiltraCodArt.SuspendLayout()
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.panelPulsanti.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panScrollRecord.SuspendLayout()
        Me.FlowPanelFiltri.SuspendLayout()
        Me.panPeriodo.SuspendLayout()
        Me.pan_LottoSeriale.SuspendLayout()
        Me.pan_TagliaCOlori.SuspendLayout()
        Me.pan_Formato.SuspendLayout()
        Me.pan_FiltroMagazzino.SuspendLayout()
        Me.pan_Causale.SuspendLayout()
        Me.pan_TipoConto.SuspendLayout()
        Me.pan_ClienteFornitore.SuspendLayout()
        Me.panAggiornaDatiInTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino.DisplayMember = "Magazzino"
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(6, 23)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(264, 21)
        Me.cmbMagazzino.TabIndex = 708
        Me.cmbMagazzino.ValueMember = "IDMagazzino"
        '
        'opzVisualizzaNotaInStampa
        '
        Me.opzVisualizzaNotaInStampa.AutoSize = True
        Me.opzVisualizzaNotaInStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzVisualizzaNotaInStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzVisualizzaNotaInStampa.ForeColor = System.Drawing.Color.Navy
        Me.opzVisualizzaNotaInStampa.Location = New System.Drawing.Point(135, 55)
        Me.opzVisualizzaNotaInStampa.Name = "opzVisualizzaNotaInStampa"
        Me.opzVisualizzaNotaInStampa.Size = New System.Drawing.Size(130, 17)
        Me.opzVisualizzaNotaInStampa.TabIndex = 703
        Me.opzVisualizzaNotaInStampa.Text = "Visualizza in Stampa"
        Me.opzVisualizzaNotaInStampa.UseVisualStyleBackColor = True
        '
        'btnClienti
        '
        Me.btnClienti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClienti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnClienti.Image = My.Resources.Resources.w10_search_25px
        Me.btnClienti.Location = New System.Drawing.Point(243, 25)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(30, 30)
        Me.btnClienti.TabIndex = 744
        Me.btnClienti.UseVisualStyleBackColor = False
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.White
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(221, 33)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 712
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(4, 33)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(236, 22)
        Me.txtCercaXNominativo.TabIndex = 713
        '
        'txtIDAnagr
        '
        Me.txtIDAnagr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDAnagr.Location = New System.Drawing.Point(233, 3)
        Me.txtIDAnagr.Name = "txtIDAnagr"
        Me.txtIDAnagr.Size = New System.Drawing.Size(37, 22)
        Me.txtIDAnagr.TabIndex = 564
        Me.txtIDAnagr.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(6, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 702
        Me.Label4.Text = "Note Movimento"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtNOteMovimento
        '
        Me.txtNOteMovimento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNOteMovimento.Location = New System.Drawing.Point(6, 76)
        Me.txtNOteMovimento.Name = "txtNOteMovimento"
        Me.txtNOteMovimento.Size = New System.Drawing.Size(264, 22)
        Me.txtNOteMovimento.TabIndex = 701
        '
        'opzGiornoCorr
        '
        Me.opzGiornoCorr.AutoSize = True
        Me.opzGiornoCorr.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzGiornoCorr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.opzGiornoCorr.Checked = True
        Me.opzGiornoCorr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzGiornoCorr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzGiornoCorr.ForeColor = System.Drawing.Color.White
        Me.opzGiornoCorr.Location = New System.Drawing.Point(7, 22)
        Me.opzGiornoCorr.Name = "opzGiornoCorr"
        Me.opzGiornoCorr.Size = New System.Drawing.Size(107, 17)
        Me.opzGiornoCorr.TabIndex = 502
        Me.opzGiornoCorr.TabStop = True
        Me.opzGiornoCorr.Text = "Giorno corrente"
        Me.opzGiornoCorr.UseVisualStyleBackColor = False
        '
        'cmbAnno1
        '
        Me.cmbAnno1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAnno1.Enabled = False
        Me.cmbAnno1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbAnno1.FormattingEnabled = True
        Me.cmbAnno1.Items.AddRange(New Object() {"2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.cmbAnno1.Location = New System.Drawing.Point(192, 43)
        Me.cmbAnno1.Name = "cmbAnno1"
        Me.cmbAnno1.Size = New System.Drawing.Size(78, 21)
        Me.cmbAnno1.TabIndex = 508
        '
        'opzAdOggi
        '
        Me.opzAdOggi.AutoSize = True
        Me.opzAdOggi.BackColor = System.Drawing.Color.Transparent
        Me.opzAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAdOggi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAdOggi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAdOggi.Location = New System.Drawing.Point(7, 44)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(93, 17)
        Me.opzAdOggi.TabIndex = 504
        Me.opzAdOggi.Text = "Fino ad Oggi"
        Me.opzAdOggi.UseVisualStyleBackColor = False
        '
        'opzMeseCorrente
        '
        Me.opzMeseCorrente.AutoSize = True
        Me.opzMeseCorrente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMeseCorrente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzMeseCorrente.Location = New System.Drawing.Point(122, 22)
        Me.opzMeseCorrente.Name = "opzMeseCorrente"
        Me.opzMeseCorrente.Size = New System.Drawing.Size(98, 17)
        Me.opzMeseCorrente.TabIndex = 503
        Me.opzMeseCorrente.Text = "Mese corrente"
        Me.opzMeseCorrente.UseVisualStyleBackColor = True
        '
        'opzAnno
        '
        Me.opzAnno.AutoSize = True
        Me.opzAnno.BackColor = System.Drawing.Color.Transparent
        Me.opzAnno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAnno.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAnno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAnno.Location = New System.Drawing.Point(122, 43)
        Me.opzAnno.Name = "opzAnno"
        Me.opzAnno.Size = New System.Drawing.Size(72, 17)
        Me.opzAnno.TabIndex = 507
        Me.opzAnno.Text = "Per Anno"
        Me.opzAnno.UseVisualStyleBackColor = False
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDate.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzDate.Location = New System.Drawing.Point(7, 66)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(100, 17)
        Me.opzDate.TabIndex = 505
        Me.opzDate.Text = "Cerca per Date"
        Me.opzDate.UseVisualStyleBackColor = True
        '
        'panDateRicerca
        '
        Me.panDateRicerca.Controls.Add(Me.EticDataFine)
        Me.panDateRicerca.Controls.Add(Me.eticDataInizio)
        Me.panDateRicerca.Controls.Add(Me.dteDataFine)
        Me.panDateRicerca.Controls.Add(Me.dteDataInizio)
        Me.panDateRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.panDateRicerca.Location = New System.Drawing.Point(7, 87)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.Size = New System.Drawing.Size(263, 53)
        Me.panDateRicerca.TabIndex = 506
        Me.panDateRicerca.Visible = False
        '
        'EticDataFine
        '
        Me.EticDataFine.BackColor = System.Drawing.Color.PapayaWhip
        Me.EticDataFine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EticDataFine.Location = New System.Drawing.Point(141, 8)
        Me.EticDataFine.Name = "EticDataFine"
        Me.EticDataFine.Size = New System.Drawing.Size(98, 15)
        Me.EticDataFine.TabIndex = 566
        Me.EticDataFine.Text = "Data Fine"
        Me.EticDataFine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'eticDataInizio
        '
        Me.eticDataInizio.BackColor = System.Drawing.Color.PapayaWhip
        Me.eticDataInizio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eticDataInizio.Location = New System.Drawing.Point(24, 8)
        Me.eticDataInizio.Name = "eticDataInizio"
        Me.eticDataInizio.Size = New System.Drawing.Size(103, 15)
        Me.eticDataInizio.TabIndex = 565
        Me.eticDataInizio.Text = "Data Inizio"
        Me.eticDataInizio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dteDataFine
        '
        Me.dteDataFine.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataFine.Location = New System.Drawing.Point(141, 23)
        Me.dteDataFine.Name = "dteDataFine"
        Me.dteDataFine.Size = New System.Drawing.Size(98, 21)
        Me.dteDataFine.TabIndex = 564
        '
        'dteDataInizio
        '
        Me.dteDataInizio.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataInizio.Location = New System.Drawing.Point(24, 23)
        Me.dteDataInizio.Name = "dteDataInizio"
        Me.dteDataInizio.Size = New System.Drawing.Size(103, 21)
        Me.dteDataInizio.TabIndex = 563
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label17.Location = New System.Drawing.Point(100, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 13)
        Me.Label17.TabIndex = 745
        Me.Label17.Text = "Colore"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtColore
        '
        Me.txtColore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtColore.Location = New System.Drawing.Point(100, 39)
        Me.txtColore.Name = "txtColore"
        Me.txtColore.Size = New System.Drawing.Size(172, 22)
        Me.txtColore.TabIndex = 743
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(7, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 13)
        Me.Label13.TabIndex = 744
        Me.Label13.Text = "Taglia"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTaglia
        '
        Me.txtTaglia.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTaglia.Location = New System.Drawing.Point(7, 39)
        Me.txtTaglia.Name = "txtTaglia"
        Me.txtTaglia.Size = New System.Drawing.Size(82, 22)
        Me.txtTaglia.TabIndex = 742
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.SystemColors.Control
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.chkSpostamentoMerce)
        Me.Panel10.Controls.Add(Me.opzCaricoEScarico)
        Me.Panel10.Controls.Add(Me.opzSoloScarico)
        Me.Panel10.Controls.Add(Me.opzSoloCarico)
        Me.Panel10.Location = New System.Drawing.Point(3, 157)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(278, 65)
        Me.Panel10.TabIndex = 739
        '
        'chkSpostamentoMerce
        '
        Me.chkSpostamentoMerce.AutoSize = True
        Me.chkSpostamentoMerce.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkSpostamentoMerce.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkSpostamentoMerce.Location = New System.Drawing.Point(136, 35)
        Me.chkSpostamentoMerce.Name = "chkSpostamentoMerce"
        Me.chkSpostamentoMerce.Size = New System.Drawing.Size(127, 17)
        Me.chkSpostamentoMerce.TabIndex = 707
        Me.chkSpostamentoMerce.Text = "Spostamento merce"
        Me.chkSpostamentoMerce.UseVisualStyleBackColor = True
        '
        'opzCaricoEScarico
        '
        Me.opzCaricoEScarico.AutoSize = True
        Me.opzCaricoEScarico.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzCaricoEScarico.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.opzCaricoEScarico.Checked = True
        Me.opzCaricoEScarico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCaricoEScarico.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCaricoEScarico.ForeColor = System.Drawing.Color.White
        Me.opzCaricoEScarico.Location = New System.Drawing.Point(7, 11)
        Me.opzCaricoEScarico.Name = "opzCaricoEScarico"
        Me.opzCaricoEScarico.Size = New System.Drawing.Size(105, 17)
        Me.opzCaricoEScarico.TabIndex = 503
        Me.opzCaricoEScarico.TabStop = True
        Me.opzCaricoEScarico.Text = "Carico e Scarico"
        Me.opzCaricoEScarico.UseVisualStyleBackColor = False
        '
        'opzSoloScarico
        '
        Me.opzSoloScarico.AutoSize = True
        Me.opzSoloScarico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSoloScarico.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzSoloScarico.Location = New System.Drawing.Point(7, 35)
        Me.opzSoloScarico.Name = "opzSoloScarico"
        Me.opzSoloScarico.Size = New System.Drawing.Size(110, 17)
        Me.opzSoloScarico.TabIndex = 505
        Me.opzSoloScarico.Text = "Scarico / Vendite"
        Me.opzSoloScarico.UseVisualStyleBackColor = True
        '
        'opzSoloCarico
        '
        Me.opzSoloCarico.AutoSize = True
        Me.opzSoloCarico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSoloCarico.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzSoloCarico.Location = New System.Drawing.Point(136, 11)
        Me.opzSoloCarico.Name = "opzSoloCarico"
        Me.opzSoloCarico.Size = New System.Drawing.Size(108, 17)
        Me.opzSoloCarico.TabIndex = 504
        Me.opzSoloCarico.Text = "Carico / Acquisti"
        Me.opzSoloCarico.UseVisualStyleBackColor = True
        '
        'txtLottoSeriale
        '
        Me.txtLottoSeriale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtLottoSeriale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtLottoSeriale.Location = New System.Drawing.Point(7, 43)
        Me.txtLottoSeriale.Name = "txtLottoSeriale"
        Me.txtLottoSeriale.Size = New System.Drawing.Size(264, 22)
        Me.txtLottoSeriale.TabIndex = 733
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.opzCheiniziaPer_SerialeLotto)
        Me.Panel5.Controls.Add(Me.opzUgualeA_SerialeLotto)
        Me.Panel5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel5.Location = New System.Drawing.Point(7, 65)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(264, 25)
        Me.Panel5.TabIndex = 736
        '
        'opzCheiniziaPer_SerialeLotto
        '
        Me.opzCheiniziaPer_SerialeLotto.AutoSize = True
        Me.opzCheiniziaPer_SerialeLotto.Checked = True
        Me.opzCheiniziaPer_SerialeLotto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPer_SerialeLotto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheiniziaPer_SerialeLotto.Location = New System.Drawing.Point(34, 4)
        Me.opzCheiniziaPer_SerialeLotto.Name = "opzCheiniziaPer_SerialeLotto"
        Me.opzCheiniziaPer_SerialeLotto.Size = New System.Drawing.Size(102, 17)
        Me.opzCheiniziaPer_SerialeLotto.TabIndex = 729
        Me.opzCheiniziaPer_SerialeLotto.TabStop = True
        Me.opzCheiniziaPer_SerialeLotto.Text = "che inizia per..."
        Me.opzCheiniziaPer_SerialeLotto.UseVisualStyleBackColor = True
        '
        'opzUgualeA_SerialeLotto
        '
        Me.opzUgualeA_SerialeLotto.AutoSize = True
        Me.opzUgualeA_SerialeLotto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUgualeA_SerialeLotto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzUgualeA_SerialeLotto.Location = New System.Drawing.Point(151, 4)
        Me.opzUgualeA_SerialeLotto.Name = "opzUgualeA_SerialeLotto"
        Me.opzUgualeA_SerialeLotto.Size = New System.Drawing.Size(79, 17)
        Me.opzUgualeA_SerialeLotto.TabIndex = 730
        Me.opzUgualeA_SerialeLotto.Text = "uguale a..."
        Me.opzUgualeA_SerialeLotto.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(7, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 734
        Me.Label3.Text = "Lotto / Seriale"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'opzMostraComponProdottoFinito
        '
        Me.opzMostraComponProdottoFinito.AutoSize = True
        Me.opzMostraComponProdottoFinito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMostraComponProdottoFinito.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzMostraComponProdottoFinito.Location = New System.Drawing.Point(104, 23)
        Me.opzMostraComponProdottoFinito.Name = "opzMostraComponProdottoFinito"
        Me.opzMostraComponProdottoFinito.Size = New System.Drawing.Size(162, 17)
        Me.opzMostraComponProdottoFinito.TabIndex = 735
        Me.opzMostraComponProdottoFinito.Text = "Mostra Compon. prodotto"
        Me.opzMostraComponProdottoFinito.UseVisualStyleBackColor = True
        Me.opzMostraComponProdottoFinito.Visible = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.Control
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.chkArtBackup)
        Me.Panel7.Controls.Add(Me.panOpzFiltraDescrizione)
        Me.Panel7.Controls.Add(Me.txtBarcode)
        Me.Panel7.Controls.Add(Me.panOpzFiltraCodArt)
        Me.Panel7.Controls.Add(Me.txtCodArticolo)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.lblCodArt)
        Me.Panel7.Controls.Add(Me.cmbCategoria)
        Me.Panel7.Controls.Add(Me.txtDescrizione)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.lblDescrizione)
        Me.Panel7.Location = New System.Drawing.Point(3, 228)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(278, 239)
        Me.Panel7.TabIndex = 571
        '
        'chkArtBackup
        '
        Me.chkArtBackup.AutoSize = True
        Me.chkArtBackup.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.chkArtBackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkArtBackup.ForeColor = System.Drawing.Color.White
        Me.chkArtBackup.Location = New System.Drawing.Point(164, 3)
        Me.chkArtBackup.Name = "chkArtBackup"
        Me.chkArtBackup.Size = New System.Drawing.Size(107, 17)
        Me.chkArtBackup.TabIndex = 1010
        Me.chkArtBackup.Text = "Articolo Backup"
        Me.chkArtBackup.UseVisualStyleBackColor = False
        Me.chkArtBackup.Visible = False
        '
        'panOpzFiltraDescrizione
        '
        Me.panOpzFiltraDescrizione.Controls.Add(Me.opzUgualeDescr)
        Me.panOpzFiltraDescrizione.Controls.Add(Me.opzCheContieneDescr)
        Me.panOpzFiltraDescrizione.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.panOpzFiltraDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.panOpzFiltraDescrizione.Location = New System.Drawing.Point(6, 160)
        Me.panOpzFiltraDescrizione.Name = "panOpzFiltraDescrizione"
        Me.panOpzFiltraDescrizione.Size = New System.Drawing.Size(264, 24)
        Me.panOpzFiltraDescrizione.TabIndex = 729
        '
        'opzUgualeDescr
        '
        Me.opzUgualeDescr.AutoSize = True
        Me.opzUgualeDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUgualeDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzUgualeDescr.Location = New System.Drawing.Point(191, 4)
        Me.opzUgualeDescr.Name = "opzUgualeDescr"
        Me.opzUgualeDescr.Size = New System.Drawing.Size(70, 17)
        Me.opzUgualeDescr.TabIndex = 726
        Me.opzUgualeDescr.Text = "uguale a"
        Me.opzUgualeDescr.UseVisualStyleBackColor = True
        '
        'opzCheContieneDescr
        '
        Me.opzCheContieneDescr.AutoSize = True
        Me.opzCheContieneDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheContieneDescr.Location = New System.Drawing.Point(98, 4)
        Me.opzCheContieneDescr.Name = "opzCheContieneDescr"
        Me.opzCheContieneDescr.Size = New System.Drawing.Size(91, 17)
        Me.opzCheContieneDescr.TabIndex = 725
        Me.opzCheContieneDescr.Text = "che contiene"
        Me.opzCheContieneDescr.UseVisualStyleBackColor = True
        '
        'opzCheiniziaPerDescr
        '
        Me.opzCheiniziaPerDescr.AutoSize = True
        Me.opzCheiniziaPerDescr.Checked = True
        Me.opzCheiniziaPerDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPerDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheiniziaPerDescr.Location = New System.Drawing.Point(3, 4)
        Me.opzCheiniziaPerDescr.Name = "opzCheiniziaPerDescr"
        Me.opzCheiniziaPerDescr.Size = New System.Drawing.Size(93, 17)
        Me.opzCheiniziaPerDescr.TabIndex = 724
        Me.opzCheiniziaPerDescr.TabStop = True
        Me.opzCheiniziaPerDescr.Text = "che inizia per"
        Me.opzCheiniziaPerDescr.UseVisualStyleBackColor = True
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        Me.txtBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtBarcode.Location = New System.Drawing.Point(6, 26)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(264, 22)
        Me.txtBarcode.TabIndex = 1
        '
        'panOpzFiltraCodArt
        '
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzUgualeACodArt)
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheContieneCodArt)
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheIniziaPerCodArt)
        Me.panOpzFiltraCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.panOpzFiltraCodArt.Location = New System.Drawing.Point(6, 92)
        Me.panOpzFiltraCodArt.Name = "panOpzFiltraCodArt"
        Me.panOpzFiltraCodArt.Size = New System.Drawing.Size(264, 24)
        Me.panOpzFiltraCodArt.TabIndex = 728
        '
        'opzUgualeACodArt
        '
        Me.opzUgualeACodArt.AutoSize = True
        Me.opzUgualeACodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUgualeACodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzUgualeACodArt.Location = New System.Drawing.Point(191, 4)
        Me.opzUgualeACodArt.Name = "opzUgualeACodArt"
        Me.opzUgualeACodArt.Size = New System.Drawing.Size(70, 17)
        Me.opzUgualeACodArt.TabIndex = 741
        Me.opzUgualeACodArt.Text = "uguale a"
        Me.opzUgualeACodArt.UseVisualStyleBackColor = True
        '
        'opzCheContieneCodArt
        '
        Me.opzCheContieneCodArt.AutoSize = True
        Me.opzCheContieneCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheContieneCodArt.Location = New System.Drawing.Point(98, 4)
        Me.opzCheContieneCodArt.Name = "opzCheContieneCodArt"
        Me.opzCheContieneCodArt.Size = New System.Drawing.Size(91, 17)
        Me.opzCheContieneCodArt.TabIndex = 740
        Me.opzCheContieneCodArt.Text = "che contiene"
        Me.opzCheContieneCodArt.UseVisualStyleBackColor = True
        '
        'opzCheIniziaPerCodArt
        '
        Me.opzCheIniziaPerCodArt.AutoSize = True
        Me.opzCheIniziaPerCodArt.Checked = True
        Me.opzCheIniziaPerCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheIniziaPerCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheIniziaPerCodArt.Location = New System.Drawing.Point(3, 4)
        Me.opzCheIniziaPerCodArt.Name = "opzCheIniziaPerCodArt"
        Me.opzCheIniziaPerCodArt.Size = New System.Drawing.Size(93, 17)
        Me.opzCheIniziaPerCodArt.TabIndex = 739
        Me.opzCheIniziaPerCodArt.TabStop = True
        Me.opzCheIniziaPerCodArt.Text = "che inizia per"
        Me.opzCheIniziaPerCodArt.UseVisualStyleBackColor = True
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodArticolo.Location = New System.Drawing.Point(6, 70)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(264, 22)
        Me.txtCodArticolo.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(6, 189)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 725
        Me.Label5.Text = "Categoria"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCodArt
        '
        Me.lblCodArt.AutoSize = True
        Me.lblCodArt.BackColor = System.Drawing.Color.Transparent
        Me.lblCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCodArt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCodArt.Location = New System.Drawing.Point(6, 54)
        Me.lblCodArt.Name = "lblCodArt"
        Me.lblCodArt.Size = New System.Drawing.Size(85, 13)
        Me.lblCodArt.TabIndex = 82
        Me.lblCodArt.Text = "Codice Articolo"
        Me.lblCodArt.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbCategoria
        '
        Me.cmbCategoria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCategoria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCategoria.DisplayMember = "SocietàF"
        Me.cmbCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCategoria.FormattingEnabled = True
        Me.cmbCategoria.Location = New System.Drawing.Point(6, 207)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(264, 21)
        Me.cmbCategoria.TabIndex = 4
        Me.cmbCategoria.ValueMember = "IDFornitore"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizione.Location = New System.Drawing.Point(6, 138)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(264, 22)
        Me.txtDescrizione.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(6, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 87
        Me.Label2.Text = "Codice a Barre"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblDescrizione.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDescrizione.Location = New System.Drawing.Point(6, 121)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(66, 13)
        Me.lblDescrizione.TabIndex = 86
        Me.lblDescrizione.Text = "Descrizione"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'opzInsPrzIvato
        '
        Me.opzInsPrzIvato.AutoSize = True
        Me.opzInsPrzIvato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzInsPrzIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzInsPrzIvato.ForeColor = System.Drawing.Color.Navy
        Me.opzInsPrzIvato.Location = New System.Drawing.Point(3, 25)
        Me.opzInsPrzIvato.Name = "opzInsPrzIvato"
        Me.opzInsPrzIvato.Size = New System.Drawing.Size(118, 17)
        Me.opzInsPrzIvato.TabIndex = 700
        Me.opzInsPrzIvato.Text = "Mostra Prezzi Ivati"
        Me.opzInsPrzIvato.UseVisualStyleBackColor = True
        '
        'dgMovimenti
        '
        Me.dgMovimenti.AllowUserToAddRows = False
        Me.dgMovimenti.AllowUserToDeleteRows = False
        Me.dgMovimenti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgMovimenti.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMovimenti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMovimenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMovimenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDMovArticoli, Me.DataOperazione, Me.IDcategorie, Me.categoria, Me.IDArticolo, Me.CodiceArticolo, Me.Descrizione, Me.RagSociale_DescNominativo, Me.IDAnagrafica, Me.Caricato, Me.Scaricato, Me.PrezzoUnitario, Me.PrzUnitarioIvato, Me.sconto1, Me.sconto2, Me.sconto3, Me.sconto4, Me.sconto5, Me.Causale, Me.AnnoDocumento, Me.ImportoTotale, Me.ImportoTotIvato, Me.percRicarico, Me.IDDocumento, Me.IDTipoDoc, Me.IDDettDoc, Me.IDMagazzino, Me.col_Taglia, Me.col_Colore, Me.Magazzino, Me.IDArtAssemblato, Me.IDUtente, Me.IDAliqIva, Me.AliqIva, Me.IDTipoConto, Me.TipoMovimento, Me.col_SerialeLotto, Me.col_Scadenza, Me.col_DataProduzioneLotto, Me.col_SerialeLottoPadre, Me.col_NomeFornitoreRifer, Me.IDTipologiaArticolo, Me.TipologiaConto, Me.DataFattFornitore, Me.NumFattFornitore, Me._Note, Me.colBack})
        Me.dgMovimenti.Location = New System.Drawing.Point(320, 4)
        Me.dgMovimenti.Name = "dgMovimenti"
        Me.dgMovimenti.ReadOnly = True
        Me.dgMovimenti.RowHeadersVisible = False
        Me.dgMovimenti.RowHeadersWidth = 21
        Me.dgMovimenti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgMovimenti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgMovimenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMovimenti.Size = New System.Drawing.Size(762, 466)
        Me.dgMovimenti.TabIndex = 0
        '
        'IDMovArticoli
        '
        Me.IDMovArticoli.DataPropertyName = "IDMovArticoli"
        Me.IDMovArticoli.HeaderText = "IDMovArticoli"
        Me.IDMovArticoli.Name = "IDMovArticoli"
        Me.IDMovArticoli.ReadOnly = True
        Me.IDMovArticoli.Visible = False
        '
        'DataOperazione
        '
        Me.DataOperazione.DataPropertyName = "DataOperazione"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataOperazione.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataOperazione.HeaderText = "Data Operazione"
        Me.DataOperazione.Name = "DataOperazione"
        Me.DataOperazione.ReadOnly = True
        Me.DataOperazione.Width = 80
        '
        'IDcategorie
        '
        Me.IDcategorie.DataPropertyName = "IDcategorie"
        Me.IDcategorie.HeaderText = "IDcategorie"
        Me.IDcategorie.Name = "IDcategorie"
        Me.IDcategorie.ReadOnly = True
        Me.IDcategorie.Visible = False
        '
        'categoria
        '
        Me.categoria.DataPropertyName = "categoria"
        Me.categoria.HeaderText = "Categoria"
        Me.categoria.Name = "categoria"
        Me.categoria.ReadOnly = True
        Me.categoria.Visible = False
        '
        'IDArticolo
        '
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.HeaderText = "IDArticolo"
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.ReadOnly = True
        Me.IDArticolo.Visible = False
        '
        'CodiceArticolo
        '
        Me.CodiceArticolo.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticolo.HeaderText = "Cod.Articolo"
        Me.CodiceArticolo.Name = "CodiceArticolo"
        Me.CodiceArticolo.ReadOnly = True
        Me.CodiceArticolo.Width = 80
        '
        'Descrizione
        '
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        Me.Descrizione.Width = 150
        '
        'RagSociale_DescNominativo
        '
        Me.RagSociale_DescNominativo.DataPropertyName = "RagSociale_DescNominativo"
        Me.RagSociale_DescNominativo.HeaderText = "Rag.Sociale/Nominativo"
        Me.RagSociale_DescNominativo.Name = "RagSociale_DescNominativo"
        Me.RagSociale_DescNominativo.ReadOnly = True
        Me.RagSociale_DescNominativo.Width = 150
        '
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.ReadOnly = True
        Me.IDAnagrafica.Visible = False
        '
        'Caricato
        '
        Me.Caricato.DataPropertyName = "Caricato"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.Caricato.DefaultCellStyle = DataGridViewCellStyle3
        Me.Caricato.HeaderText = "Caricato"
        Me.Caricato.Name = "Caricato"
        Me.Caricato.ReadOnly = True
        Me.Caricato.Width = 60
        '
        'Scaricato
        '
        Me.Scaricato.DataPropertyName = "Scaricato"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.Scaricato.DefaultCellStyle = DataGridViewCellStyle4
        Me.Scaricato.HeaderText = "Scaricato"
        Me.Scaricato.Name = "Scaricato"
        Me.Scaricato.ReadOnly = True
        Me.Scaricato.Width = 60
        '
        'PrezzoUnitario
        '
        Me.PrezzoUnitario.DataPropertyName = "PrezzoUnitario"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.PrezzoUnitario.DefaultCellStyle = DataGridViewCellStyle5
        Me.PrezzoUnitario.HeaderText = "Prz.Unitario"
        Me.PrezzoUnitario.Name = "PrezzoUnitario"
        Me.PrezzoUnitario.ReadOnly = True
        '
        'PrzUnitarioIvato
        '
        Me.PrzUnitarioIvato.DataPropertyName = "PrzUnitarioIvato"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.PrzUnitarioIvato.DefaultCellStyle = DataGridViewCellStyle6
        Me.PrzUnitarioIvato.HeaderText = "Prz. Unitario Ivato"
        Me.PrzUnitarioIvato.Name = "PrzUnitarioIvato"
        Me.PrzUnitarioIvato.ReadOnly = True
        Me.PrzUnitarioIvato.Visible = False
        '
        'sconto1
        '
        Me.sconto1.DataPropertyName = "Sconto1"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.sconto1.DefaultCellStyle = DataGridViewCellStyle7
        Me.sconto1.HeaderText = "% sconto 1"
        Me.sconto1.Name = "sconto1"
        Me.sconto1.ReadOnly = True
        '
        'sconto2
        '
        Me.sconto2.DataPropertyName = "Sconto2"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.sconto2.DefaultCellStyle = DataGridViewCellStyle8
        Me.sconto2.HeaderText = "% sconto 2"
        Me.sconto2.Name = "sconto2"
        Me.sconto2.ReadOnly = True
        '
        'sconto3
        '
        Me.sconto3.DataPropertyName = "Sconto3"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.sconto3.DefaultCellStyle = DataGridViewCellStyle9
        Me.sconto3.HeaderText = "% sconto 3"
        Me.sconto3.Name = "sconto3"
        Me.sconto3.ReadOnly = True
        '
        'sconto4
        '
        Me.sconto4.DataPropertyName = "Sconto4"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.sconto4.DefaultCellStyle = DataGridViewCellStyle10
        Me.sconto4.HeaderText = "% sconto 4"
        Me.sconto4.Name = "sconto4"
        Me.sconto4.ReadOnly = True
        '
        'sconto5
        '
        Me.sconto5.DataPropertyName = "Sconto5"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.sconto5.DefaultCellStyle = DataGridViewCellStyle11
        Me.sconto5.HeaderText = "% sconto 5"
        Me.sconto5.Name = "sconto5"
        Me.sconto5.ReadOnly = True
        '
        'Causale
        '
        Me.Causale.DataPropertyName = "Causale"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Causale.DefaultCellStyle = DataGridViewCellStyle12
        Me.Causale.HeaderText = "Causale"
        Me.Causale.Name = "Causale"
        Me.Causale.ReadOnly = True
        Me.Causale.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Causale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Causale.Width = 250
        '
        'AnnoDocumento
        '
        Me.AnnoDocumento.DataPropertyName = "AnnoDocumento"
        Me.AnnoDocumento.HeaderText = "Anno"
        Me.AnnoDocumento.Name = "AnnoDocumento"
        Me.AnnoDocumento.ReadOnly = True
        Me.AnnoDocumento.Visible = False
        Me.AnnoDocumento.Width = 60
        '
        'ImportoTotale
        '
        Me.ImportoTotale.DataPropertyName = "ImportoTotale"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = "0"
        Me.ImportoTotale.DefaultCellStyle = DataGridViewCellStyle13
        Me.ImportoTotale.HeaderText = "Importo Tot. "
        Me.ImportoTotale.Name = "ImportoTotale"
        Me.ImportoTotale.ReadOnly = True
        '
        'ImportoTotIvato
        '
        Me.ImportoTotIvato.DataPropertyName = "ImportoTotIvato"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = "0"
        Me.ImportoTotIvato.DefaultCellStyle = DataGridViewCellStyle14
        Me.ImportoTotIvato.HeaderText = "Imp.Tot. Ivato"
        Me.ImportoTotIvato.Name = "ImportoTotIvato"
        Me.ImportoTotIvato.ReadOnly = True
        Me.ImportoTotIvato.Visible = False
        '
        'percRicarico
        '
        Me.percRicarico.DataPropertyName = "percRicarico"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.percRicarico.DefaultCellStyle = DataGridViewCellStyle15
        Me.percRicarico.HeaderText = "percRicarico"
        Me.percRicarico.Name = "percRicarico"
        Me.percRicarico.ReadOnly = True
        Me.percRicarico.Visible = False
        '
        'IDDocumento
        '
        Me.IDDocumento.DataPropertyName = "IDDocumento"
        Me.IDDocumento.HeaderText = "IDDocumento"
        Me.IDDocumento.Name = "IDDocumento"
        Me.IDDocumento.ReadOnly = True
        Me.IDDocumento.Visible = False
        '
        'IDTipoDoc
        '
        Me.IDTipoDoc.DataPropertyName = "IDTipoDoc"
        Me.IDTipoDoc.HeaderText = "IDTipoDoc"
        Me.IDTipoDoc.Name = "IDTipoDoc"
        Me.IDTipoDoc.ReadOnly = True
        Me.IDTipoDoc.Visible = False
        '
        'IDDettDoc
        '
        Me.IDDettDoc.DataPropertyName = "IDDettDoc"
        Me.IDDettDoc.HeaderText = "IDDettDoc"
        Me.IDDettDoc.Name = "IDDettDoc"
        Me.IDDettDoc.ReadOnly = True
        Me.IDDettDoc.Visible = False
        '
        'IDMagazzino
        '
        Me.IDMagazzino.DataPropertyName = "IDMagazzino"
        Me.IDMagazzino.HeaderText = "IDMagazzino"
        Me.IDMagazzino.Name = "IDMagazzino"
        Me.IDMagazzino.ReadOnly = True
        Me.IDMagazzino.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IDMagazzino.Visible = False
        '
        'col_Taglia
        '
        Me.col_Taglia.DataPropertyName = "Taglia"
        Me.col_Taglia.HeaderText = "Taglia"
        Me.col_Taglia.Name = "col_Taglia"
        Me.col_Taglia.ReadOnly = True
        '
        'col_Colore
        '
        Me.col_Colore.DataPropertyName = "Colore"
        Me.col_Colore.HeaderText = "Colore"
        Me.col_Colore.Name = "col_Colore"
        Me.col_Colore.ReadOnly = True
        '
        'Magazzino
        '
        Me.Magazzino.DataPropertyName = "Magazzino"
        Me.Magazzino.HeaderText = "Magazzino"
        Me.Magazzino.Name = "Magazzino"
        Me.Magazzino.ReadOnly = True
        '
        'IDArtAssemblato
        '
        Me.IDArtAssemblato.DataPropertyName = "IDArtAssemblato"
        Me.IDArtAssemblato.HeaderText = "IDArtAssemblato"
        Me.IDArtAssemblato.Name = "IDArtAssemblato"
        Me.IDArtAssemblato.ReadOnly = True
        Me.IDArtAssemblato.Visible = False
        '
        'IDUtente
        '
        Me.IDUtente.DataPropertyName = "IDUtente"
        Me.IDUtente.HeaderText = "IDUtente"
        Me.IDUtente.Name = "IDUtente"
        Me.IDUtente.ReadOnly = True
        Me.IDUtente.Visible = False
        '
        'IDAliqIva
        '
        Me.IDAliqIva.DataPropertyName = "IDAliqIva"
        Me.IDAliqIva.HeaderText = "IDAliqIva"
        Me.IDAliqIva.Name = "IDAliqIva"
        Me.IDAliqIva.ReadOnly = True
        Me.IDAliqIva.Visible = False
        '
        'AliqIva
        '
        Me.AliqIva.DataPropertyName = "AliqIva"
        Me.AliqIva.HeaderText = "AliqIva"
        Me.AliqIva.Name = "AliqIva"
        Me.AliqIva.ReadOnly = True
        Me.AliqIva.Visible = False
        '
        'IDTipoConto
        '
        Me.IDTipoConto.DataPropertyName = "IDTipoConto"
        Me.IDTipoConto.HeaderText = "IDTipoConto"
        Me.IDTipoConto.Name = "IDTipoConto"
        Me.IDTipoConto.ReadOnly = True
        Me.IDTipoConto.Visible = False
        '
        'TipoMovimento
        '
        Me.TipoMovimento.DataPropertyName = "TipoMovimento"
        Me.TipoMovimento.HeaderText = "TipoMovimento"
        Me.TipoMovimento.Name = "TipoMovimento"
        Me.TipoMovimento.ReadOnly = True
        '
        'col_SerialeLotto
        '
        Me.col_SerialeLotto.DataPropertyName = "SerialeLotto"
        Me.col_SerialeLotto.HeaderText = "Seriale/Lotto"
        Me.col_SerialeLotto.Name = "col_SerialeLotto"
        Me.col_SerialeLotto.ReadOnly = True
        '
        'col_Scadenza
        '
        Me.col_Scadenza.DataPropertyName = "Scadenza"
        Me.col_Scadenza.HeaderText = "Scadenza Lotto"
        Me.col_Scadenza.Name = "col_Scadenza"
        Me.col_Scadenza.ReadOnly = True
        '
        'col_DataProduzioneLotto
        '
        Me.col_DataProduzioneLotto.DataPropertyName = "DataProduzioneLotto"
        Me.col_DataProduzioneLotto.HeaderText = "Data Produzione Lotto"
        Me.col_DataProduzioneLotto.Name = "col_DataProduzioneLotto"
        Me.col_DataProduzioneLotto.ReadOnly = True
        '
        'col_SerialeLottoPadre
        '
        Me.col_SerialeLottoPadre.DataPropertyName = "SerialeLottoPadre"
        Me.col_SerialeLottoPadre.HeaderText = "Seriale/Lotto Padre"
        Me.col_SerialeLottoPadre.Name = "col_SerialeLottoPadre"
        Me.col_SerialeLottoPadre.ReadOnly = True
        '
        'col_NomeFornitoreRifer
        '
        Me.col_NomeFornitoreRifer.DataPropertyName = "NomeFornitoreRiferimento"
        Me.col_NomeFornitoreRifer.HeaderText = "Fornitore Riferimento"
        Me.col_NomeFornitoreRifer.Name = "col_NomeFornitoreRifer"
        Me.col_NomeFornitoreRifer.ReadOnly = True
        '
        'IDTipologiaArticolo
        '
        Me.IDTipologiaArticolo.DataPropertyName = "IDTipologiaArticolo"
        Me.IDTipologiaArticolo.HeaderText = "IDTipologiaArticolo"
        Me.IDTipologiaArticolo.Name = "IDTipologiaArticolo"
        Me.IDTipologiaArticolo.ReadOnly = True
        Me.IDTipologiaArticolo.Visible = False
        '
        'TipologiaConto
        '
        Me.TipologiaConto.DataPropertyName = "TipologiaConto"
        Me.TipologiaConto.HeaderText = "Tipologia"
        Me.TipologiaConto.Name = "TipologiaConto"
        Me.TipologiaConto.ReadOnly = True
        '
        'DataFattFornitore
        '
        Me.DataFattFornitore.DataPropertyName = "DataFattFornitore"
        Me.DataFattFornitore.HeaderText = "Data Fatt Forn."
        Me.DataFattFornitore.Name = "DataFattFornitore"
        Me.DataFattFornitore.ReadOnly = True
        '
        'NumFattFornitore
        '
        Me.NumFattFornitore.DataPropertyName = "NumFattFornitore"
        Me.NumFattFornitore.HeaderText = "N° Fatt Forn."
        Me.NumFattFornitore.Name = "NumFattFornitore"
        Me.NumFattFornitore.ReadOnly = True
        '
        '_Note
        '
        Me._Note.DataPropertyName = "Note"
        Me._Note.HeaderText = "Note"
        Me._Note.Name = "_Note"
        Me._Note.ReadOnly = True
        '
        'colBack
        '
        Me.colBack.DataPropertyName = "colBACK"
        Me.colBack.HeaderText = "colBack"
        Me.colBack.Name = "colBack"
        Me.colBack.ReadOnly = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(161, 107)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(446, 10)
        Me.ProgressBar1.TabIndex = 532
        Me.ProgressBar1.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Me.chkAttivaPaginazione)
        Me.Panel4.Controls.Add(Me.lblNumTotRecord)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.lnkDimCarattere)
        Me.Panel4.Controls.Add(Me.opzInsPrzIvato)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.lblQtaScaricataVenduta)
        Me.Panel4.Controls.Add(Me.lblQtaScaricataPerSpostamento)
        Me.Panel4.Controls.Add(Me.lblTotVenduto)
        Me.Panel4.Controls.Add(Me.lblTotCosto)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.lblTotaleCosto)
        Me.Panel4.Controls.Add(Me.lblTotaleVenduto)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.lblQtaScaricataPerRettifica)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.lblQtaCaricataPerSpostamento)
        Me.Panel4.Controls.Add(Me.lblQtaCaricataPerRettifica)
        Me.Panel4.Controls.Add(Me.lblQtaCaricataAcquistata)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.ProgressBar1)
        Me.Panel4.Location = New System.Drawing.Point(320, 506)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(762, 125)
        Me.Panel4.TabIndex = 569
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.Controls.Add(Me.lblDiffCarico_Scarico)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.lblDiffAcq_Vend)
        Me.Panel1.Location = New System.Drawing.Point(615, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(141, 103)
        Me.Panel1.TabIndex = 772
        '
        'lblDiffCarico_Scarico
        '
        Me.lblDiffCarico_Scarico.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDiffCarico_Scarico.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDiffCarico_Scarico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDiffCarico_Scarico.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblDiffCarico_Scarico.ForeColor = System.Drawing.Color.Blue
        Me.lblDiffCarico_Scarico.Location = New System.Drawing.Point(13, 25)
        Me.lblDiffCarico_Scarico.Name = "lblDiffCarico_Scarico"
        Me.lblDiffCarico_Scarico.Size = New System.Drawing.Size(115, 24)
        Me.lblDiffCarico_Scarico.TabIndex = 769
        Me.lblDiffCarico_Scarico.Text = "0"
        Me.lblDiffCarico_Scarico.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(18, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 13)
        Me.Label9.TabIndex = 770
        Me.Label9.Text = "Valore in deposito"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label16.Location = New System.Drawing.Point(16, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 13)
        Me.Label16.TabIndex = 768
        Me.Label16.Text = "Diff. Carico - Scarico"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblDiffAcq_Vend
        '
        Me.lblDiffAcq_Vend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDiffAcq_Vend.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDiffAcq_Vend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDiffAcq_Vend.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblDiffAcq_Vend.ForeColor = System.Drawing.Color.Blue
        Me.lblDiffAcq_Vend.Location = New System.Drawing.Point(11, 72)
        Me.lblDiffAcq_Vend.Name = "lblDiffAcq_Vend"
        Me.lblDiffAcq_Vend.Size = New System.Drawing.Size(115, 24)
        Me.lblDiffAcq_Vend.TabIndex = 771
        Me.lblDiffAcq_Vend.Text = "0"
        Me.lblDiffAcq_Vend.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'chkAttivaPaginazione
        '
        Me.chkAttivaPaginazione.AutoSize = True
        Me.chkAttivaPaginazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAttivaPaginazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkAttivaPaginazione.ForeColor = System.Drawing.Color.Navy
        Me.chkAttivaPaginazione.Location = New System.Drawing.Point(3, 51)
        Me.chkAttivaPaginazione.Name = "chkAttivaPaginazione"
        Me.chkAttivaPaginazione.Size = New System.Drawing.Size(145, 17)
        Me.chkAttivaPaginazione.TabIndex = 767
        Me.chkAttivaPaginazione.Text = "Attiva Paginazione Dati"
        Me.chkAttivaPaginazione.UseVisualStyleBackColor = True
        '
        'lblNumTotRecord
        '
        Me.lblNumTotRecord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumTotRecord.AutoSize = True
        Me.lblNumTotRecord.BackColor = System.Drawing.Color.Transparent
        Me.lblNumTotRecord.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNumTotRecord.Location = New System.Drawing.Point(5, 6)
        Me.lblNumTotRecord.Name = "lblNumTotRecord"
        Me.lblNumTotRecord.Size = New System.Drawing.Size(64, 13)
        Me.lblNumTotRecord.TabIndex = 766
        Me.lblNumTotRecord.Text = "Tot Record:"
        Me.lblNumTotRecord.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label19.Location = New System.Drawing.Point(504, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 13)
        Me.Label19.TabIndex = 765
        Me.Label19.Text = "Carico merce"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lnkDimCarattere
        '
        Me.lnkDimCarattere.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkDimCarattere.AutoSize = True
        Me.lnkDimCarattere.BackColor = System.Drawing.SystemColors.Info
        Me.lnkDimCarattere.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkDimCarattere.LinkColor = System.Drawing.Color.Navy
        Me.lnkDimCarattere.Location = New System.Drawing.Point(5, 102)
        Me.lnkDimCarattere.Name = "lnkDimCarattere"
        Me.lnkDimCarattere.Size = New System.Drawing.Size(92, 13)
        Me.lnkDimCarattere.TabIndex = 733
        Me.lnkDimCarattere.TabStop = True
        Me.lnkDimCarattere.Text = "Impost. Caratteri"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label18.Location = New System.Drawing.Point(273, 4)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 13)
        Me.Label18.TabIndex = 764
        Me.Label18.Text = "Scarico merce"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(182, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 753
        Me.Label7.Text = "Qtà Venduta"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblQtaScaricataVenduta
        '
        Me.lblQtaScaricataVenduta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblQtaScaricataVenduta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaScaricataVenduta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQtaScaricataVenduta.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblQtaScaricataVenduta.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaScaricataVenduta.Location = New System.Drawing.Point(263, 61)
        Me.lblQtaScaricataVenduta.Name = "lblQtaScaricataVenduta"
        Me.lblQtaScaricataVenduta.Size = New System.Drawing.Size(115, 20)
        Me.lblQtaScaricataVenduta.TabIndex = 758
        Me.lblQtaScaricataVenduta.Text = "0"
        Me.lblQtaScaricataVenduta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblQtaScaricataPerSpostamento
        '
        Me.lblQtaScaricataPerSpostamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblQtaScaricataPerSpostamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaScaricataPerSpostamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQtaScaricataPerSpostamento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblQtaScaricataPerSpostamento.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaScaricataPerSpostamento.Location = New System.Drawing.Point(263, 21)
        Me.lblQtaScaricataPerSpostamento.Name = "lblQtaScaricataPerSpostamento"
        Me.lblQtaScaricataPerSpostamento.Size = New System.Drawing.Size(115, 20)
        Me.lblQtaScaricataPerSpostamento.TabIndex = 759
        Me.lblQtaScaricataPerSpostamento.Text = "0"
        Me.lblQtaScaricataPerSpostamento.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblTotVenduto
        '
        Me.lblTotVenduto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotVenduto.AutoSize = True
        Me.lblTotVenduto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotVenduto.Location = New System.Drawing.Point(163, 85)
        Me.lblTotVenduto.Name = "lblTotVenduto"
        Me.lblTotVenduto.Size = New System.Drawing.Size(90, 13)
        Me.lblTotVenduto.TabIndex = 751
        Me.lblTotVenduto.Text = "Importo Vendita"
        Me.lblTotVenduto.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblTotCosto
        '
        Me.lblTotCosto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotCosto.AutoSize = True
        Me.lblTotCosto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotCosto.Location = New System.Drawing.Point(388, 85)
        Me.lblTotCosto.Name = "lblTotCosto"
        Me.lblTotCosto.Size = New System.Drawing.Size(96, 13)
        Me.lblTotCosto.TabIndex = 749
        Me.lblTotCosto.Text = "Importo Acquisto"
        Me.lblTotCosto.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label12.Location = New System.Drawing.Point(188, 45)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 13)
        Me.Label12.TabIndex = 761
        Me.Label12.Text = "Per rettifica"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotaleCosto
        '
        Me.lblTotaleCosto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotaleCosto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotaleCosto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotaleCosto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotaleCosto.ForeColor = System.Drawing.Color.Blue
        Me.lblTotaleCosto.Location = New System.Drawing.Point(494, 81)
        Me.lblTotaleCosto.Name = "lblTotaleCosto"
        Me.lblTotaleCosto.Size = New System.Drawing.Size(115, 20)
        Me.lblTotaleCosto.TabIndex = 748
        Me.lblTotaleCosto.Text = "0"
        Me.lblTotaleCosto.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblTotaleVenduto
        '
        Me.lblTotaleVenduto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotaleVenduto.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotaleVenduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotaleVenduto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotaleVenduto.ForeColor = System.Drawing.Color.Blue
        Me.lblTotaleVenduto.Location = New System.Drawing.Point(263, 81)
        Me.lblTotaleVenduto.Name = "lblTotaleVenduto"
        Me.lblTotaleVenduto.Size = New System.Drawing.Size(115, 20)
        Me.lblTotaleVenduto.TabIndex = 750
        Me.lblTotaleVenduto.Text = "0"
        Me.lblTotaleVenduto.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(391, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 13)
        Me.Label8.TabIndex = 754
        Me.Label8.Text = "Per spostamento"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblQtaScaricataPerRettifica
        '
        Me.lblQtaScaricataPerRettifica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblQtaScaricataPerRettifica.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaScaricataPerRettifica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQtaScaricataPerRettifica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblQtaScaricataPerRettifica.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaScaricataPerRettifica.Location = New System.Drawing.Point(263, 41)
        Me.lblQtaScaricataPerRettifica.Name = "lblQtaScaricataPerRettifica"
        Me.lblQtaScaricataPerRettifica.Size = New System.Drawing.Size(115, 20)
        Me.lblQtaScaricataPerRettifica.TabIndex = 763
        Me.lblQtaScaricataPerRettifica.Text = "0"
        Me.lblQtaScaricataPerRettifica.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(402, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 752
        Me.Label6.Text = "Qtà Acquistata"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblQtaCaricataPerSpostamento
        '
        Me.lblQtaCaricataPerSpostamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblQtaCaricataPerSpostamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaCaricataPerSpostamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQtaCaricataPerSpostamento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblQtaCaricataPerSpostamento.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaCaricataPerSpostamento.Location = New System.Drawing.Point(494, 21)
        Me.lblQtaCaricataPerSpostamento.Name = "lblQtaCaricataPerSpostamento"
        Me.lblQtaCaricataPerSpostamento.Size = New System.Drawing.Size(115, 20)
        Me.lblQtaCaricataPerSpostamento.TabIndex = 757
        Me.lblQtaCaricataPerSpostamento.Text = "0"
        Me.lblQtaCaricataPerSpostamento.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblQtaCaricataPerRettifica
        '
        Me.lblQtaCaricataPerRettifica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblQtaCaricataPerRettifica.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaCaricataPerRettifica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQtaCaricataPerRettifica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblQtaCaricataPerRettifica.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaCaricataPerRettifica.Location = New System.Drawing.Point(494, 41)
        Me.lblQtaCaricataPerRettifica.Name = "lblQtaCaricataPerRettifica"
        Me.lblQtaCaricataPerRettifica.Size = New System.Drawing.Size(115, 20)
        Me.lblQtaCaricataPerRettifica.TabIndex = 762
        Me.lblQtaCaricataPerRettifica.Text = "0"
        Me.lblQtaCaricataPerRettifica.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblQtaCaricataAcquistata
        '
        Me.lblQtaCaricataAcquistata.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblQtaCaricataAcquistata.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaCaricataAcquistata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQtaCaricataAcquistata.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblQtaCaricataAcquistata.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaCaricataAcquistata.Location = New System.Drawing.Point(494, 61)
        Me.lblQtaCaricataAcquistata.Name = "lblQtaCaricataAcquistata"
        Me.lblQtaCaricataAcquistata.Size = New System.Drawing.Size(115, 20)
        Me.lblQtaCaricataAcquistata.TabIndex = 756
        Me.lblQtaCaricataAcquistata.Text = "0"
        Me.lblQtaCaricataAcquistata.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label14.Location = New System.Drawing.Point(419, 45)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 760
        Me.Label14.Text = "Per rettifica"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(160, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 13)
        Me.Label11.TabIndex = 755
        Me.Label11.Text = "Per spostamento"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label15.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label15.Location = New System.Drawing.Point(4, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 13)
        Me.Label15.TabIndex = 727
        Me.Label15.Text = "Ordinamento"
        '
        'cmbOrdinaPer
        '
        Me.cmbOrdinaPer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbOrdinaPer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOrdinaPer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbOrdinaPer.DisplayMember = "Magazzino"
        Me.cmbOrdinaPer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrdinaPer.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbOrdinaPer.FormattingEnabled = True
        Me.cmbOrdinaPer.Items.AddRange(New Object() {"Data Operazione Crescente", "Data Operazione Decrescente", "Numero Documento Crescente", "Numero Documento Decrescente", "Rag. Sociale / Nominativo"})
        Me.cmbOrdinaPer.Location = New System.Drawing.Point(86, 4)
        Me.cmbOrdinaPer.Name = "cmbOrdinaPer"
        Me.cmbOrdinaPer.Size = New System.Drawing.Size(212, 21)
        Me.cmbOrdinaPer.TabIndex = 726
        Me.cmbOrdinaPer.ValueMember = "IDMagazzino"
        '
        'panelPulsanti
        '
        Me.panelPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panelPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelPulsanti.Controls.Add(Me.chkMovimContrassegnati)
        Me.panelPulsanti.Controls.Add(Me.btnNotaMovimento)
        Me.panelPulsanti.Controls.Add(Me.btnModifica)
        Me.panelPulsanti.Controls.Add(Me.btnSpostaInMag)
        Me.panelPulsanti.Controls.Add(Me.btnScarico)
        Me.panelPulsanti.Controls.Add(Me.BtmCarico)
        Me.panelPulsanti.Controls.Add(Me.btnElimina)
        Me.panelPulsanti.Controls.Add(Me.btnChiudi)
        Me.panelPulsanti.Controls.Add(Me.btStampa)
        Me.panelPulsanti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelPulsanti.Location = New System.Drawing.Point(4, 635)
        Me.panelPulsanti.Name = "panelPulsanti"
        Me.panelPulsanti.Size = New System.Drawing.Size(1078, 44)
        Me.panelPulsanti.TabIndex = 661
        '
        'chkMovimContrassegnati
        '
        Me.chkMovimContrassegnati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkMovimContrassegnati.AutoSize = True
        Me.chkMovimContrassegnati.BackColor = System.Drawing.Color.White
        Me.chkMovimContrassegnati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMovimContrassegnati.ForeColor = System.Drawing.Color.Navy
        Me.chkMovimContrassegnati.Location = New System.Drawing.Point(3, 6)
        Me.chkMovimContrassegnati.Name = "chkMovimContrassegnati"
        Me.chkMovimContrassegnati.Size = New System.Drawing.Size(107, 30)
        Me.chkMovimContrassegnati.TabIndex = 1013
        Me.chkMovimContrassegnati.Text = "Movimenti" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Contrassegnati"
        Me.chkMovimContrassegnati.UseVisualStyleBackColor = False
        Me.chkMovimContrassegnati.Visible = False
        '
        'btnNotaMovimento
        '
        Me.btnNotaMovimento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNotaMovimento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNotaMovimento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNotaMovimento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNotaMovimento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNotaMovimento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNotaMovimento.ForeColor = System.Drawing.Color.Black
        Me.btnNotaMovimento.Image = My.Resources.Resources.w10_note_25px
        Me.btnNotaMovimento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNotaMovimento.Location = New System.Drawing.Point(140, 0)
        Me.btnNotaMovimento.Name = "btnNotaMovimento"
        Me.btnNotaMovimento.Size = New System.Drawing.Size(110, 40)
        Me.btnNotaMovimento.TabIndex = 899
        Me.btnNotaMovimento.Text = "Nota" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Movimento"
        Me.btnNotaMovimento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNotaMovimento.UseVisualStyleBackColor = False
        '
        'btnModifica
        '
        Me.btnModifica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModifica.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.btnModifica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModifica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModifica.Enabled = False
        Me.btnModifica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModifica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModifica.ForeColor = System.Drawing.Color.Black
        Me.btnModifica.Image = My.Resources.Resources.w10_viewallegato32
        Me.btnModifica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModifica.Location = New System.Drawing.Point(250, 1)
        Me.btnModifica.Name = "btnModifica"
        Me.btnModifica.Size = New System.Drawing.Size(110, 40)
        Me.btnModifica.TabIndex = 898
        Me.btnModifica.TabStop = False
        Me.btnModifica.Text = "Visualizza Documento"
        Me.btnModifica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnModifica.UseVisualStyleBackColor = False
        '
        'btnSpostaInMag
        '
        Me.btnSpostaInMag.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSpostaInMag.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSpostaInMag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSpostaInMag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSpostaInMag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpostaInMag.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpostaInMag.ForeColor = System.Drawing.Color.Black
        Me.btnSpostaInMag.Image = My.Resources.Resources.w10_movimenta_32px
        Me.btnSpostaInMag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSpostaInMag.Location = New System.Drawing.Point(839, 1)
        Me.btnSpostaInMag.Name = "btnSpostaInMag"
        Me.btnSpostaInMag.Size = New System.Drawing.Size(123, 40)
        Me.btnSpostaInMag.TabIndex = 897
        Me.btnSpostaInMag.Text = "Spostamento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Magazzino"
        Me.btnSpostaInMag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSpostaInMag.UseVisualStyleBackColor = False
        '
        'btnScarico
        '
        Me.btnScarico.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnScarico.BackColor = System.Drawing.Color.GhostWhite
        Me.btnScarico.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnScarico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnScarico.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnScarico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScarico.ForeColor = System.Drawing.Color.Black
        Me.btnScarico.Image = My.Resources.Resources.w10minus_32px
        Me.btnScarico.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnScarico.Location = New System.Drawing.Point(716, 1)
        Me.btnScarico.Name = "btnScarico"
        Me.btnScarico.Size = New System.Drawing.Size(123, 40)
        Me.btnScarico.TabIndex = 896
        Me.btnScarico.Text = "Scarico" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Magazzino"
        Me.btnScarico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnScarico.UseVisualStyleBackColor = False
        '
        'BtmCarico
        '
        Me.BtmCarico.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtmCarico.BackColor = System.Drawing.Color.GhostWhite
        Me.BtmCarico.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtmCarico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtmCarico.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtmCarico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtmCarico.ForeColor = System.Drawing.Color.Black
        Me.BtmCarico.Image = My.Resources.Resources.w10_add_32px
        Me.BtmCarico.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtmCarico.Location = New System.Drawing.Point(593, 1)
        Me.BtmCarico.Name = "BtmCarico"
        Me.BtmCarico.Size = New System.Drawing.Size(123, 40)
        Me.BtmCarico.TabIndex = 895
        Me.BtmCarico.Text = "Carico" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Magazzino"
        Me.BtmCarico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtmCarico.UseVisualStyleBackColor = False
        '
        'btnElimina
        '
        Me.btnElimina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElimina.ForeColor = System.Drawing.Color.Black
        Me.btnElimina.Image = My.Resources.Resources.w10_trash_32px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(470, 1)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(123, 40)
        Me.btnElimina.TabIndex = 894
        Me.btnElimina.Text = "Elimina" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Movimento/i"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnChiudi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChiudi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.ForeColor = System.Drawing.Color.Black
        Me.btnChiudi.Image = My.Resources.Resources.win10_exit_32px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(962, 1)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(110, 40)
        Me.btnChiudi.TabIndex = 891
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'btStampa
        '
        Me.btStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btStampa.ForeColor = System.Drawing.Color.Black
        Me.btStampa.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btStampa.Location = New System.Drawing.Point(360, 1)
        Me.btStampa.Name = "btStampa"
        Me.btStampa.Size = New System.Drawing.Size(110, 40)
        Me.btStampa.TabIndex = 893
        Me.btStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btStampa.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Info
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.panScrollRecord)
        Me.Panel2.Controls.Add(Me.cmbOrdinaPer)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Location = New System.Drawing.Point(320, 471)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(762, 35)
        Me.Panel2.TabIndex = 734
        '
        'panScrollRecord
        '
        Me.panScrollRecord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panScrollRecord.Controls.Add(Me.lblPageStart)
        Me.panScrollRecord.Controls.Add(Me.Label1)
        Me.panScrollRecord.Controls.Add(Me.lblTotRows)
        Me.panScrollRecord.Controls.Add(Me.btnPrecedente)
        Me.panScrollRecord.Controls.Add(Me.btnPrimo)
        Me.panScrollRecord.Controls.Add(Me.btnUltimo)
        Me.panScrollRecord.Controls.Add(Me.btnSuccessivo)
        Me.panScrollRecord.Location = New System.Drawing.Point(347, 1)
        Me.panScrollRecord.Name = "panScrollRecord"
        Me.panScrollRecord.Size = New System.Drawing.Size(409, 30)
        Me.panScrollRecord.TabIndex = 736
        '
        'lblPageStart
        '
        Me.lblPageStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPageStart.AutoSize = True
        Me.lblPageStart.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageStart.ForeColor = System.Drawing.Color.Blue
        Me.lblPageStart.Location = New System.Drawing.Point(292, 7)
        Me.lblPageStart.Name = "lblPageStart"
        Me.lblPageStart.Size = New System.Drawing.Size(15, 17)
        Me.lblPageStart.TabIndex = 754
        Me.lblPageStart.Text = "0"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(319, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 17)
        Me.Label1.TabIndex = 753
        Me.Label1.Text = "di"
        '
        'lblTotRows
        '
        Me.lblTotRows.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotRows.AutoSize = True
        Me.lblTotRows.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotRows.ForeColor = System.Drawing.Color.Blue
        Me.lblTotRows.Location = New System.Drawing.Point(352, 7)
        Me.lblTotRows.Name = "lblTotRows"
        Me.lblTotRows.Size = New System.Drawing.Size(15, 17)
        Me.lblTotRows.TabIndex = 752
        Me.lblTotRows.Text = "0"
        '
        'btnPrecedente
        '
        Me.btnPrecedente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrecedente.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnPrecedente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrecedente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrecedente.ForeColor = System.Drawing.Color.White
        Me.btnPrecedente.Location = New System.Drawing.Point(75, 1)
        Me.btnPrecedente.Name = "btnPrecedente"
        Me.btnPrecedente.Size = New System.Drawing.Size(70, 28)
        Me.btnPrecedente.TabIndex = 747
        Me.btnPrecedente.Text = "<"
        Me.btnPrecedente.UseVisualStyleBackColor = False
        '
        'btnPrimo
        '
        Me.btnPrimo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrimo.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnPrimo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrimo.ForeColor = System.Drawing.Color.White
        Me.btnPrimo.Location = New System.Drawing.Point(5, 1)
        Me.btnPrimo.Name = "btnPrimo"
        Me.btnPrimo.Size = New System.Drawing.Size(70, 28)
        Me.btnPrimo.TabIndex = 748
        Me.btnPrimo.Text = "<<"
        Me.btnPrimo.UseVisualStyleBackColor = False
        '
        'btnUltimo
        '
        Me.btnUltimo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUltimo.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnUltimo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUltimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUltimo.ForeColor = System.Drawing.Color.White
        Me.btnUltimo.Location = New System.Drawing.Point(215, 1)
        Me.btnUltimo.Name = "btnUltimo"
        Me.btnUltimo.Size = New System.Drawing.Size(70, 28)
        Me.btnUltimo.TabIndex = 745
        Me.btnUltimo.Text = ">>"
        Me.btnUltimo.UseVisualStyleBackColor = False
        '
        'btnSuccessivo
        '
        Me.btnSuccessivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSuccessivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnSuccessivo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSuccessivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSuccessivo.ForeColor = System.Drawing.Color.White
        Me.btnSuccessivo.Location = New System.Drawing.Point(145, 1)
        Me.btnSuccessivo.Name = "btnSuccessivo"
        Me.btnSuccessivo.Size = New System.Drawing.Size(70, 28)
        Me.btnSuccessivo.TabIndex = 746
        Me.btnSuccessivo.Text = ">"
        Me.btnSuccessivo.UseVisualStyleBackColor = False
        '
        'FlowPanelFiltri
        '
        Me.FlowPanelFiltri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FlowPanelFiltri.AutoScroll = True
        Me.FlowPanelFiltri.BackColor = System.Drawing.Color.GhostWhite
        Me.FlowPanelFiltri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowPanelFiltri.Controls.Add(Me.panPeriodo)
        Me.FlowPanelFiltri.Controls.Add(Me.Panel10)
        Me.FlowPanelFiltri.Controls.Add(Me.Panel7)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_LottoSeriale)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_TagliaCOlori)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_Formato)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_FiltroMagazzino)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_Causale)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_TipoConto)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_ClienteFornitore)
        Me.FlowPanelFiltri.Controls.Add(Me.panAggiornaDatiInTab)
        Me.FlowPanelFiltri.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowPanelFiltri.Location = New System.Drawing.Point(4, 4)
        Me.FlowPanelFiltri.Name = "FlowPanelFiltri"
        Me.FlowPanelFiltri.Size = New System.Drawing.Size(313, 627)
        Me.FlowPanelFiltri.TabIndex = 735
        Me.FlowPanelFiltri.WrapContents = False
        '
        'panPeriodo
        '
        Me.panPeriodo.BackColor = System.Drawing.SystemColors.Control
        Me.panPeriodo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPeriodo.Controls.Add(Me.opzFinoAllaData)
        Me.panPeriodo.Controls.Add(Me.opzGiornoCorr)
        Me.panPeriodo.Controls.Add(Me.cmbAnno1)
        Me.panPeriodo.Controls.Add(Me.panDateRicerca)
        Me.panPeriodo.Controls.Add(Me.opzAdOggi)
        Me.panPeriodo.Controls.Add(Me.opzDate)
        Me.panPeriodo.Controls.Add(Me.opzMeseCorrente)
        Me.panPeriodo.Controls.Add(Me.opzAnno)
        Me.panPeriodo.Controls.Add(Me.Label22)
        Me.panPeriodo.Controls.Add(Me.ShapeContainer1)
        Me.panPeriodo.Location = New System.Drawing.Point(3, 3)
        Me.panPeriodo.Name = "panPeriodo"
        Me.panPeriodo.Size = New System.Drawing.Size(278, 148)
        Me.panPeriodo.TabIndex = 2
        '
        'opzFinoAllaData
        '
        Me.opzFinoAllaData.AutoSize = True
        Me.opzFinoAllaData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFinoAllaData.Location = New System.Drawing.Point(121, 66)
        Me.opzFinoAllaData.Name = "opzFinoAllaData"
        Me.opzFinoAllaData.Size = New System.Drawing.Size(142, 17)
        Me.opzFinoAllaData.TabIndex = 745
        Me.opzFinoAllaData.Text = "Valorizza fino alla Data"
        Me.opzFinoAllaData.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(110, -1)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 15)
        Me.Label22.TabIndex = 743
        Me.Label22.Text = "Periodo"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(276, 146)
        Me.ShapeContainer1.TabIndex = 744
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Black
        Me.LineShape1.BorderWidth = 2
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 15
        Me.LineShape1.X2 = 261
        Me.LineShape1.Y1 = 15
        Me.LineShape1.Y2 = 15
        '
        'pan_LottoSeriale
        '
        Me.pan_LottoSeriale.BackColor = System.Drawing.SystemColors.Control
        Me.pan_LottoSeriale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_LottoSeriale.Controls.Add(Me.txtLottoSeriale)
        Me.pan_LottoSeriale.Controls.Add(Me.Panel5)
        Me.pan_LottoSeriale.Controls.Add(Me.mnu_LottoSeriale)
        Me.pan_LottoSeriale.Controls.Add(Me.Label3)
        Me.pan_LottoSeriale.Controls.Add(Me.opzMostraComponProdottoFinito)
        Me.pan_LottoSeriale.Location = New System.Drawing.Point(3, 473)
        Me.pan_LottoSeriale.Name = "pan_LottoSeriale"
        Me.pan_LottoSeriale.Size = New System.Drawing.Size(278, 20)
        Me.pan_LottoSeriale.TabIndex = 750
        '
        'mnu_LottoSeriale
        '
        Me.mnu_LottoSeriale.AutoSize = True
        Me.mnu_LottoSeriale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_LottoSeriale.LinkColor = System.Drawing.Color.Blue
        Me.mnu_LottoSeriale.Location = New System.Drawing.Point(0, 0)
        Me.mnu_LottoSeriale.Name = "mnu_LottoSeriale"
        Me.mnu_LottoSeriale.Size = New System.Drawing.Size(80, 13)
        Me.mnu_LottoSeriale.TabIndex = 749
        Me.mnu_LottoSeriale.TabStop = True
        Me.mnu_LottoSeriale.Text = "Lotto / Seriale"
        '
        'pan_TagliaCOlori
        '
        Me.pan_TagliaCOlori.BackColor = System.Drawing.SystemColors.Control
        Me.pan_TagliaCOlori.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_TagliaCOlori.Controls.Add(Me.Label17)
        Me.pan_TagliaCOlori.Controls.Add(Me.mnu_TagliaColori)
        Me.pan_TagliaCOlori.Controls.Add(Me.txtColore)
        Me.pan_TagliaCOlori.Controls.Add(Me.txtTaglia)
        Me.pan_TagliaCOlori.Controls.Add(Me.Label13)
        Me.pan_TagliaCOlori.Location = New System.Drawing.Point(3, 499)
        Me.pan_TagliaCOlori.Name = "pan_TagliaCOlori"
        Me.pan_TagliaCOlori.Size = New System.Drawing.Size(278, 20)
        Me.pan_TagliaCOlori.TabIndex = 751
        '
        'mnu_TagliaColori
        '
        Me.mnu_TagliaColori.AutoSize = True
        Me.mnu_TagliaColori.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_TagliaColori.LinkColor = System.Drawing.Color.Blue
        Me.mnu_TagliaColori.Location = New System.Drawing.Point(0, 0)
        Me.mnu_TagliaColori.Name = "mnu_TagliaColori"
        Me.mnu_TagliaColori.Size = New System.Drawing.Size(132, 13)
        Me.mnu_TagliaColori.TabIndex = 749
        Me.mnu_TagliaColori.TabStop = True
        Me.mnu_TagliaColori.Text = "Varianti (Taglia / Colore)"
        '
        'pan_Formato
        '
        Me.pan_Formato.BackColor = System.Drawing.SystemColors.Control
        Me.pan_Formato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Formato.Controls.Add(Me.txtDiametro)
        Me.pan_Formato.Controls.Add(Me.lblDiametro)
        Me.pan_Formato.Controls.Add(Me.txtAltezza)
        Me.pan_Formato.Controls.Add(Me.Label124)
        Me.pan_Formato.Controls.Add(Me.Label128)
        Me.pan_Formato.Controls.Add(Me.txtLunghezza)
        Me.pan_Formato.Controls.Add(Me.txtProfondità)
        Me.pan_Formato.Controls.Add(Me.Label127)
        Me.pan_Formato.Controls.Add(Me.mnu_Formato)
        Me.pan_Formato.Location = New System.Drawing.Point(3, 525)
        Me.pan_Formato.Name = "pan_Formato"
        Me.pan_Formato.Size = New System.Drawing.Size(278, 20)
        Me.pan_Formato.TabIndex = 755
        '
        'txtDiametro
        '
        Me.txtDiametro.BackColor = System.Drawing.Color.White
        Me.txtDiametro.Location = New System.Drawing.Point(188, 42)
        Me.txtDiametro.Name = "txtDiametro"
        Me.txtDiametro.Size = New System.Drawing.Size(50, 22)
        Me.txtDiametro.TabIndex = 1027
        Me.txtDiametro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDiametro
        '
        Me.lblDiametro.AutoSize = True
        Me.lblDiametro.ForeColor = System.Drawing.Color.Black
        Me.lblDiametro.Location = New System.Drawing.Point(205, 27)
        Me.lblDiametro.Name = "lblDiametro"
        Me.lblDiametro.Size = New System.Drawing.Size(16, 13)
        Me.lblDiametro.TabIndex = 1031
        Me.lblDiametro.Text = "Ø"
        '
        'txtAltezza
        '
        Me.txtAltezza.BackColor = System.Drawing.Color.White
        Me.txtAltezza.Location = New System.Drawing.Point(138, 42)
        Me.txtAltezza.Name = "txtAltezza"
        Me.txtAltezza.Size = New System.Drawing.Size(50, 22)
        Me.txtAltezza.TabIndex = 1026
        Me.txtAltezza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(108, 27)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(10, 13)
        Me.Label124.TabIndex = 1030
        Me.Label124.Text = "I"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.Location = New System.Drawing.Point(156, 27)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(15, 13)
        Me.Label128.TabIndex = 1028
        Me.Label128.Text = "H"
        '
        'txtLunghezza
        '
        Me.txtLunghezza.BackColor = System.Drawing.Color.White
        Me.txtLunghezza.Location = New System.Drawing.Point(38, 42)
        Me.txtLunghezza.Name = "txtLunghezza"
        Me.txtLunghezza.Size = New System.Drawing.Size(50, 22)
        Me.txtLunghezza.TabIndex = 1024
        Me.txtLunghezza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtProfondità
        '
        Me.txtProfondità.BackColor = System.Drawing.Color.White
        Me.txtProfondità.Location = New System.Drawing.Point(88, 42)
        Me.txtProfondità.Name = "txtProfondità"
        Me.txtProfondità.Size = New System.Drawing.Size(50, 22)
        Me.txtProfondità.TabIndex = 1025
        Me.txtProfondità.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.Location = New System.Drawing.Point(57, 27)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(12, 13)
        Me.Label127.TabIndex = 1029
        Me.Label127.Text = "L"
        '
        'mnu_Formato
        '
        Me.mnu_Formato.AutoSize = True
        Me.mnu_Formato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_Formato.LinkColor = System.Drawing.Color.Blue
        Me.mnu_Formato.Location = New System.Drawing.Point(0, 0)
        Me.mnu_Formato.Name = "mnu_Formato"
        Me.mnu_Formato.Size = New System.Drawing.Size(51, 13)
        Me.mnu_Formato.TabIndex = 749
        Me.mnu_Formato.TabStop = True
        Me.mnu_Formato.Text = "Formato"
        '
        'pan_FiltroMagazzino
        '
        Me.pan_FiltroMagazzino.BackColor = System.Drawing.SystemColors.Control
        Me.pan_FiltroMagazzino.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_FiltroMagazzino.Controls.Add(Me.mnu_Magazzino)
        Me.pan_FiltroMagazzino.Controls.Add(Me.cmbMagazzino)
        Me.pan_FiltroMagazzino.Controls.Add(Me.opzVisualizzaNotaInStampa)
        Me.pan_FiltroMagazzino.Controls.Add(Me.txtNOteMovimento)
        Me.pan_FiltroMagazzino.Controls.Add(Me.Label4)
        Me.pan_FiltroMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pan_FiltroMagazzino.Location = New System.Drawing.Point(3, 551)
        Me.pan_FiltroMagazzino.Name = "pan_FiltroMagazzino"
        Me.pan_FiltroMagazzino.Size = New System.Drawing.Size(278, 20)
        Me.pan_FiltroMagazzino.TabIndex = 732
        '
        'mnu_Magazzino
        '
        Me.mnu_Magazzino.AutoSize = True
        Me.mnu_Magazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_Magazzino.LinkColor = System.Drawing.Color.Blue
        Me.mnu_Magazzino.Location = New System.Drawing.Point(0, 0)
        Me.mnu_Magazzino.Name = "mnu_Magazzino"
        Me.mnu_Magazzino.Size = New System.Drawing.Size(64, 13)
        Me.mnu_Magazzino.TabIndex = 750
        Me.mnu_Magazzino.TabStop = True
        Me.mnu_Magazzino.Text = "Magazzino"
        '
        'pan_Causale
        '
        Me.pan_Causale.BackColor = System.Drawing.SystemColors.Control
        Me.pan_Causale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Causale.Controls.Add(Me.lnkAnnullaFiltroCausale)
        Me.pan_Causale.Controls.Add(Me.mnu_Causale)
        Me.pan_Causale.Controls.Add(Me.txtCausale)
        Me.pan_Causale.Location = New System.Drawing.Point(3, 577)
        Me.pan_Causale.Name = "pan_Causale"
        Me.pan_Causale.Size = New System.Drawing.Size(278, 20)
        Me.pan_Causale.TabIndex = 741
        '
        'lnkAnnullaFiltroCausale
        '
        Me.lnkAnnullaFiltroCausale.AutoSize = True
        Me.lnkAnnullaFiltroCausale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkAnnullaFiltroCausale.Location = New System.Drawing.Point(192, 42)
        Me.lnkAnnullaFiltroCausale.Name = "lnkAnnullaFiltroCausale"
        Me.lnkAnnullaFiltroCausale.Size = New System.Drawing.Size(77, 13)
        Me.lnkAnnullaFiltroCausale.TabIndex = 752
        Me.lnkAnnullaFiltroCausale.TabStop = True
        Me.lnkAnnullaFiltroCausale.Text = "Annulla Filtro"
        '
        'mnu_Causale
        '
        Me.mnu_Causale.AutoSize = True
        Me.mnu_Causale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_Causale.LinkColor = System.Drawing.Color.Blue
        Me.mnu_Causale.Location = New System.Drawing.Point(3, 3)
        Me.mnu_Causale.Name = "mnu_Causale"
        Me.mnu_Causale.Size = New System.Drawing.Size(47, 13)
        Me.mnu_Causale.TabIndex = 751
        Me.mnu_Causale.TabStop = True
        Me.mnu_Causale.Text = "Causale"
        '
        'txtCausale
        '
        Me.txtCausale.BackColor = System.Drawing.Color.White
        Me.txtCausale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCausale.Location = New System.Drawing.Point(6, 20)
        Me.txtCausale.Name = "txtCausale"
        Me.txtCausale.Size = New System.Drawing.Size(264, 22)
        Me.txtCausale.TabIndex = 88
        '
        'pan_TipoConto
        '
        Me.pan_TipoConto.BackColor = System.Drawing.SystemColors.Control
        Me.pan_TipoConto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_TipoConto.Controls.Add(Me.txtIDConto)
        Me.pan_TipoConto.Controls.Add(Me.lblErr)
        Me.pan_TipoConto.Controls.Add(Me.Label101)
        Me.pan_TipoConto.Controls.Add(Me.btnApriDlgConti)
        Me.pan_TipoConto.Controls.Add(Me.btnApriElenco)
        Me.pan_TipoConto.Controls.Add(Me.txtDescrizioneConto)
        Me.pan_TipoConto.Controls.Add(Me.Label24)
        Me.pan_TipoConto.Controls.Add(Me.txtConto)
        Me.pan_TipoConto.Controls.Add(Me.Label25)
        Me.pan_TipoConto.Controls.Add(Me.lnkDelFiltroTipoConto)
        Me.pan_TipoConto.Controls.Add(Me.mnu_TipoConto)
        Me.pan_TipoConto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pan_TipoConto.Location = New System.Drawing.Point(3, 603)
        Me.pan_TipoConto.Name = "pan_TipoConto"
        Me.pan_TipoConto.Size = New System.Drawing.Size(278, 25)
        Me.pan_TipoConto.TabIndex = 752
        '
        'txtIDConto
        '
        Me.txtIDConto.Location = New System.Drawing.Point(237, 42)
        Me.txtIDConto.Name = "txtIDConto"
        Me.txtIDConto.Size = New System.Drawing.Size(35, 22)
        Me.txtIDConto.TabIndex = 930
        Me.txtIDConto.Visible = False
        '
        'lblErr
        '
        Me.lblErr.AutoSize = True
        Me.lblErr.BackColor = System.Drawing.Color.Transparent
        Me.lblErr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblErr.Location = New System.Drawing.Point(9, 133)
        Me.lblErr.Name = "lblErr"
        Me.lblErr.Size = New System.Drawing.Size(98, 13)
        Me.lblErr.TabIndex = 929
        Me.lblErr.Text = "Conto inesistente"
        Me.lblErr.Visible = False
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.White
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(3, 64)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(110, 15)
        Me.Label101.TabIndex = 928
        Me.Label101.Text = "'Invio' per ricerca"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnApriDlgConti
        '
        Me.btnApriDlgConti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgConti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgConti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgConti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgConti.Location = New System.Drawing.Point(218, 108)
        Me.btnApriDlgConti.Name = "btnApriDlgConti"
        Me.btnApriDlgConti.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgConti.TabIndex = 927
        Me.btnApriDlgConti.Text = "v"
        Me.btnApriDlgConti.UseVisualStyleBackColor = True
        '
        'btnApriElenco
        '
        Me.btnApriElenco.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriElenco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriElenco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriElenco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriElenco.Image = My.Resources.Resources.w10_search_25px
        Me.btnApriElenco.Location = New System.Drawing.Point(241, 104)
        Me.btnApriElenco.Name = "btnApriElenco"
        Me.btnApriElenco.Size = New System.Drawing.Size(32, 30)
        Me.btnApriElenco.TabIndex = 926
        Me.btnApriElenco.TabStop = False
        Me.btnApriElenco.UseVisualStyleBackColor = False
        '
        'txtDescrizioneConto
        '
        Me.txtDescrizioneConto.BackColor = System.Drawing.Color.White
        Me.txtDescrizioneConto.Location = New System.Drawing.Point(3, 108)
        Me.txtDescrizioneConto.Name = "txtDescrizioneConto"
        Me.txtDescrizioneConto.ReadOnly = True
        Me.txtDescrizioneConto.Size = New System.Drawing.Size(234, 22)
        Me.txtDescrizioneConto.TabIndex = 925
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 91)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(66, 13)
        Me.Label24.TabIndex = 924
        Me.Label24.Text = "Descrizione"
        '
        'txtConto
        '
        Me.txtConto.Location = New System.Drawing.Point(3, 42)
        Me.txtConto.Name = "txtConto"
        Me.txtConto.Size = New System.Drawing.Size(234, 22)
        Me.txtConto.TabIndex = 923
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(4, 25)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(77, 13)
        Me.Label25.TabIndex = 922
        Me.Label25.Text = "Codice Conto"
        '
        'lnkDelFiltroTipoConto
        '
        Me.lnkDelFiltroTipoConto.AutoSize = True
        Me.lnkDelFiltroTipoConto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelFiltroTipoConto.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelFiltroTipoConto.Location = New System.Drawing.Point(140, 91)
        Me.lnkDelFiltroTipoConto.Name = "lnkDelFiltroTipoConto"
        Me.lnkDelFiltroTipoConto.Size = New System.Drawing.Size(77, 13)
        Me.lnkDelFiltroTipoConto.TabIndex = 921
        Me.lnkDelFiltroTipoConto.TabStop = True
        Me.lnkDelFiltroTipoConto.Text = "Annulla Filtro"
        '
        'mnu_TipoConto
        '
        Me.mnu_TipoConto.AutoSize = True
        Me.mnu_TipoConto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_TipoConto.LinkColor = System.Drawing.Color.Blue
        Me.mnu_TipoConto.Location = New System.Drawing.Point(0, 0)
        Me.mnu_TipoConto.Name = "mnu_TipoConto"
        Me.mnu_TipoConto.Size = New System.Drawing.Size(65, 13)
        Me.mnu_TipoConto.TabIndex = 750
        Me.mnu_TipoConto.TabStop = True
        Me.mnu_TipoConto.Text = "Tipo Conto"
        '
        'pan_ClienteFornitore
        '
        Me.pan_ClienteFornitore.BackColor = System.Drawing.SystemColors.Control
        Me.pan_ClienteFornitore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_ClienteFornitore.Controls.Add(Me.chkFornitoreRiferimento)
        Me.pan_ClienteFornitore.Controls.Add(Me.lnkDelFiltroNominativi)
        Me.pan_ClienteFornitore.Controls.Add(Me.btnClienti)
        Me.pan_ClienteFornitore.Controls.Add(Me.mnu_ClienteFornitore)
        Me.pan_ClienteFornitore.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.pan_ClienteFornitore.Controls.Add(Me.txtIDAnagr)
        Me.pan_ClienteFornitore.Controls.Add(Me.txtCercaXNominativo)
        Me.pan_ClienteFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pan_ClienteFornitore.Location = New System.Drawing.Point(3, 634)
        Me.pan_ClienteFornitore.Name = "pan_ClienteFornitore"
        Me.pan_ClienteFornitore.Size = New System.Drawing.Size(278, 80)
        Me.pan_ClienteFornitore.TabIndex = 754
        '
        'chkFornitoreRiferimento
        '
        Me.chkFornitoreRiferimento.AutoSize = True
        Me.chkFornitoreRiferimento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkFornitoreRiferimento.Location = New System.Drawing.Point(4, 58)
        Me.chkFornitoreRiferimento.Name = "chkFornitoreRiferimento"
        Me.chkFornitoreRiferimento.Size = New System.Drawing.Size(155, 17)
        Me.chkFornitoreRiferimento.TabIndex = 754
        Me.chkFornitoreRiferimento.Text = "Fornitore di rifornimento"
        Me.chkFornitoreRiferimento.UseVisualStyleBackColor = True
        '
        'lnkDelFiltroNominativi
        '
        Me.lnkDelFiltroNominativi.AutoSize = True
        Me.lnkDelFiltroNominativi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelFiltroNominativi.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelFiltroNominativi.Location = New System.Drawing.Point(140, 17)
        Me.lnkDelFiltroNominativi.Name = "lnkDelFiltroNominativi"
        Me.lnkDelFiltroNominativi.Size = New System.Drawing.Size(80, 13)
        Me.lnkDelFiltroNominativi.TabIndex = 753
        Me.lnkDelFiltroNominativi.TabStop = True
        Me.lnkDelFiltroNominativi.Text = "Cancella Filtro"
        '
        'mnu_ClienteFornitore
        '
        Me.mnu_ClienteFornitore.AutoSize = True
        Me.mnu_ClienteFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_ClienteFornitore.LinkColor = System.Drawing.Color.Blue
        Me.mnu_ClienteFornitore.Location = New System.Drawing.Point(0, 0)
        Me.mnu_ClienteFornitore.Name = "mnu_ClienteFornitore"
        Me.mnu_ClienteFornitore.Size = New System.Drawing.Size(69, 13)
        Me.mnu_ClienteFornitore.TabIndex = 750
        Me.mnu_ClienteFornitore.TabStop = True
        Me.mnu_ClienteFornitore.Text = "Nominativo"
        '
        'panAggiornaDatiInTab
        '
        Me.panAggiornaDatiInTab.BackColor = System.Drawing.SystemColors.Control
        Me.panAggiornaDatiInTab.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panAggiornaDatiInTab.Controls.Add(Me.btnUpdateCodArtInMov)
        Me.panAggiornaDatiInTab.Controls.Add(Me.lnkAggiornaDatiInTab)
        Me.panAggiornaDatiInTab.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panAggiornaDatiInTab.Location = New System.Drawing.Point(3, 720)
        Me.panAggiornaDatiInTab.Name = "panAggiornaDatiInTab"
        Me.panAggiornaDatiInTab.Size = New System.Drawing.Size(278, 25)
        Me.panAggiornaDatiInTab.TabIndex = 755
        '
        'btnUpdateCodArtInMov
        '
        Me.btnUpdateCodArtInMov.BackColor = System.Drawing.Color.GhostWhite
        Me.btnUpdateCodArtInMov.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUpdateCodArtInMov.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdateCodArtInMov.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdateCodArtInMov.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateCodArtInMov.ForeColor = System.Drawing.Color.Black
        Me.btnUpdateCodArtInMov.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateCodArtInMov.Location = New System.Drawing.Point(6, 25)
        Me.btnUpdateCodArtInMov.Name = "btnUpdateCodArtInMov"
        Me.btnUpdateCodArtInMov.Size = New System.Drawing.Size(114, 40)
        Me.btnUpdateCodArtInMov.TabIndex = 900
        Me.btnUpdateCodArtInMov.Text = "Cod.Articolo modificato"
        Me.btnUpdateCodArtInMov.UseVisualStyleBackColor = False
        '
        'lnkAggiornaDatiInTab
        '
        Me.lnkAggiornaDatiInTab.AutoSize = True
        Me.lnkAggiornaDatiInTab.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAggiornaDatiInTab.LinkColor = System.Drawing.Color.Blue
        Me.lnkAggiornaDatiInTab.Location = New System.Drawing.Point(3, 0)
        Me.lnkAggiornaDatiInTab.Name = "lnkAggiornaDatiInTab"
        Me.lnkAggiornaDatiInTab.Size = New System.Drawing.Size(130, 13)
        Me.lnkAggiornaDatiInTab.TabIndex = 751
        Me.lnkAggiornaDatiInTab.TabStop = True
        Me.lnkAggiornaDatiInTab.Text = "Aggiorna dati in tabella"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDMovArticoli"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDMovArticoli"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "DataOperazione"
        DataGridViewCellStyle16.Format = "d"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Operazione"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "IDcategorie"
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDcategorie"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "categoria"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Categoria"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn5.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "CodiceArticolo"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cod.Articolo"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "RagSociale_DescNominativo"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Rag.Sociale/Nominativo"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn9.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Caricato"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn10.HeaderText = "Caricato"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 60
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Scaricato"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn11.HeaderText = "Scaricato"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 60
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "PrezzoUnitario"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = "0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn12.HeaderText = "Prz.Unitario"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "PrzUnitarioIvato"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn13.HeaderText = "Prz. Unitario Ivato"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Sconto1"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn14.HeaderText = "% sconto 1"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Sconto2"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn15.HeaderText = "% sconto 2"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Sconto3"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn16.HeaderText = "% sconto 3"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Sconto4"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn17.HeaderText = "% sconto 4"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Sconto5"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn18.HeaderText = "% sconto 5"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Causale"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn19.HeaderText = "Causale"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 200
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "AnnoDocumento"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "N2"
        DataGridViewCellStyle27.NullValue = "0"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn20.HeaderText = "Anno"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 60
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "ImportoTotale"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "N2"
        DataGridViewCellStyle28.NullValue = "0"
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn21.HeaderText = "Importo Tot. "
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "ImportoTotIvato"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "N2"
        DataGridViewCellStyle29.NullValue = "0"
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn22.HeaderText = "Imp.Tot. Ivato"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "percRicarico"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn23.HeaderText = "percRicarico"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn24.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "IDTipoDoc"
        Me.DataGridViewTextBoxColumn25.HeaderText = "IDTipoDoc"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "IDDettDoc"
        Me.DataGridViewTextBoxColumn26.HeaderText = "IDDettDoc"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "IDMagazzino"
        Me.DataGridViewTextBoxColumn27.HeaderText = "IDMagazzino"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Taglia"
        Me.DataGridViewTextBoxColumn28.HeaderText = "Taglia"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Colore"
        Me.DataGridViewTextBoxColumn29.HeaderText = "Colore"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Magazzino"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Magazzino"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "IDArtAssemblato"
        Me.DataGridViewTextBoxColumn31.HeaderText = "IDArtAssemblato"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "IDUtente"
        Me.DataGridViewTextBoxColumn32.HeaderText = "IDUtente"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "IDAliqIva"
        Me.DataGridViewTextBoxColumn33.HeaderText = "IDAliqIva"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "AliqIva"
        Me.DataGridViewTextBoxColumn34.HeaderText = "AliqIva"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Visible = False
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "IDTipoConto"
        Me.DataGridViewTextBoxColumn35.HeaderText = "IDTipoConto"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "TipoMovimento"
        Me.DataGridViewTextBoxColumn36.HeaderText = "TipoMovimento"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "SerialeLotto"
        Me.DataGridViewTextBoxColumn37.HeaderText = "Seriale/Lotto"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "Scadenza"
        Me.DataGridViewTextBoxColumn38.HeaderText = "Scadenza Lotto"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "DataProduzioneLotto"
        Me.DataGridViewTextBoxColumn39.HeaderText = "Data Produzione Lotto"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "SerialeLottoPadre"
        Me.DataGridViewTextBoxColumn40.HeaderText = "Seriale/Lotto Padre"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "NomeFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn41.HeaderText = "Fornitore Riferimento"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Visible = False
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "IDTipologiaArticolo"
        Me.DataGridViewTextBoxColumn42.HeaderText = "IDTipologiaArticolo"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Visible = False
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "TipologiaConto"
        Me.DataGridViewTextBoxColumn43.HeaderText = "Tipologia"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "DataFattFornitore"
        Me.DataGridViewTextBoxColumn44.HeaderText = "Data Fatt Forn."
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "NumFattFornitore"
        Me.DataGridViewTextBoxColumn45.HeaderText = "N° Fatt Forn."
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "Note"
        Me.DataGridViewTextBoxColumn46.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        '
        'Form_Movimenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1084, 681)
        Me.Controls.Add(Me.dgMovimenti)
        Me.Controls.Add(Me.FlowPanelFiltri)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.panelPulsanti)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_Movimenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Movimenti Magazzino"
        Me.panDateRicerca.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.panOpzFiltraDescrizione.ResumeLayout(False)
        Me.panOpzFiltraDescrizione.PerformLayout()
        Me.panOpzFiltraCodArt.ResumeLayout(False)
        Me.panOpzFiltraCodArt.PerformLayout()
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.panelPulsanti.ResumeLayout(False)
        Me.panelPulsanti.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.panScrollRecord.ResumeLayout(False)
        Me.panScrollRecord.PerformLayout()
        Me.FlowPanelFiltri.ResumeLayout(False)
        Me.panPeriodo.ResumeLayout(False)
        Me.panPeriodo.PerformLayout()
        Me.pan_LottoSeriale.ResumeLayout(False)
        Me.pan_LottoSeriale.PerformLayout()
        Me.pan_TagliaCOlori.ResumeLayout(False)
        Me.pan_TagliaCOlori.PerformLayout()
        Me.pan_Formato.ResumeLayout(False)
        Me.pan_Formato.PerformLayout()
        Me.pan_FiltroMagazzino.ResumeLayout(False)
        Me.pan_FiltroMagazzino.PerformLayout()
        Me.pan_Causale.ResumeLayout(False)
        Me.pan_Causale.PerformLayout()
        Me.pan_TipoConto.ResumeLayout(False)
        Me.pan_TipoConto.PerformLayout()
        Me.pan_ClienteFornitore.ResumeLayout(False)
        Me.pan_ClienteFornitore.PerformLayout()
        Me.panAggiornaDatiInTab.ResumeLayout(False)
        Me.panAggiornaDatiInTab.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
