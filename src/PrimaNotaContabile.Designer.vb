Partial Class PrimaNotaContabile
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrimaNotaContabile))
        Me.TabPrimaNotaContabileBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.txtIDBancaNs = New System.Windows.Forms.TextBox()
        Me.lnkAnnullaBanca = New System.Windows.Forms.LinkLabel()
        Me.cmbNsBanca = New System.Windows.Forms.ComboBox()
        Me.lblBancaRifAzienda = New System.Windows.Forms.Label()
        Me.dgPrimaNota = New System.Windows.Forms.DataGridView()
        Me.col_IDPrimaNotaContabile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anno_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Operazione_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RagSociale_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Entrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Uscite = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccreditoIn_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Tipologia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoDoc_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizionePagamento_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDUtente_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoConto_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeBanca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDPagamento_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDBanca_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dettaglio = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Esportato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me._Tipodoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rptPrimaNota = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.txtIDPrimaNota = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbModPagamento = New System.Windows.Forms.ComboBox()
        Me.pan_StatoPag = New System.Windows.Forms.Panel()
        Me.mnu_DatiPagamento = New System.Windows.Forms.LinkLabel()
        Me.lnk_AnnullaTipoPagamento = New System.Windows.Forms.LinkLabel()
        Me.cmbTipoPagamento = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbOrdinaPer = New System.Windows.Forms.ComboBox()
        Me.txtCCNumNsAzienda = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtTotFuoriCassaBancaU = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTotImpUsciteCassa = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTotImpUsciteBanca = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTotFuoriCassaBancaE = New System.Windows.Forms.TextBox()
        Me.txtTotSaldoEntrate = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTotSaldoUscite = New System.Windows.Forms.TextBox()
        Me.txtTotImpEntrateBanca = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSaldoTotale = New System.Windows.Forms.TextBox()
        Me.txtTotImpEntrateCassa = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.panTotali = New System.Windows.Forms.Panel()
        Me.PanInfoSelezionati = New System.Windows.Forms.Panel()
        Me.lblNRigheSel = New System.Windows.Forms.Label()
        Me.selSaldoTotale = New System.Windows.Forms.Label()
        Me.selTotUscite = New System.Windows.Forms.Label()
        Me.selTotEntrate = New System.Windows.Forms.Label()
        Me.btnExpFiltrati = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnAnteprimaStampa = New System.Windows.Forms.Button()
        Me.btnToolPDF = New System.Windows.Forms.Button()
        Me.btnExpSelezionati = New System.Windows.Forms.Button()
        Me.btnToolChiudi = New System.Windows.Forms.Button()
        Me.btnVisPrimaNota = New System.Windows.Forms.Button()
        Me.btnToolElimina = New System.Windows.Forms.Button()
        Me.btnNuovoMovContabile = New System.Windows.Forms.Button()
        Me.btnNuovoGiroconto = New System.Windows.Forms.Button()
        Me.btnVisDocumento = New System.Windows.Forms.Button()
        Me.FlowPanelFiltri = New System.Windows.Forms.FlowLayoutPanel()
        Me.panPeriodo = New System.Windows.Forms.Panel()
        Me.opzGiornoCorr = New System.Windows.Forms.RadioButton()
        Me.cmbAnno1 = New System.Windows.Forms.ComboBox()
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.dteDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.opzMeseCorrente = New System.Windows.Forms.RadioButton()
        Me.opzAnno = New System.Windows.Forms.RadioButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.pan_Ordinamento = New System.Windows.Forms.Panel()
        Me.pan_TipoMovimento = New System.Windows.Forms.Panel()
        Me.mnu_TipoMovimento = New System.Windows.Forms.LinkLabel()
        Me.opzAssegniIncassati = New System.Windows.Forms.CheckBox()
        Me.opzCassa = New System.Windows.Forms.RadioButton()
        Me.opzCassaBanca = New System.Windows.Forms.RadioButton()
        Me.opz_fuori_cassa = New System.Windows.Forms.RadioButton()
        Me.opzBanca = New System.Windows.Forms.RadioButton()
        Me.pan_Nominativo = New System.Windows.Forms.Panel()
        Me.chkAgente = New System.Windows.Forms.CheckBox()
        Me.btnApriNominativi = New System.Windows.Forms.Button()
        Me.lnkDelFiltroNominativi = New System.Windows.Forms.LinkLabel()
        Me.mnu_ClienteFornitore = New System.Windows.Forms.LinkLabel()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtIDAnagr = New System.Windows.Forms.TextBox()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.pan_TipoConto = New System.Windows.Forms.Panel()
        Me.mnu_TipoConto = New System.Windows.Forms.LinkLabel()
        Me.txtIDConto = New System.Windows.Forms.TextBox()
        Me.lblErr = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.btnApriDlgConti = New System.Windows.Forms.Button()
        Me.btnApriElenco = New System.Windows.Forms.Button()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtConto = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lnkDelFiltroTipoConto = New System.Windows.Forms.LinkLabel()
        Me.pan_DatiBanca = New System.Windows.Forms.Panel()
        Me.mnu_DatiBanca = New System.Windows.Forms.LinkLabel()
        Me.pan_ExpDatev = New System.Windows.Forms.Panel()
        Me.mnu_ExpDatex = New System.Windows.Forms.LinkLabel()
        Me.opzVisEsportati = New System.Windows.Forms.CheckBox()
        Me.visNonEsportati = New System.Windows.Forms.CheckBox()
        Me.lnkreimpostaesportatoANo = New System.Windows.Forms.LinkLabel()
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
        Me.TabPrimaNotaContabileTableAdapter = New GalsaNor.DataSet1TableAdapters.TabPrimaNotaContabileTableAdapter()
        CType(Me.TabPrimaNotaContabileBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgPrimaNota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan_StatoPag.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.panTotali.SuspendLayout()
        Me.PanInfoSelezionati.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.FlowPanelFiltri.SuspendLayout()
        Me.panPeriodo.SuspendLayout()
        Me.panDateRicerca.SuspendLayout()
        Me.pan_Ordinamento.SuspendLayout()
        Me.pan_TipoMovimento.SuspendLayout()
        Me.pan_Nominativo.SuspendLayout()
        Me.pan_TipoConto.SuspendLayout()
        Me.pan_DatiBanca.SuspendLayout()
        Me.pan_ExpDatev.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPrimaNotaContabileBindingSource
        '
        Me.TabPrimaNotaContabileBindingSource.DataMember = "TabPrimaNotaContabile"
        Me.TabPrimaNotaContabileBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtIDBancaNs
        '
        Me.txtIDBancaNs.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBancaNs.Location = New System.Drawing.Point(187, 73)
        Me.txtIDBancaNs.Name = "txtIDBancaNs"
        Me.txtIDBancaNs.Size = New System.Drawing.Size(18, 22)
        Me.txtIDBancaNs.TabIndex = 648
        Me.txtIDBancaNs.Visible = False
        '
        'lnkAnnullaBanca
        '
        Me.lnkAnnullaBanca.AutoSize = True
        Me.lnkAnnullaBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAnnullaBanca.Location = New System.Drawing.Point(194, 27)
        Me.lnkAnnullaBanca.Name = "lnkAnnullaBanca"
        Me.lnkAnnullaBanca.Size = New System.Drawing.Size(77, 13)
        Me.lnkAnnullaBanca.TabIndex = 649
        Me.lnkAnnullaBanca.TabStop = True
        Me.lnkAnnullaBanca.Text = "Annulla Filtro"
        '
        'cmbNsBanca
        '
        Me.cmbNsBanca.BackColor = System.Drawing.Color.Lavender
        Me.cmbNsBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNsBanca.DisplayMember = "descrizione"
        Me.cmbNsBanca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNsBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNsBanca.ForeColor = System.Drawing.Color.Black
        Me.cmbNsBanca.FormattingEnabled = True
        Me.cmbNsBanca.Location = New System.Drawing.Point(3, 44)
        Me.cmbNsBanca.Name = "cmbNsBanca"
        Me.cmbNsBanca.Size = New System.Drawing.Size(265, 21)
        Me.cmbNsBanca.TabIndex = 647
        Me.cmbNsBanca.ValueMember = "IDModPagamento"
        '
        'lblBancaRifAzienda
        '
        Me.lblBancaRifAzienda.AutoSize = True
        Me.lblBancaRifAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBancaRifAzienda.ForeColor = System.Drawing.Color.Black
        Me.lblBancaRifAzienda.Location = New System.Drawing.Point(3, 27)
        Me.lblBancaRifAzienda.Name = "lblBancaRifAzienda"
        Me.lblBancaRifAzienda.Size = New System.Drawing.Size(169, 13)
        Me.lblBancaRifAzienda.TabIndex = 646
        Me.lblBancaRifAzienda.Text = "Seleziona Banca Rif. ns Azienda"
        '
        'dgPrimaNota
        '
        Me.dgPrimaNota.AllowUserToAddRows = False
        Me.dgPrimaNota.AllowUserToDeleteRows = False
        Me.dgPrimaNota.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgPrimaNota.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPrimaNota.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgPrimaNota.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPrimaNota.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDPrimaNotaContabile, Me.Anno_, Me.Data_, Me.Operazione_, Me.RagSociale_, Me.Col_Entrate, Me.Col_Uscite, Me.AccreditoIn_, Me.col_Tipologia, Me.col_TipoConto, Me.ImportoDoc_, Me.DescrizionePagamento_, Me.IDUtente_, Me.IDTipoConto_, Me.NomeBanca, Me.col_IDDocumento, Me.IDPagamento_, Me.IDAnagrafica_, Me.IDBanca_, Me.Dettaglio, Me.Esportato, Me._Tipodoc, Me.ColTipoPagamento})
        Me.dgPrimaNota.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgPrimaNota.Location = New System.Drawing.Point(302, 31)
        Me.dgPrimaNota.Name = "dgPrimaNota"
        Me.dgPrimaNota.ReadOnly = True
        Me.dgPrimaNota.RowHeadersVisible = False
        Me.dgPrimaNota.RowHeadersWidth = 4
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgPrimaNota.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgPrimaNota.RowTemplate.Height = 25
        Me.dgPrimaNota.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPrimaNota.Size = New System.Drawing.Size(800, 477)
        Me.dgPrimaNota.TabIndex = 1
        '
        'col_IDPrimaNotaContabile
        '
        Me.col_IDPrimaNotaContabile.DataPropertyName = "IDPrimaNotaContabile"
        Me.col_IDPrimaNotaContabile.HeaderText = "IDPrimaNotaContabile"
        Me.col_IDPrimaNotaContabile.Name = "col_IDPrimaNotaContabile"
        Me.col_IDPrimaNotaContabile.ReadOnly = True
        Me.col_IDPrimaNotaContabile.Visible = False
        '
        'Anno_
        '
        Me.Anno_.DataPropertyName = "Anno"
        Me.Anno_.HeaderText = "Anno"
        Me.Anno_.Name = "Anno_"
        Me.Anno_.ReadOnly = True
        Me.Anno_.Visible = False
        '
        'Data_
        '
        Me.Data_.DataPropertyName = "Data"
        Me.Data_.HeaderText = "Data"
        Me.Data_.Name = "Data_"
        Me.Data_.ReadOnly = True
        Me.Data_.Width = 70
        '
        'Operazione_
        '
        Me.Operazione_.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Operazione_.DataPropertyName = "Operazione"
        Me.Operazione_.HeaderText = "Operazione"
        Me.Operazione_.Name = "Operazione_"
        Me.Operazione_.ReadOnly = True
        Me.Operazione_.Width = 230
        '
        'RagSociale_
        '
        Me.RagSociale_.DataPropertyName = "RagSociale_Nominativo"
        Me.RagSociale_.HeaderText = "Rag. Sociale"
        Me.RagSociale_.Name = "RagSociale_"
        Me.RagSociale_.ReadOnly = True
        Me.RagSociale_.Width = 150
        '
        'Col_Entrate
        '
        Me.Col_Entrate.DataPropertyName = "Entrate"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Green
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.Col_Entrate.DefaultCellStyle = DataGridViewCellStyle5
        Me.Col_Entrate.HeaderText = "ENTRATE"
        Me.Col_Entrate.Name = "Col_Entrate"
        Me.Col_Entrate.ReadOnly = True
        Me.Col_Entrate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_Entrate.Width = 80
        '
        'Col_Uscite
        '
        Me.Col_Uscite.DataPropertyName = "Uscite"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Linen
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.Col_Uscite.DefaultCellStyle = DataGridViewCellStyle6
        Me.Col_Uscite.HeaderText = "USCITE"
        Me.Col_Uscite.Name = "Col_Uscite"
        Me.Col_Uscite.ReadOnly = True
        Me.Col_Uscite.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_Uscite.Width = 80
        '
        'AccreditoIn_
        '
        Me.AccreditoIn_.DataPropertyName = "AccreditoIn"
        Me.AccreditoIn_.HeaderText = "Accredito In"
        Me.AccreditoIn_.Name = "AccreditoIn_"
        Me.AccreditoIn_.ReadOnly = True
        Me.AccreditoIn_.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'col_Tipologia
        '
        Me.col_Tipologia.DataPropertyName = "Tipologia"
        Me.col_Tipologia.HeaderText = "Tipologia"
        Me.col_Tipologia.Name = "col_Tipologia"
        Me.col_Tipologia.ReadOnly = True
        '
        'col_TipoConto
        '
        Me.col_TipoConto.DataPropertyName = "TipoConto"
        Me.col_TipoConto.HeaderText = "TipoConto"
        Me.col_TipoConto.Name = "col_TipoConto"
        Me.col_TipoConto.ReadOnly = True
        '
        'ImportoDoc_
        '
        Me.ImportoDoc_.DataPropertyName = "ImportoDoc"
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = "0"
        Me.ImportoDoc_.DefaultCellStyle = DataGridViewCellStyle1
        Me.ImportoDoc_.HeaderText = "Importo Tot. Doc."
        Me.ImportoDoc_.Name = "ImportoDoc_"
        Me.ImportoDoc_.ReadOnly = True
        Me.ImportoDoc_.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ImportoDoc_.Visible = False
        Me.ImportoDoc_.Width = 80
        '
        'DescrizionePagamento_
        '
        Me.DescrizionePagamento_.DataPropertyName = "DescrizionePagamento"
        Me.DescrizionePagamento_.HeaderText = "Descrizione Pagamento"
        Me.DescrizionePagamento_.Name = "DescrizionePagamento_"
        Me.DescrizionePagamento_.ReadOnly = True
        Me.DescrizionePagamento_.Visible = False
        Me.DescrizionePagamento_.Width = 140
        '
        'IDUtente_
        '
        Me.IDUtente_.DataPropertyName = "IDUtente"
        Me.IDUtente_.HeaderText = "IDUtente"
        Me.IDUtente_.Name = "IDUtente_"
        Me.IDUtente_.ReadOnly = True
        Me.IDUtente_.Visible = False
        Me.IDUtente_.Width = 80
        '
        'IDTipoConto_
        '
        Me.IDTipoConto_.DataPropertyName = "IDTipoConto"
        Me.IDTipoConto_.HeaderText = "IDVoceContabile"
        Me.IDTipoConto_.Name = "IDTipoConto_"
        Me.IDTipoConto_.ReadOnly = True
        Me.IDTipoConto_.Visible = False
        Me.IDTipoConto_.Width = 80
        '
        'NomeBanca
        '
        Me.NomeBanca.DataPropertyName = "NomeBanca"
        Me.NomeBanca.HeaderText = "Nome Banca"
        Me.NomeBanca.Name = "NomeBanca"
        Me.NomeBanca.ReadOnly = True
        Me.NomeBanca.Width = 150
        '
        'col_IDDocumento
        '
        Me.col_IDDocumento.DataPropertyName = "IDDocumento"
        Me.col_IDDocumento.HeaderText = "IDDocumento"
        Me.col_IDDocumento.Name = "col_IDDocumento"
        Me.col_IDDocumento.ReadOnly = True
        Me.col_IDDocumento.Visible = False
        Me.col_IDDocumento.Width = 80
        '
        'IDPagamento_
        '
        Me.IDPagamento_.DataPropertyName = "IDPagamento"
        Me.IDPagamento_.HeaderText = "IDPagamento"
        Me.IDPagamento_.Name = "IDPagamento_"
        Me.IDPagamento_.ReadOnly = True
        Me.IDPagamento_.Visible = False
        '
        'IDAnagrafica_
        '
        Me.IDAnagrafica_.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica_.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica_.Name = "IDAnagrafica_"
        Me.IDAnagrafica_.ReadOnly = True
        Me.IDAnagrafica_.Visible = False
        '
        'IDBanca_
        '
        Me.IDBanca_.DataPropertyName = "IDBanca"
        Me.IDBanca_.HeaderText = "IDBanca"
        Me.IDBanca_.Name = "IDBanca_"
        Me.IDBanca_.ReadOnly = True
        Me.IDBanca_.Visible = False
        '
        'Dettaglio
        '
        Me.Dettaglio.HeaderText = "Dettaglio"
        Me.Dettaglio.Name = "Dettaglio"
        Me.Dettaglio.ReadOnly = True
        Me.Dettaglio.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dettaglio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Dettaglio.Text = "Dettaglio"
        Me.Dettaglio.ToolTipText = "Dettaglio"
        Me.Dettaglio.UseColumnTextForButtonValue = True
        Me.Dettaglio.Visible = False
        '
        'Esportato
        '
        Me.Esportato.DataPropertyName = "Esportato"
        Me.Esportato.HeaderText = "Esportato"
        Me.Esportato.Name = "Esportato"
        Me.Esportato.ReadOnly = True
        '
        '_Tipodoc
        '
        Me._Tipodoc.DataPropertyName = "TipoDocumento"
        Me._Tipodoc.HeaderText = "Tipodocumento"
        Me._Tipodoc.Name = "_Tipodoc"
        Me._Tipodoc.ReadOnly = True
        Me._Tipodoc.Visible = False
        '
        'ColTipoPagamento
        '
        Me.ColTipoPagamento.DataPropertyName = "TipoPagamento"
        Me.ColTipoPagamento.HeaderText = "Tipo Pagamento"
        Me.ColTipoPagamento.Name = "ColTipoPagamento"
        Me.ColTipoPagamento.ReadOnly = True
        '
        'rptPrimaNota
        '
        Me.rptPrimaNota.DocumentMapWidth = 25
        Me.rptPrimaNota.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.TabPrimaNotaContabileBindingSource
        Me.rptPrimaNota.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptPrimaNota.LocalReport.ReportEmbeddedResource = "GalsaNor.StampaPrimaNota.rdlc"
        Me.rptPrimaNota.Location = New System.Drawing.Point(235, 66)
        Me.rptPrimaNota.Name = "rptPrimaNota"
        Me.rptPrimaNota.ServerReport.BearerToken = Nothing
        Me.rptPrimaNota.Size = New System.Drawing.Size(27, 16)
        Me.rptPrimaNota.TabIndex = 484
        Me.rptPrimaNota.Visible = False
        '
        'txtIDPrimaNota
        '
        Me.txtIDPrimaNota.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDPrimaNota.Location = New System.Drawing.Point(250, 21)
        Me.txtIDPrimaNota.Name = "txtIDPrimaNota"
        Me.txtIDPrimaNota.Size = New System.Drawing.Size(21, 22)
        Me.txtIDPrimaNota.TabIndex = 20
        Me.txtIDPrimaNota.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(7, 1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(272, 25)
        Me.Label9.TabIndex = 485
        Me.Label9.Text = "PRIMA NOTA CASSA / BANCA"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(6, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(163, 13)
        Me.Label13.TabIndex = 738
        Me.Label13.Text = "Filtra per Modalità Pagamento"
        '
        'cmbModPagamento
        '
        Me.cmbModPagamento.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbModPagamento.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbModPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbModPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModPagamento.ForeColor = System.Drawing.Color.Black
        Me.cmbModPagamento.FormattingEnabled = True
        Me.cmbModPagamento.Location = New System.Drawing.Point(3, 42)
        Me.cmbModPagamento.Name = "cmbModPagamento"
        Me.cmbModPagamento.Size = New System.Drawing.Size(268, 21)
        Me.cmbModPagamento.TabIndex = 737
        '
        'pan_StatoPag
        '
        Me.pan_StatoPag.BackColor = System.Drawing.SystemColors.Control
        Me.pan_StatoPag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_StatoPag.Controls.Add(Me.mnu_DatiPagamento)
        Me.pan_StatoPag.Controls.Add(Me.lnk_AnnullaTipoPagamento)
        Me.pan_StatoPag.Controls.Add(Me.cmbModPagamento)
        Me.pan_StatoPag.Controls.Add(Me.cmbTipoPagamento)
        Me.pan_StatoPag.Controls.Add(Me.Label13)
        Me.pan_StatoPag.Controls.Add(Me.Label15)
        Me.pan_StatoPag.Location = New System.Drawing.Point(3, 495)
        Me.pan_StatoPag.Name = "pan_StatoPag"
        Me.pan_StatoPag.Size = New System.Drawing.Size(278, 20)
        Me.pan_StatoPag.TabIndex = 737
        '
        'mnu_DatiPagamento
        '
        Me.mnu_DatiPagamento.AutoSize = True
        Me.mnu_DatiPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_DatiPagamento.LinkColor = System.Drawing.Color.Blue
        Me.mnu_DatiPagamento.Location = New System.Drawing.Point(0, 0)
        Me.mnu_DatiPagamento.Name = "mnu_DatiPagamento"
        Me.mnu_DatiPagamento.Size = New System.Drawing.Size(91, 13)
        Me.mnu_DatiPagamento.TabIndex = 751
        Me.mnu_DatiPagamento.TabStop = True
        Me.mnu_DatiPagamento.Text = "Dati Pagamento"
        '
        'lnk_AnnullaTipoPagamento
        '
        Me.lnk_AnnullaTipoPagamento.AutoSize = True
        Me.lnk_AnnullaTipoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_AnnullaTipoPagamento.Location = New System.Drawing.Point(188, 76)
        Me.lnk_AnnullaTipoPagamento.Name = "lnk_AnnullaTipoPagamento"
        Me.lnk_AnnullaTipoPagamento.Size = New System.Drawing.Size(80, 13)
        Me.lnk_AnnullaTipoPagamento.TabIndex = 741
        Me.lnk_AnnullaTipoPagamento.TabStop = True
        Me.lnk_AnnullaTipoPagamento.Text = "Cancella Filtro"
        '
        'cmbTipoPagamento
        '
        Me.cmbTipoPagamento.BackColor = System.Drawing.Color.Yellow
        Me.cmbTipoPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoPagamento.ForeColor = System.Drawing.Color.Black
        Me.cmbTipoPagamento.FormattingEnabled = True
        Me.cmbTipoPagamento.Location = New System.Drawing.Point(4, 92)
        Me.cmbTipoPagamento.Name = "cmbTipoPagamento"
        Me.cmbTipoPagamento.Size = New System.Drawing.Size(268, 21)
        Me.cmbTipoPagamento.TabIndex = 569
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(6, 76)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 13)
        Me.Label15.TabIndex = 724
        Me.Label15.Text = "Tipo Pagamento"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(3, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(76, 13)
        Me.Label14.TabIndex = 725
        Me.Label14.Text = "Ordinamento"
        '
        'cmbOrdinaPer
        '
        Me.cmbOrdinaPer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOrdinaPer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbOrdinaPer.DisplayMember = "Magazzino"
        Me.cmbOrdinaPer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrdinaPer.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOrdinaPer.ForeColor = System.Drawing.Color.Black
        Me.cmbOrdinaPer.FormattingEnabled = True
        Me.cmbOrdinaPer.Items.AddRange(New Object() {"Data Documento Decrescente", "Data Documento Crescente", "Rag. Sociale / Nominativo"})
        Me.cmbOrdinaPer.Location = New System.Drawing.Point(5, 22)
        Me.cmbOrdinaPer.Name = "cmbOrdinaPer"
        Me.cmbOrdinaPer.Size = New System.Drawing.Size(256, 21)
        Me.cmbOrdinaPer.TabIndex = 724
        Me.cmbOrdinaPer.ValueMember = "IDMagazzino"
        '
        'txtCCNumNsAzienda
        '
        Me.txtCCNumNsAzienda.BackColor = System.Drawing.SystemColors.Control
        Me.txtCCNumNsAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCCNumNsAzienda.ForeColor = System.Drawing.Color.Black
        Me.txtCCNumNsAzienda.Location = New System.Drawing.Point(3, 89)
        Me.txtCCNumNsAzienda.Name = "txtCCNumNsAzienda"
        Me.txtCCNumNsAzienda.ReadOnly = True
        Me.txtCCNumNsAzienda.Size = New System.Drawing.Size(265, 22)
        Me.txtCCNumNsAzienda.TabIndex = 666
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 13)
        Me.Label2.TabIndex = 651
        Me.Label2.Text = "N° Conto Corrente"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Location = New System.Drawing.Point(302, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(800, 25)
        Me.Panel4.TabIndex = 732
        '
        'txtTotFuoriCassaBancaU
        '
        Me.txtTotFuoriCassaBancaU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotFuoriCassaBancaU.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotFuoriCassaBancaU.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotFuoriCassaBancaU.ForeColor = System.Drawing.Color.Blue
        Me.txtTotFuoriCassaBancaU.Location = New System.Drawing.Point(495, 58)
        Me.txtTotFuoriCassaBancaU.Name = "txtTotFuoriCassaBancaU"
        Me.txtTotFuoriCassaBancaU.ReadOnly = True
        Me.txtTotFuoriCassaBancaU.Size = New System.Drawing.Size(110, 23)
        Me.txtTotFuoriCassaBancaU.TabIndex = 506
        Me.txtTotFuoriCassaBancaU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(390, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 13)
        Me.Label11.TabIndex = 505
        Me.Label11.Text = "Tot. Fuori Cassa U."
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(173, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 13)
        Me.Label4.TabIndex = 491
        Me.Label4.Text = "Tot. Saldo Entrate"
        '
        'txtTotImpUsciteCassa
        '
        Me.txtTotImpUsciteCassa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotImpUsciteCassa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotImpUsciteCassa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImpUsciteCassa.ForeColor = System.Drawing.Color.Blue
        Me.txtTotImpUsciteCassa.Location = New System.Drawing.Point(495, 10)
        Me.txtTotImpUsciteCassa.Name = "txtTotImpUsciteCassa"
        Me.txtTotImpUsciteCassa.ReadOnly = True
        Me.txtTotImpUsciteCassa.Size = New System.Drawing.Size(110, 23)
        Me.txtTotImpUsciteCassa.TabIndex = 498
        Me.txtTotImpUsciteCassa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(416, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 13)
        Me.Label7.TabIndex = 499
        Me.Label7.Text = "Tot.  Banca U."
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(420, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 497
        Me.Label3.Text = "Tot. Cassa U."
        '
        'txtTotImpUsciteBanca
        '
        Me.txtTotImpUsciteBanca.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotImpUsciteBanca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotImpUsciteBanca.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImpUsciteBanca.ForeColor = System.Drawing.Color.Blue
        Me.txtTotImpUsciteBanca.Location = New System.Drawing.Point(495, 34)
        Me.txtTotImpUsciteBanca.Name = "txtTotImpUsciteBanca"
        Me.txtTotImpUsciteBanca.ReadOnly = True
        Me.txtTotImpUsciteBanca.Size = New System.Drawing.Size(110, 23)
        Me.txtTotImpUsciteBanca.TabIndex = 500
        Me.txtTotImpUsciteBanca.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(403, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 13)
        Me.Label5.TabIndex = 493
        Me.Label5.Text = "Tot Saldo Uscite"
        '
        'txtTotFuoriCassaBancaE
        '
        Me.txtTotFuoriCassaBancaE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotFuoriCassaBancaE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotFuoriCassaBancaE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotFuoriCassaBancaE.ForeColor = System.Drawing.Color.Blue
        Me.txtTotFuoriCassaBancaE.Location = New System.Drawing.Point(274, 58)
        Me.txtTotFuoriCassaBancaE.Name = "txtTotFuoriCassaBancaE"
        Me.txtTotFuoriCassaBancaE.ReadOnly = True
        Me.txtTotFuoriCassaBancaE.Size = New System.Drawing.Size(110, 23)
        Me.txtTotFuoriCassaBancaE.TabIndex = 504
        Me.txtTotFuoriCassaBancaE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotSaldoEntrate
        '
        Me.txtTotSaldoEntrate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotSaldoEntrate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotSaldoEntrate.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotSaldoEntrate.ForeColor = System.Drawing.Color.Blue
        Me.txtTotSaldoEntrate.Location = New System.Drawing.Point(274, 82)
        Me.txtTotSaldoEntrate.Name = "txtTotSaldoEntrate"
        Me.txtTotSaldoEntrate.Size = New System.Drawing.Size(110, 23)
        Me.txtTotSaldoEntrate.TabIndex = 492
        Me.txtTotSaldoEntrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(171, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 13)
        Me.Label10.TabIndex = 503
        Me.Label10.Text = "Tot. Fuori Cassa E."
        '
        'txtTotSaldoUscite
        '
        Me.txtTotSaldoUscite.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotSaldoUscite.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotSaldoUscite.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotSaldoUscite.ForeColor = System.Drawing.Color.Blue
        Me.txtTotSaldoUscite.Location = New System.Drawing.Point(495, 82)
        Me.txtTotSaldoUscite.Name = "txtTotSaldoUscite"
        Me.txtTotSaldoUscite.Size = New System.Drawing.Size(110, 23)
        Me.txtTotSaldoUscite.TabIndex = 494
        Me.txtTotSaldoUscite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotImpEntrateBanca
        '
        Me.txtTotImpEntrateBanca.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotImpEntrateBanca.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotImpEntrateBanca.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImpEntrateBanca.ForeColor = System.Drawing.Color.Blue
        Me.txtTotImpEntrateBanca.Location = New System.Drawing.Point(274, 34)
        Me.txtTotImpEntrateBanca.Name = "txtTotImpEntrateBanca"
        Me.txtTotImpEntrateBanca.ReadOnly = True
        Me.txtTotImpEntrateBanca.Size = New System.Drawing.Size(110, 23)
        Me.txtTotImpEntrateBanca.TabIndex = 502
        Me.txtTotImpEntrateBanca.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(611, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 489
        Me.Label1.Text = "Saldo Totale"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(200, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 501
        Me.Label8.Text = "Tot. Banca E."
        '
        'txtSaldoTotale
        '
        Me.txtSaldoTotale.AcceptsReturn = True
        Me.txtSaldoTotale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSaldoTotale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldoTotale.ForeColor = System.Drawing.Color.Blue
        Me.txtSaldoTotale.Location = New System.Drawing.Point(684, 82)
        Me.txtSaldoTotale.Name = "txtSaldoTotale"
        Me.txtSaldoTotale.Size = New System.Drawing.Size(110, 22)
        Me.txtSaldoTotale.TabIndex = 490
        Me.txtSaldoTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotImpEntrateCassa
        '
        Me.txtTotImpEntrateCassa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotImpEntrateCassa.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotImpEntrateCassa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImpEntrateCassa.ForeColor = System.Drawing.Color.Blue
        Me.txtTotImpEntrateCassa.Location = New System.Drawing.Point(274, 10)
        Me.txtTotImpEntrateCassa.Name = "txtTotImpEntrateCassa"
        Me.txtTotImpEntrateCassa.ReadOnly = True
        Me.txtTotImpEntrateCassa.Size = New System.Drawing.Size(110, 23)
        Me.txtTotImpEntrateCassa.TabIndex = 496
        Me.txtTotImpEntrateCassa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(201, 14)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(69, 13)
        Me.Label26.TabIndex = 495
        Me.Label26.Text = "Tot. Cassa E."
        '
        'panTotali
        '
        Me.panTotali.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panTotali.AutoSize = True
        Me.panTotali.BackColor = System.Drawing.Color.GhostWhite
        Me.panTotali.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panTotali.Controls.Add(Me.PanInfoSelezionati)
        Me.panTotali.Controls.Add(Me.txtTotImpUsciteCassa)
        Me.panTotali.Controls.Add(Me.Label11)
        Me.panTotali.Controls.Add(Me.Label4)
        Me.panTotali.Controls.Add(Me.txtTotFuoriCassaBancaU)
        Me.panTotali.Controls.Add(Me.Label7)
        Me.panTotali.Controls.Add(Me.Label3)
        Me.panTotali.Controls.Add(Me.txtTotImpUsciteBanca)
        Me.panTotali.Controls.Add(Me.txtTotImpEntrateCassa)
        Me.panTotali.Controls.Add(Me.Label5)
        Me.panTotali.Controls.Add(Me.txtTotFuoriCassaBancaE)
        Me.panTotali.Controls.Add(Me.txtTotSaldoEntrate)
        Me.panTotali.Controls.Add(Me.txtSaldoTotale)
        Me.panTotali.Controls.Add(Me.txtTotImpEntrateBanca)
        Me.panTotali.Controls.Add(Me.txtTotSaldoUscite)
        Me.panTotali.Controls.Add(Me.Label8)
        Me.panTotali.Controls.Add(Me.Label1)
        Me.panTotali.Controls.Add(Me.Label26)
        Me.panTotali.Controls.Add(Me.Label10)
        Me.panTotali.Location = New System.Drawing.Point(302, 508)
        Me.panTotali.Name = "panTotali"
        Me.panTotali.Size = New System.Drawing.Size(800, 112)
        Me.panTotali.TabIndex = 734
        '
        'PanInfoSelezionati
        '
        Me.PanInfoSelezionati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanInfoSelezionati.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanInfoSelezionati.Controls.Add(Me.lblNRigheSel)
        Me.PanInfoSelezionati.Controls.Add(Me.selSaldoTotale)
        Me.PanInfoSelezionati.Controls.Add(Me.selTotUscite)
        Me.PanInfoSelezionati.Controls.Add(Me.selTotEntrate)
        Me.PanInfoSelezionati.Location = New System.Drawing.Point(1, 4)
        Me.PanInfoSelezionati.Name = "PanInfoSelezionati"
        Me.PanInfoSelezionati.Size = New System.Drawing.Size(164, 102)
        Me.PanInfoSelezionati.TabIndex = 764
        Me.PanInfoSelezionati.Visible = False
        '
        'lblNRigheSel
        '
        Me.lblNRigheSel.AutoSize = True
        Me.lblNRigheSel.Location = New System.Drawing.Point(5, 12)
        Me.lblNRigheSel.Name = "lblNRigheSel"
        Me.lblNRigheSel.Size = New System.Drawing.Size(65, 13)
        Me.lblNRigheSel.TabIndex = 3
        Me.lblNRigheSel.Text = "N.Righe sel"
        '
        'selSaldoTotale
        '
        Me.selSaldoTotale.AutoSize = True
        Me.selSaldoTotale.Location = New System.Drawing.Point(5, 78)
        Me.selSaldoTotale.Name = "selSaldoTotale"
        Me.selSaldoTotale.Size = New System.Drawing.Size(69, 13)
        Me.selSaldoTotale.TabIndex = 2
        Me.selSaldoTotale.Text = "Saldo Totale"
        '
        'selTotUscite
        '
        Me.selTotUscite.AutoSize = True
        Me.selTotUscite.Location = New System.Drawing.Point(5, 56)
        Me.selTotUscite.Name = "selTotUscite"
        Me.selTotUscite.Size = New System.Drawing.Size(59, 13)
        Me.selTotUscite.TabIndex = 1
        Me.selTotUscite.Text = "Tot. Uscite"
        '
        'selTotEntrate
        '
        Me.selTotEntrate.AutoSize = True
        Me.selTotEntrate.Location = New System.Drawing.Point(5, 34)
        Me.selTotEntrate.Name = "selTotEntrate"
        Me.selTotEntrate.Size = New System.Drawing.Size(62, 13)
        Me.selTotEntrate.TabIndex = 0
        Me.selTotEntrate.Text = "Tot Entrate"
        '
        'btnExpFiltrati
        '
        Me.btnExpFiltrati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExpFiltrati.BackColor = System.Drawing.Color.GhostWhite
        Me.btnExpFiltrati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExpFiltrati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExpFiltrati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExpFiltrati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExpFiltrati.ForeColor = System.Drawing.Color.Black
        Me.btnExpFiltrati.Image = My.Resources.Resources.w10_microsoft_excel_32px
        Me.btnExpFiltrati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExpFiltrati.Location = New System.Drawing.Point(551, 4)
        Me.btnExpFiltrati.Name = "btnExpFiltrati"
        Me.btnExpFiltrati.Size = New System.Drawing.Size(108, 40)
        Me.btnExpFiltrati.TabIndex = 902
        Me.btnExpFiltrati.TabStop = False
        Me.btnExpFiltrati.Text = "Esporta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Filtrati"
        Me.btnExpFiltrati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExpFiltrati.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.btnExpFiltrati)
        Me.Panel3.Controls.Add(Me.btnAnteprimaStampa)
        Me.Panel3.Controls.Add(Me.btnToolPDF)
        Me.Panel3.Controls.Add(Me.btnExpSelezionati)
        Me.Panel3.Controls.Add(Me.btnToolChiudi)
        Me.Panel3.Controls.Add(Me.btnVisPrimaNota)
        Me.Panel3.Controls.Add(Me.btnToolElimina)
        Me.Panel3.Controls.Add(Me.btnNuovoMovContabile)
        Me.Panel3.Controls.Add(Me.btnNuovoGiroconto)
        Me.Panel3.Controls.Add(Me.btnVisDocumento)
        Me.Panel3.Location = New System.Drawing.Point(3, 629)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1099, 48)
        Me.Panel3.TabIndex = 735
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
        Me.btnAnteprimaStampa.Location = New System.Drawing.Point(875, 4)
        Me.btnAnteprimaStampa.Name = "btnAnteprimaStampa"
        Me.btnAnteprimaStampa.Size = New System.Drawing.Size(108, 40)
        Me.btnAnteprimaStampa.TabIndex = 509
        Me.btnAnteprimaStampa.TabStop = False
        Me.btnAnteprimaStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnAnteprimaStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnteprimaStampa.UseVisualStyleBackColor = False
        '
        'btnToolPDF
        '
        Me.btnToolPDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnToolPDF.BackColor = System.Drawing.Color.GhostWhite
        Me.btnToolPDF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnToolPDF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnToolPDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnToolPDF.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToolPDF.ForeColor = System.Drawing.Color.Black
        Me.btnToolPDF.Image = My.Resources.Resources.w10_pdf_32px
        Me.btnToolPDF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnToolPDF.Location = New System.Drawing.Point(767, 4)
        Me.btnToolPDF.Name = "btnToolPDF"
        Me.btnToolPDF.Size = New System.Drawing.Size(108, 40)
        Me.btnToolPDF.TabIndex = 737
        Me.btnToolPDF.TabStop = False
        Me.btnToolPDF.Text = "Crea PDF"
        Me.btnToolPDF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnToolPDF.UseVisualStyleBackColor = False
        '
        'btnExpSelezionati
        '
        Me.btnExpSelezionati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExpSelezionati.BackColor = System.Drawing.Color.GhostWhite
        Me.btnExpSelezionati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExpSelezionati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExpSelezionati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExpSelezionati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExpSelezionati.ForeColor = System.Drawing.Color.Black
        Me.btnExpSelezionati.Image = My.Resources.Resources.w10_microsoft_excel_32px
        Me.btnExpSelezionati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExpSelezionati.Location = New System.Drawing.Point(659, 4)
        Me.btnExpSelezionati.Name = "btnExpSelezionati"
        Me.btnExpSelezionati.Size = New System.Drawing.Size(108, 40)
        Me.btnExpSelezionati.TabIndex = 480
        Me.btnExpSelezionati.TabStop = False
        Me.btnExpSelezionati.Text = "Esporta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Selezionati"
        Me.btnExpSelezionati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExpSelezionati.UseVisualStyleBackColor = False
        '
        'btnToolChiudi
        '
        Me.btnToolChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnToolChiudi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnToolChiudi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnToolChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnToolChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnToolChiudi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToolChiudi.ForeColor = System.Drawing.Color.Black
        Me.btnToolChiudi.Image = My.Resources.Resources.win10_exit_32px
        Me.btnToolChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnToolChiudi.Location = New System.Drawing.Point(983, 4)
        Me.btnToolChiudi.Name = "btnToolChiudi"
        Me.btnToolChiudi.Size = New System.Drawing.Size(108, 40)
        Me.btnToolChiudi.TabIndex = 735
        Me.btnToolChiudi.TabStop = False
        Me.btnToolChiudi.Text = "Chiudi"
        Me.btnToolChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnToolChiudi.UseVisualStyleBackColor = False
        '
        'btnVisPrimaNota
        '
        Me.btnVisPrimaNota.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVisPrimaNota.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVisPrimaNota.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisPrimaNota.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVisPrimaNota.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisPrimaNota.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisPrimaNota.ForeColor = System.Drawing.Color.Black
        Me.btnVisPrimaNota.Image = My.Resources.Resources.w10_viewallegato32
        Me.btnVisPrimaNota.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVisPrimaNota.Location = New System.Drawing.Point(227, 4)
        Me.btnVisPrimaNota.Name = "btnVisPrimaNota"
        Me.btnVisPrimaNota.Size = New System.Drawing.Size(108, 40)
        Me.btnVisPrimaNota.TabIndex = 903
        Me.btnVisPrimaNota.TabStop = False
        Me.btnVisPrimaNota.Text = "Visualizza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prima Nota"
        Me.btnVisPrimaNota.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVisPrimaNota.UseVisualStyleBackColor = False
        '
        'btnToolElimina
        '
        Me.btnToolElimina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnToolElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnToolElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnToolElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnToolElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnToolElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToolElimina.ForeColor = System.Drawing.Color.Black
        Me.btnToolElimina.Image = My.Resources.Resources.w10_trash_32px
        Me.btnToolElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnToolElimina.Location = New System.Drawing.Point(443, 4)
        Me.btnToolElimina.Name = "btnToolElimina"
        Me.btnToolElimina.Size = New System.Drawing.Size(108, 40)
        Me.btnToolElimina.TabIndex = 733
        Me.btnToolElimina.TabStop = False
        Me.btnToolElimina.Text = "Elimina"
        Me.btnToolElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnToolElimina.UseVisualStyleBackColor = False
        '
        'btnNuovoMovContabile
        '
        Me.btnNuovoMovContabile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuovoMovContabile.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovoMovContabile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovoMovContabile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovoMovContabile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovoMovContabile.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovoMovContabile.ForeColor = System.Drawing.Color.Black
        Me.btnNuovoMovContabile.Image = My.Resources.Resources.w10_new_copy_32px
        Me.btnNuovoMovContabile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovoMovContabile.Location = New System.Drawing.Point(11, 4)
        Me.btnNuovoMovContabile.Name = "btnNuovoMovContabile"
        Me.btnNuovoMovContabile.Size = New System.Drawing.Size(108, 40)
        Me.btnNuovoMovContabile.TabIndex = 734
        Me.btnNuovoMovContabile.TabStop = False
        Me.btnNuovoMovContabile.Text = "Movimento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Contabile"
        Me.btnNuovoMovContabile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovoMovContabile.UseVisualStyleBackColor = False
        '
        'btnNuovoGiroconto
        '
        Me.btnNuovoGiroconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuovoGiroconto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovoGiroconto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovoGiroconto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovoGiroconto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovoGiroconto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovoGiroconto.ForeColor = System.Drawing.Color.Black
        Me.btnNuovoGiroconto.Image = My.Resources.Resources.w10_new_copy_32px
        Me.btnNuovoGiroconto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovoGiroconto.Location = New System.Drawing.Point(119, 4)
        Me.btnNuovoGiroconto.Name = "btnNuovoGiroconto"
        Me.btnNuovoGiroconto.Size = New System.Drawing.Size(108, 40)
        Me.btnNuovoGiroconto.TabIndex = 902
        Me.btnNuovoGiroconto.TabStop = False
        Me.btnNuovoGiroconto.Text = "Giroconto"
        Me.btnNuovoGiroconto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovoGiroconto.UseVisualStyleBackColor = False
        '
        'btnVisDocumento
        '
        Me.btnVisDocumento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVisDocumento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVisDocumento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisDocumento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVisDocumento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisDocumento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisDocumento.ForeColor = System.Drawing.Color.Black
        Me.btnVisDocumento.Image = My.Resources.Resources.w10_viewallegato32
        Me.btnVisDocumento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVisDocumento.Location = New System.Drawing.Point(335, 4)
        Me.btnVisDocumento.Name = "btnVisDocumento"
        Me.btnVisDocumento.Size = New System.Drawing.Size(108, 40)
        Me.btnVisDocumento.TabIndex = 732
        Me.btnVisDocumento.TabStop = False
        Me.btnVisDocumento.Text = "Visualizza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Docum."
        Me.btnVisDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVisDocumento.UseVisualStyleBackColor = False
        '
        'FlowPanelFiltri
        '
        Me.FlowPanelFiltri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FlowPanelFiltri.AutoScroll = True
        Me.FlowPanelFiltri.BackColor = System.Drawing.Color.GhostWhite
        Me.FlowPanelFiltri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowPanelFiltri.Controls.Add(Me.panPeriodo)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_Ordinamento)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_TipoMovimento)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_Nominativo)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_TipoConto)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_StatoPag)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_DatiBanca)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_ExpDatev)
        Me.FlowPanelFiltri.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowPanelFiltri.Location = New System.Drawing.Point(3, 2)
        Me.FlowPanelFiltri.Name = "FlowPanelFiltri"
        Me.FlowPanelFiltri.Size = New System.Drawing.Size(298, 619)
        Me.FlowPanelFiltri.TabIndex = 739
        Me.FlowPanelFiltri.WrapContents = False
        '
        'panPeriodo
        '
        Me.panPeriodo.BackColor = System.Drawing.SystemColors.Control
        Me.panPeriodo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPeriodo.Controls.Add(Me.txtIDPrimaNota)
        Me.panPeriodo.Controls.Add(Me.rptPrimaNota)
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
        Me.panPeriodo.Size = New System.Drawing.Size(278, 90)
        Me.panPeriodo.TabIndex = 758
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
        'panDateRicerca
        '
        Me.panDateRicerca.Controls.Add(Me.Label12)
        Me.panDateRicerca.Controls.Add(Me.Label16)
        Me.panDateRicerca.Controls.Add(Me.dteDataFine)
        Me.panDateRicerca.Controls.Add(Me.dteDataInizio)
        Me.panDateRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.panDateRicerca.Location = New System.Drawing.Point(7, 87)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.Size = New System.Drawing.Size(263, 53)
        Me.panDateRicerca.TabIndex = 506
        Me.panDateRicerca.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(141, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 15)
        Me.Label12.TabIndex = 566
        Me.Label12.Text = "Data Fine"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(24, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(103, 15)
        Me.Label16.TabIndex = 565
        Me.Label16.Text = "Data Inizio"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.ShapeContainer1.Size = New System.Drawing.Size(276, 88)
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
        'pan_Ordinamento
        '
        Me.pan_Ordinamento.BackColor = System.Drawing.SystemColors.Control
        Me.pan_Ordinamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Ordinamento.Controls.Add(Me.cmbOrdinaPer)
        Me.pan_Ordinamento.Controls.Add(Me.Label14)
        Me.pan_Ordinamento.Location = New System.Drawing.Point(3, 99)
        Me.pan_Ordinamento.Name = "pan_Ordinamento"
        Me.pan_Ordinamento.Size = New System.Drawing.Size(278, 52)
        Me.pan_Ordinamento.TabIndex = 753
        '
        'pan_TipoMovimento
        '
        Me.pan_TipoMovimento.BackColor = System.Drawing.SystemColors.Control
        Me.pan_TipoMovimento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_TipoMovimento.Controls.Add(Me.mnu_TipoMovimento)
        Me.pan_TipoMovimento.Controls.Add(Me.opzAssegniIncassati)
        Me.pan_TipoMovimento.Controls.Add(Me.opzCassa)
        Me.pan_TipoMovimento.Controls.Add(Me.opzCassaBanca)
        Me.pan_TipoMovimento.Controls.Add(Me.opz_fuori_cassa)
        Me.pan_TipoMovimento.Controls.Add(Me.opzBanca)
        Me.pan_TipoMovimento.Location = New System.Drawing.Point(3, 157)
        Me.pan_TipoMovimento.Name = "pan_TipoMovimento"
        Me.pan_TipoMovimento.Size = New System.Drawing.Size(278, 100)
        Me.pan_TipoMovimento.TabIndex = 738
        '
        'mnu_TipoMovimento
        '
        Me.mnu_TipoMovimento.AutoSize = True
        Me.mnu_TipoMovimento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_TipoMovimento.LinkColor = System.Drawing.Color.Blue
        Me.mnu_TipoMovimento.Location = New System.Drawing.Point(0, 0)
        Me.mnu_TipoMovimento.Name = "mnu_TipoMovimento"
        Me.mnu_TipoMovimento.Size = New System.Drawing.Size(94, 13)
        Me.mnu_TipoMovimento.TabIndex = 754
        Me.mnu_TipoMovimento.TabStop = True
        Me.mnu_TipoMovimento.Text = "Tipo Movimento"
        '
        'opzAssegniIncassati
        '
        Me.opzAssegniIncassati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.opzAssegniIncassati.AutoSize = True
        Me.opzAssegniIncassati.BackColor = System.Drawing.Color.Transparent
        Me.opzAssegniIncassati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAssegniIncassati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAssegniIncassati.ForeColor = System.Drawing.Color.Black
        Me.opzAssegniIncassati.Location = New System.Drawing.Point(7, 78)
        Me.opzAssegniIncassati.Name = "opzAssegniIncassati"
        Me.opzAssegniIncassati.Size = New System.Drawing.Size(214, 17)
        Me.opzAssegniIncassati.TabIndex = 729
        Me.opzAssegniIncassati.Text = "Escludi Assegni non ancora incassati"
        Me.opzAssegniIncassati.UseVisualStyleBackColor = False
        '
        'opzCassa
        '
        Me.opzCassa.AutoSize = True
        Me.opzCassa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCassa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCassa.ForeColor = System.Drawing.Color.Black
        Me.opzCassa.Location = New System.Drawing.Point(130, 24)
        Me.opzCassa.Name = "opzCassa"
        Me.opzCassa.Size = New System.Drawing.Size(58, 17)
        Me.opzCassa.TabIndex = 546
        Me.opzCassa.Text = "CASSA"
        Me.opzCassa.UseVisualStyleBackColor = True
        '
        'opzCassaBanca
        '
        Me.opzCassaBanca.AutoSize = True
        Me.opzCassaBanca.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzCassaBanca.Checked = True
        Me.opzCassaBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCassaBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCassaBanca.ForeColor = System.Drawing.Color.White
        Me.opzCassaBanca.Location = New System.Drawing.Point(7, 24)
        Me.opzCassaBanca.Name = "opzCassaBanca"
        Me.opzCassaBanca.Size = New System.Drawing.Size(106, 17)
        Me.opzCassaBanca.TabIndex = 548
        Me.opzCassaBanca.TabStop = True
        Me.opzCassaBanca.Text = "CASSA E BANCA"
        Me.opzCassaBanca.UseVisualStyleBackColor = False
        '
        'opz_fuori_cassa
        '
        Me.opz_fuori_cassa.AutoSize = True
        Me.opz_fuori_cassa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opz_fuori_cassa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opz_fuori_cassa.ForeColor = System.Drawing.Color.Black
        Me.opz_fuori_cassa.Location = New System.Drawing.Point(7, 49)
        Me.opz_fuori_cassa.Name = "opz_fuori_cassa"
        Me.opz_fuori_cassa.Size = New System.Drawing.Size(187, 17)
        Me.opz_fuori_cassa.TabIndex = 667
        Me.opz_fuori_cassa.Text = "FUORI CASSA\STORNO FATTURA"
        Me.opz_fuori_cassa.UseVisualStyleBackColor = True
        '
        'opzBanca
        '
        Me.opzBanca.AutoSize = True
        Me.opzBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzBanca.ForeColor = System.Drawing.Color.Black
        Me.opzBanca.Location = New System.Drawing.Point(205, 24)
        Me.opzBanca.Name = "opzBanca"
        Me.opzBanca.Size = New System.Drawing.Size(61, 17)
        Me.opzBanca.TabIndex = 547
        Me.opzBanca.Text = "BANCA"
        Me.opzBanca.UseVisualStyleBackColor = True
        '
        'pan_Nominativo
        '
        Me.pan_Nominativo.BackColor = System.Drawing.SystemColors.Control
        Me.pan_Nominativo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Nominativo.Controls.Add(Me.chkAgente)
        Me.pan_Nominativo.Controls.Add(Me.btnApriNominativi)
        Me.pan_Nominativo.Controls.Add(Me.lnkDelFiltroNominativi)
        Me.pan_Nominativo.Controls.Add(Me.mnu_ClienteFornitore)
        Me.pan_Nominativo.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.pan_Nominativo.Controls.Add(Me.txtIDAnagr)
        Me.pan_Nominativo.Controls.Add(Me.txtCercaXNominativo)
        Me.pan_Nominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pan_Nominativo.Location = New System.Drawing.Point(3, 263)
        Me.pan_Nominativo.Name = "pan_Nominativo"
        Me.pan_Nominativo.Size = New System.Drawing.Size(278, 70)
        Me.pan_Nominativo.TabIndex = 757
        '
        'chkAgente
        '
        Me.chkAgente.AutoSize = True
        Me.chkAgente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAgente.Location = New System.Drawing.Point(157, 3)
        Me.chkAgente.Name = "chkAgente"
        Me.chkAgente.Size = New System.Drawing.Size(117, 17)
        Me.chkAgente.TabIndex = 755
        Me.chkAgente.Text = "Agente di vendita"
        Me.chkAgente.UseVisualStyleBackColor = True
        '
        'btnApriNominativi
        '
        Me.btnApriNominativi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriNominativi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriNominativi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriNominativi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriNominativi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriNominativi.Image = My.Resources.Resources.w10_search_25px
        Me.btnApriNominativi.Location = New System.Drawing.Point(243, 35)
        Me.btnApriNominativi.Name = "btnApriNominativi"
        Me.btnApriNominativi.Size = New System.Drawing.Size(30, 30)
        Me.btnApriNominativi.TabIndex = 754
        Me.btnApriNominativi.UseVisualStyleBackColor = False
        '
        'lnkDelFiltroNominativi
        '
        Me.lnkDelFiltroNominativi.AutoSize = True
        Me.lnkDelFiltroNominativi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelFiltroNominativi.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelFiltroNominativi.Location = New System.Drawing.Point(140, 25)
        Me.lnkDelFiltroNominativi.Name = "lnkDelFiltroNominativi"
        Me.lnkDelFiltroNominativi.Size = New System.Drawing.Size(77, 13)
        Me.lnkDelFiltroNominativi.TabIndex = 753
        Me.lnkDelFiltroNominativi.TabStop = True
        Me.lnkDelFiltroNominativi.Text = "Annulla Filtro"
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
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.White
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(218, 41)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 712
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        '
        'txtIDAnagr
        '
        Me.txtIDAnagr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDAnagr.Location = New System.Drawing.Point(12, 16)
        Me.txtIDAnagr.Name = "txtIDAnagr"
        Me.txtIDAnagr.Size = New System.Drawing.Size(27, 22)
        Me.txtIDAnagr.TabIndex = 564
        Me.txtIDAnagr.Visible = False
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(3, 41)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(234, 22)
        Me.txtCercaXNominativo.TabIndex = 713
        '
        'pan_TipoConto
        '
        Me.pan_TipoConto.BackColor = System.Drawing.SystemColors.Control
        Me.pan_TipoConto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_TipoConto.Controls.Add(Me.mnu_TipoConto)
        Me.pan_TipoConto.Controls.Add(Me.txtIDConto)
        Me.pan_TipoConto.Controls.Add(Me.lblErr)
        Me.pan_TipoConto.Controls.Add(Me.Label101)
        Me.pan_TipoConto.Controls.Add(Me.btnApriDlgConti)
        Me.pan_TipoConto.Controls.Add(Me.btnApriElenco)
        Me.pan_TipoConto.Controls.Add(Me.txtDescrizione)
        Me.pan_TipoConto.Controls.Add(Me.Label24)
        Me.pan_TipoConto.Controls.Add(Me.txtConto)
        Me.pan_TipoConto.Controls.Add(Me.Label25)
        Me.pan_TipoConto.Controls.Add(Me.lnkDelFiltroTipoConto)
        Me.pan_TipoConto.Location = New System.Drawing.Point(3, 339)
        Me.pan_TipoConto.Name = "pan_TipoConto"
        Me.pan_TipoConto.Size = New System.Drawing.Size(278, 150)
        Me.pan_TipoConto.TabIndex = 755
        '
        'mnu_TipoConto
        '
        Me.mnu_TipoConto.AutoSize = True
        Me.mnu_TipoConto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_TipoConto.LinkColor = System.Drawing.Color.Blue
        Me.mnu_TipoConto.Location = New System.Drawing.Point(0, 0)
        Me.mnu_TipoConto.Name = "mnu_TipoConto"
        Me.mnu_TipoConto.Size = New System.Drawing.Size(65, 13)
        Me.mnu_TipoConto.TabIndex = 752
        Me.mnu_TipoConto.TabStop = True
        Me.mnu_TipoConto.Text = "Tipo Conto"
        '
        'txtIDConto
        '
        Me.txtIDConto.Location = New System.Drawing.Point(237, 39)
        Me.txtIDConto.Name = "txtIDConto"
        Me.txtIDConto.Size = New System.Drawing.Size(35, 22)
        Me.txtIDConto.TabIndex = 920
        Me.txtIDConto.Visible = False
        '
        'lblErr
        '
        Me.lblErr.AutoSize = True
        Me.lblErr.BackColor = System.Drawing.Color.Transparent
        Me.lblErr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblErr.Location = New System.Drawing.Point(9, 130)
        Me.lblErr.Name = "lblErr"
        Me.lblErr.Size = New System.Drawing.Size(98, 13)
        Me.lblErr.TabIndex = 919
        Me.lblErr.Text = "Conto inesistente"
        Me.lblErr.Visible = False
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.White
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(3, 61)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(110, 15)
        Me.Label101.TabIndex = 918
        Me.Label101.Text = "'Invio' per ricerca"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnApriDlgConti
        '
        Me.btnApriDlgConti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgConti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgConti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgConti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgConti.Location = New System.Drawing.Point(218, 105)
        Me.btnApriDlgConti.Name = "btnApriDlgConti"
        Me.btnApriDlgConti.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgConti.TabIndex = 917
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
        Me.btnApriElenco.Location = New System.Drawing.Point(241, 101)
        Me.btnApriElenco.Name = "btnApriElenco"
        Me.btnApriElenco.Size = New System.Drawing.Size(32, 30)
        Me.btnApriElenco.TabIndex = 916
        Me.btnApriElenco.TabStop = False
        Me.btnApriElenco.UseVisualStyleBackColor = False
        '
        'txtDescrizione
        '
        Me.txtDescrizione.BackColor = System.Drawing.Color.White
        Me.txtDescrizione.Location = New System.Drawing.Point(3, 105)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.ReadOnly = True
        Me.txtDescrizione.Size = New System.Drawing.Size(234, 22)
        Me.txtDescrizione.TabIndex = 915
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 88)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(66, 13)
        Me.Label24.TabIndex = 914
        Me.Label24.Text = "Descrizione"
        '
        'txtConto
        '
        Me.txtConto.Location = New System.Drawing.Point(3, 39)
        Me.txtConto.Name = "txtConto"
        Me.txtConto.Size = New System.Drawing.Size(234, 22)
        Me.txtConto.TabIndex = 913
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(4, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(77, 13)
        Me.Label25.TabIndex = 912
        Me.Label25.Text = "Codice Conto"
        '
        'lnkDelFiltroTipoConto
        '
        Me.lnkDelFiltroTipoConto.AutoSize = True
        Me.lnkDelFiltroTipoConto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelFiltroTipoConto.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelFiltroTipoConto.Location = New System.Drawing.Point(140, 88)
        Me.lnkDelFiltroTipoConto.Name = "lnkDelFiltroTipoConto"
        Me.lnkDelFiltroTipoConto.Size = New System.Drawing.Size(77, 13)
        Me.lnkDelFiltroTipoConto.TabIndex = 751
        Me.lnkDelFiltroTipoConto.TabStop = True
        Me.lnkDelFiltroTipoConto.Text = "Annulla Filtro"
        '
        'pan_DatiBanca
        '
        Me.pan_DatiBanca.BackColor = System.Drawing.SystemColors.Control
        Me.pan_DatiBanca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_DatiBanca.Controls.Add(Me.mnu_DatiBanca)
        Me.pan_DatiBanca.Controls.Add(Me.txtCCNumNsAzienda)
        Me.pan_DatiBanca.Controls.Add(Me.txtIDBancaNs)
        Me.pan_DatiBanca.Controls.Add(Me.Label2)
        Me.pan_DatiBanca.Controls.Add(Me.lnkAnnullaBanca)
        Me.pan_DatiBanca.Controls.Add(Me.cmbNsBanca)
        Me.pan_DatiBanca.Controls.Add(Me.lblBancaRifAzienda)
        Me.pan_DatiBanca.Location = New System.Drawing.Point(3, 521)
        Me.pan_DatiBanca.Name = "pan_DatiBanca"
        Me.pan_DatiBanca.Size = New System.Drawing.Size(278, 20)
        Me.pan_DatiBanca.TabIndex = 753
        '
        'mnu_DatiBanca
        '
        Me.mnu_DatiBanca.AutoSize = True
        Me.mnu_DatiBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_DatiBanca.LinkColor = System.Drawing.Color.Blue
        Me.mnu_DatiBanca.Location = New System.Drawing.Point(0, 0)
        Me.mnu_DatiBanca.Name = "mnu_DatiBanca"
        Me.mnu_DatiBanca.Size = New System.Drawing.Size(62, 13)
        Me.mnu_DatiBanca.TabIndex = 752
        Me.mnu_DatiBanca.TabStop = True
        Me.mnu_DatiBanca.Text = "Dati Banca"
        '
        'pan_ExpDatev
        '
        Me.pan_ExpDatev.BackColor = System.Drawing.SystemColors.Control
        Me.pan_ExpDatev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_ExpDatev.Controls.Add(Me.mnu_ExpDatex)
        Me.pan_ExpDatev.Controls.Add(Me.opzVisEsportati)
        Me.pan_ExpDatev.Controls.Add(Me.visNonEsportati)
        Me.pan_ExpDatev.Controls.Add(Me.lnkreimpostaesportatoANo)
        Me.pan_ExpDatev.Location = New System.Drawing.Point(3, 547)
        Me.pan_ExpDatev.Name = "pan_ExpDatev"
        Me.pan_ExpDatev.Size = New System.Drawing.Size(278, 20)
        Me.pan_ExpDatev.TabIndex = 740
        '
        'mnu_ExpDatex
        '
        Me.mnu_ExpDatex.AutoSize = True
        Me.mnu_ExpDatex.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_ExpDatex.LinkColor = System.Drawing.Color.Blue
        Me.mnu_ExpDatex.Location = New System.Drawing.Point(0, 0)
        Me.mnu_ExpDatex.Name = "mnu_ExpDatex"
        Me.mnu_ExpDatex.Size = New System.Drawing.Size(124, 13)
        Me.mnu_ExpDatex.TabIndex = 752
        Me.mnu_ExpDatex.TabStop = True
        Me.mnu_ExpDatex.Text = "Esportazioni per Datev"
        '
        'opzVisEsportati
        '
        Me.opzVisEsportati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.opzVisEsportati.AutoSize = True
        Me.opzVisEsportati.BackColor = System.Drawing.Color.Transparent
        Me.opzVisEsportati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzVisEsportati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzVisEsportati.ForeColor = System.Drawing.Color.Black
        Me.opzVisEsportati.Location = New System.Drawing.Point(4, 25)
        Me.opzVisEsportati.Name = "opzVisEsportati"
        Me.opzVisEsportati.Size = New System.Drawing.Size(126, 17)
        Me.opzVisEsportati.TabIndex = 727
        Me.opzVisEsportati.Text = "Filtra solo Esportati"
        Me.opzVisEsportati.UseVisualStyleBackColor = False
        '
        'visNonEsportati
        '
        Me.visNonEsportati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.visNonEsportati.AutoSize = True
        Me.visNonEsportati.BackColor = System.Drawing.Color.Transparent
        Me.visNonEsportati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.visNonEsportati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visNonEsportati.ForeColor = System.Drawing.Color.Black
        Me.visNonEsportati.Location = New System.Drawing.Point(147, 25)
        Me.visNonEsportati.Name = "visNonEsportati"
        Me.visNonEsportati.Size = New System.Drawing.Size(125, 17)
        Me.visNonEsportati.TabIndex = 728
        Me.visNonEsportati.Text = "Filtra non Esportati"
        Me.visNonEsportati.UseVisualStyleBackColor = False
        '
        'lnkreimpostaesportatoANo
        '
        Me.lnkreimpostaesportatoANo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkreimpostaesportatoANo.AutoSize = True
        Me.lnkreimpostaesportatoANo.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkreimpostaesportatoANo.LinkColor = System.Drawing.Color.DarkBlue
        Me.lnkreimpostaesportatoANo.Location = New System.Drawing.Point(43, 52)
        Me.lnkreimpostaesportatoANo.Name = "lnkreimpostaesportatoANo"
        Me.lnkreimpostaesportatoANo.Size = New System.Drawing.Size(190, 17)
        Me.lnkreimpostaesportatoANo.TabIndex = 729
        Me.lnkreimpostaesportatoANo.TabStop = True
        Me.lnkreimpostaesportatoANo.Text = "REIMPOSTA ESPORTATO = NO"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDPrimaNotaContabile"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDPrimaNotaContabile"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Anno"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Anno"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Data"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Operazione"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Operazione"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 230
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "RagSociale_Nominativo"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Rag. Sociale"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Entrate"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Green
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn6.HeaderText = "ENTRATE"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Uscite"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Linen
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn7.HeaderText = "USCITE"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "AccreditoIn"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Accredito In"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Tipologia"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tipologia"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "TipoConto"
        Me.DataGridViewTextBoxColumn10.HeaderText = "TipoConto"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "ImportoDoc"
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn11.HeaderText = "Importo Tot. Doc."
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "DescrizionePagamento"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Descrizione Pagamento"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 140
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "IDUtente"
        Me.DataGridViewTextBoxColumn13.HeaderText = "IDUtente"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "IDTipoConto"
        Me.DataGridViewTextBoxColumn14.HeaderText = "IDVoceContabile"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "NomeBanca"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Nome Banca"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 150
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn16.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "IDPagamento"
        Me.DataGridViewTextBoxColumn17.HeaderText = "IDPagamento"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn18.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "IDBanca"
        Me.DataGridViewTextBoxColumn19.HeaderText = "IDBanca"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "TipoDocumento"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Tipodocumento"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "TipoPagamento"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Tipo Pagamento"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'TabPrimaNotaContabileTableAdapter
        '
        Me.TabPrimaNotaContabileTableAdapter.ClearBeforeFill = True
        '
        'PrimaNotaContabile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1104, 681)
        Me.Controls.Add(Me.FlowPanelFiltri)
        Me.Controls.Add(Me.dgPrimaNota)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.panTotali)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PrimaNotaContabile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        CType(Me.TabPrimaNotaContabileBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgPrimaNota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan_StatoPag.ResumeLayout(False)
        Me.pan_StatoPag.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.panTotali.ResumeLayout(False)
        Me.panTotali.PerformLayout()
        Me.PanInfoSelezionati.ResumeLayout(False)
        Me.PanInfoSelezionati.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.FlowPanelFiltri.ResumeLayout(False)
        Me.panPeriodo.ResumeLayout(False)
        Me.panPeriodo.PerformLayout()
        Me.panDateRicerca.ResumeLayout(False)
        Me.pan_Ordinamento.ResumeLayout(False)
        Me.pan_Ordinamento.PerformLayout()
        Me.pan_TipoMovimento.ResumeLayout(False)
        Me.pan_TipoMovimento.PerformLayout()
        Me.pan_Nominativo.ResumeLayout(False)
        Me.pan_Nominativo.PerformLayout()
        Me.pan_TipoConto.ResumeLayout(False)
        Me.pan_TipoConto.PerformLayout()
        Me.pan_DatiBanca.ResumeLayout(False)
        Me.pan_DatiBanca.PerformLayout()
        Me.pan_ExpDatev.ResumeLayout(False)
        Me.pan_ExpDatev.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
