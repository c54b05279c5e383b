Partial Class Form_RiepilogoSaldo
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_RiepilogoSaldo))
        Me.dgSaldoFatture = New System.Windows.Forms.DataGridView()
        Me.col_IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_RagSociale_Nominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DescrizioneDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Numerazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NettoAPagare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TotaleSaldato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotAvere = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotDare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TotaleSaldoResiduo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Pagato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataSaldoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DettPagamenti = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.col_StatoPagamento = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.cmbCategNominativo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbOrdinaPer = New System.Windows.Forms.ComboBox()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.opzSaldateENonSaldate = New System.Windows.Forms.RadioButton()
        Me.opzDaSaldare = New System.Windows.Forms.RadioButton()
        Me.opzSaldate = New System.Windows.Forms.RadioButton()
        Me.opzDateSaldo = New System.Windows.Forms.RadioButton()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.txtNumFattFornitore = New System.Windows.Forms.TextBox()
        Me.ContextMenuRicerca = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuFornitori = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuNumDOc = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.DTDettPagamentiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.opzRaggrPerNome = New System.Windows.Forms.RadioButton()
        Me.opzNessunRaggr = New System.Windows.Forms.RadioButton()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.panCategorieNOminativo = New System.Windows.Forms.Panel()
        Me.btnCategNominativo = New System.Windows.Forms.Button()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.txtIDAnagr = New System.Windows.Forms.TextBox()
        Me.grpTipoPag = New System.Windows.Forms.GroupBox()
        Me.opzTuttiDoc = New System.Windows.Forms.RadioButton()
        Me.opzPagInUscita = New System.Windows.Forms.RadioButton()
        Me.opzPagInEntrata = New System.Windows.Forms.RadioButton()
        Me.lblNumDocRicevuto = New System.Windows.Forms.Label()
        Me.txtNumDocumento = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lnkAnnullaFiltroModPag = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbModPagamento = New System.Windows.Forms.ComboBox()
        Me.panTotali = New System.Windows.Forms.Panel()
        Me.PanInfoSelezionati = New System.Windows.Forms.Panel()
        Me.lblTotResiduo = New System.Windows.Forms.Label()
        Me.lblTotDare = New System.Windows.Forms.Label()
        Me.lblTotAvere = New System.Windows.Forms.Label()
        Me.lblToTSaldato = New System.Windows.Forms.Label()
        Me.lblTotDocumento = New System.Windows.Forms.Label()
        Me.lblTotDocSel = New System.Windows.Forms.Label()
        Me.lblTotaleImportoDoc = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTotaleResiduo = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTotImportoDocDare = New System.Windows.Forms.Label()
        Me.lblTotSaldatoDare = New System.Windows.Forms.Label()
        Me.lblTotResiduoDare = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTotImportoDocAvere = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblTotSaldatoAvere = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblTotResiduoAvere = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grp_FIltraPeriodo = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.grp_FiltraNominativo = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnClienti = New System.Windows.Forms.Button()
        Me.grp_StatoPagamento = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.grp_Numerazione = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnSaldaDocumenti = New System.Windows.Forms.Button()
        Me.btnStampaElenco = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnStampaDettagli = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnStampaSaldoResiduo = New System.Windows.Forms.Button()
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
        CType(Me.dgSaldoFatture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuRicerca.SuspendLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTDettPagamentiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.panCategorieNOminativo.SuspendLayout()
        Me.grpTipoPag.SuspendLayout()
        Me.panTotali.SuspendLayout()
        Me.PanInfoSelezionati.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grp_FIltraPeriodo.SuspendLayout()
        Me.grp_FiltraNominativo.SuspendLayout()
        Me.grp_StatoPagamento.SuspendLayout()
        Me.grp_Numerazione.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgSaldoFatture
        '
        Me.dgSaldoFatture.AllowUserToAddRows = False
        Me.dgSaldoFatture.AllowUserToDeleteRows = False
        Me.dgSaldoFatture.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgSaldoFatture.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgSaldoFatture.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgSaldoFatture.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSaldoFatture.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDDocumento, Me.IDAnagrafica, Me.col_TipoDocumento, Me.col_DataDocumento, Me.col_RagSociale_Nominativo, Me.col_DescrizioneDoc, Me.col_Numerazione, Me.col_NettoAPagare, Me.col_TotaleSaldato, Me.TotAvere, Me.TotDare, Me.col_TotaleSaldoResiduo, Me.col_Pagato, Me.DataSaldoDoc, Me.col_DettPagamenti, Me.col_StatoPagamento})
        Me.dgSaldoFatture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgSaldoFatture.Location = New System.Drawing.Point(301, 6)
        Me.dgSaldoFatture.Name = "dgSaldoFatture"
        Me.dgSaldoFatture.ReadOnly = True
        Me.dgSaldoFatture.RowHeadersVisible = False
        Me.dgSaldoFatture.RowHeadersWidth = 10
        Me.dgSaldoFatture.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgSaldoFatture.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgSaldoFatture.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSaldoFatture.Size = New System.Drawing.Size(778, 451)
        Me.dgSaldoFatture.TabIndex = 1
        '
        'col_IDDocumento
        '
        Me.col_IDDocumento.DataPropertyName = "IDDocumento"
        Me.col_IDDocumento.HeaderText = "IDDocumento"
        Me.col_IDDocumento.Name = "col_IDDocumento"
        Me.col_IDDocumento.ReadOnly = True
        Me.col_IDDocumento.Visible = False
        Me.col_IDDocumento.Width = 40
        '
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.ReadOnly = True
        Me.IDAnagrafica.Visible = False
        '
        'col_TipoDocumento
        '
        Me.col_TipoDocumento.DataPropertyName = "TipoDocumento"
        Me.col_TipoDocumento.HeaderText = "TipoDocumento"
        Me.col_TipoDocumento.Name = "col_TipoDocumento"
        Me.col_TipoDocumento.ReadOnly = True
        Me.col_TipoDocumento.Visible = False
        '
        'col_DataDocumento
        '
        Me.col_DataDocumento.DataPropertyName = "DataDocumento"
        Me.col_DataDocumento.HeaderText = "Data Doc."
        Me.col_DataDocumento.Name = "col_DataDocumento"
        Me.col_DataDocumento.ReadOnly = True
        Me.col_DataDocumento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_DataDocumento.Width = 90
        '
        'col_RagSociale_Nominativo
        '
        Me.col_RagSociale_Nominativo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_RagSociale_Nominativo.DataPropertyName = "RagSociale_Nominativo"
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        Me.col_RagSociale_Nominativo.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_RagSociale_Nominativo.HeaderText = "Nominativo"
        Me.col_RagSociale_Nominativo.MinimumWidth = 150
        Me.col_RagSociale_Nominativo.Name = "col_RagSociale_Nominativo"
        Me.col_RagSociale_Nominativo.ReadOnly = True
        '
        'col_DescrizioneDoc
        '
        Me.col_DescrizioneDoc.DataPropertyName = "DescrizioneDoc"
        Me.col_DescrizioneDoc.HeaderText = "Descrizione Doc."
        Me.col_DescrizioneDoc.Name = "col_DescrizioneDoc"
        Me.col_DescrizioneDoc.ReadOnly = True
        Me.col_DescrizioneDoc.Width = 180
        '
        'col_Numerazione
        '
        Me.col_Numerazione.DataPropertyName = "Numerazione"
        Me.col_Numerazione.HeaderText = "Num.Doc."
        Me.col_Numerazione.Name = "col_Numerazione"
        Me.col_Numerazione.ReadOnly = True
        Me.col_Numerazione.Width = 80
        '
        'col_NettoAPagare
        '
        Me.col_NettoAPagare.DataPropertyName = "NettoAPagare"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.col_NettoAPagare.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_NettoAPagare.HeaderText = "Tot. Documento"
        Me.col_NettoAPagare.Name = "col_NettoAPagare"
        Me.col_NettoAPagare.ReadOnly = True
        Me.col_NettoAPagare.Width = 80
        '
        'col_TotaleSaldato
        '
        Me.col_TotaleSaldato.DataPropertyName = "TotaleSaldato"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.col_TotaleSaldato.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_TotaleSaldato.HeaderText = "Tot.Saldato"
        Me.col_TotaleSaldato.Name = "col_TotaleSaldato"
        Me.col_TotaleSaldato.ReadOnly = True
        Me.col_TotaleSaldato.Width = 75
        '
        'TotAvere
        '
        Me.TotAvere.DataPropertyName = "TotaleAvere"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Green
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Green
        Me.TotAvere.DefaultCellStyle = DataGridViewCellStyle5
        Me.TotAvere.HeaderText = "Avere"
        Me.TotAvere.Name = "TotAvere"
        Me.TotAvere.ReadOnly = True
        '
        'TotDare
        '
        Me.TotDare.DataPropertyName = "TotaleDare"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotDare.DefaultCellStyle = DataGridViewCellStyle6
        Me.TotDare.HeaderText = "Dare"
        Me.TotDare.Name = "TotDare"
        Me.TotDare.ReadOnly = True
        '
        'col_TotaleSaldoResiduo
        '
        Me.col_TotaleSaldoResiduo.DataPropertyName = "TotaleSaldoResiduo"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.col_TotaleSaldoResiduo.DefaultCellStyle = DataGridViewCellStyle7
        Me.col_TotaleSaldoResiduo.HeaderText = "Residuo"
        Me.col_TotaleSaldoResiduo.Name = "col_TotaleSaldoResiduo"
        Me.col_TotaleSaldoResiduo.ReadOnly = True
        Me.col_TotaleSaldoResiduo.Visible = False
        Me.col_TotaleSaldoResiduo.Width = 70
        '
        'col_Pagato
        '
        Me.col_Pagato.DataPropertyName = "Pagato"
        Me.col_Pagato.HeaderText = "Doc. Saldato"
        Me.col_Pagato.Name = "col_Pagato"
        Me.col_Pagato.ReadOnly = True
        Me.col_Pagato.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Pagato.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Pagato.Width = 50
        '
        'DataSaldoDoc
        '
        Me.DataSaldoDoc.DataPropertyName = "DataSaldoDoc"
        DataGridViewCellStyle8.Format = "d"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataSaldoDoc.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataSaldoDoc.HeaderText = "Data Saldo Doc."
        Me.DataSaldoDoc.Name = "DataSaldoDoc"
        Me.DataSaldoDoc.ReadOnly = True
        Me.DataSaldoDoc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataSaldoDoc.Width = 85
        '
        'col_DettPagamenti
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.col_DettPagamenti.DefaultCellStyle = DataGridViewCellStyle9
        Me.col_DettPagamenti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.col_DettPagamenti.HeaderText = "Apri Pagamenti"
        Me.col_DettPagamenti.Name = "col_DettPagamenti"
        Me.col_DettPagamenti.ReadOnly = True
        Me.col_DettPagamenti.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_DettPagamenti.Text = "Apri Pagamenti"
        Me.col_DettPagamenti.ToolTipText = "Apri Pagamenti"
        Me.col_DettPagamenti.UseColumnTextForButtonValue = True
        '
        'col_StatoPagamento
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Gainsboro
        Me.col_StatoPagamento.DefaultCellStyle = DataGridViewCellStyle10
        Me.col_StatoPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.col_StatoPagamento.HeaderText = "Apri Documento"
        Me.col_StatoPagamento.Name = "col_StatoPagamento"
        Me.col_StatoPagamento.ReadOnly = True
        Me.col_StatoPagamento.Text = "Apri Documento"
        Me.col_StatoPagamento.ToolTipText = "Apri Documento"
        Me.col_StatoPagamento.UseColumnTextForButtonValue = True
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzDate.Location = New System.Drawing.Point(6, 54)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(92, 17)
        Me.opzDate.TabIndex = 499
        Me.opzDate.Text = "Date Fattura "
        Me.opzDate.UseVisualStyleBackColor = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(170, 1)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(76, 13)
        Me.LinkLabel2.TabIndex = 729
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Rimuovi filtro"
        '
        'cmbCategNominativo
        '
        Me.cmbCategNominativo.BackColor = System.Drawing.Color.Yellow
        Me.cmbCategNominativo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCategNominativo.FormattingEnabled = True
        Me.cmbCategNominativo.Location = New System.Drawing.Point(2, 19)
        Me.cmbCategNominativo.Name = "cmbCategNominativo"
        Me.cmbCategNominativo.Size = New System.Drawing.Size(242, 21)
        Me.cmbCategNominativo.TabIndex = 728
        Me.cmbCategNominativo.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(2, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(154, 13)
        Me.Label2.TabIndex = 727
        Me.Label2.Text = "Categoria Cliente \ Fornitore"
        '
        'cmbOrdinaPer
        '
        Me.cmbOrdinaPer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOrdinaPer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbOrdinaPer.DisplayMember = "Magazzino"
        Me.cmbOrdinaPer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrdinaPer.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOrdinaPer.FormattingEnabled = True
        Me.cmbOrdinaPer.Items.AddRange(New Object() {"Data Documento", "Rag. Sociale / Nominativo", "Data Saldo Doc"})
        Me.cmbOrdinaPer.Location = New System.Drawing.Point(3, 28)
        Me.cmbOrdinaPer.Name = "cmbOrdinaPer"
        Me.cmbOrdinaPer.Size = New System.Drawing.Size(273, 21)
        Me.cmbOrdinaPer.TabIndex = 722
        Me.cmbOrdinaPer.ValueMember = "IDMagazzino"
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Yellow
        Me.lblDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDate.Location = New System.Drawing.Point(5, 70)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(262, 18)
        Me.lblDate.TabIndex = 573
        Me.lblDate.Text = "dal 00/00/0000 al 00/00/0000"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDate.Visible = False
        '
        'opzSaldateENonSaldate
        '
        Me.opzSaldateENonSaldate.AutoSize = True
        Me.opzSaldateENonSaldate.BackColor = System.Drawing.Color.Transparent
        Me.opzSaldateENonSaldate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSaldateENonSaldate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzSaldateENonSaldate.ForeColor = System.Drawing.Color.Black
        Me.opzSaldateENonSaldate.Location = New System.Drawing.Point(224, 34)
        Me.opzSaldateENonSaldate.Name = "opzSaldateENonSaldate"
        Me.opzSaldateENonSaldate.Size = New System.Drawing.Size(52, 17)
        Me.opzSaldateENonSaldate.TabIndex = 568
        Me.opzSaldateENonSaldate.Text = "Tutte"
        Me.opzSaldateENonSaldate.UseVisualStyleBackColor = False
        '
        'opzDaSaldare
        '
        Me.opzDaSaldare.AutoSize = True
        Me.opzDaSaldare.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzDaSaldare.Checked = True
        Me.opzDaSaldare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDaSaldare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDaSaldare.ForeColor = System.Drawing.Color.White
        Me.opzDaSaldare.Location = New System.Drawing.Point(6, 34)
        Me.opzDaSaldare.Name = "opzDaSaldare"
        Me.opzDaSaldare.Size = New System.Drawing.Size(102, 17)
        Me.opzDaSaldare.TabIndex = 566
        Me.opzDaSaldare.TabStop = True
        Me.opzDaSaldare.Text = "Solo da Pagare"
        Me.opzDaSaldare.UseVisualStyleBackColor = False
        '
        'opzSaldate
        '
        Me.opzSaldate.AutoSize = True
        Me.opzSaldate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSaldate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzSaldate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzSaldate.Location = New System.Drawing.Point(123, 34)
        Me.opzSaldate.Name = "opzSaldate"
        Me.opzSaldate.Size = New System.Drawing.Size(86, 17)
        Me.opzSaldate.TabIndex = 567
        Me.opzSaldate.Text = "Solo Pagate"
        Me.opzSaldate.UseVisualStyleBackColor = True
        '
        'opzDateSaldo
        '
        Me.opzDateSaldo.AutoSize = True
        Me.opzDateSaldo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDateSaldo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDateSaldo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzDateSaldo.Location = New System.Drawing.Point(151, 50)
        Me.opzDateSaldo.Name = "opzDateSaldo"
        Me.opzDateSaldo.Size = New System.Drawing.Size(107, 17)
        Me.opzDateSaldo.TabIndex = 572
        Me.opzDateSaldo.Text = "Date Saldo Doc."
        Me.opzDateSaldo.UseVisualStyleBackColor = True
        '
        'opzAdOggi
        '
        Me.opzAdOggi.AutoSize = True
        Me.opzAdOggi.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzAdOggi.Checked = True
        Me.opzAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAdOggi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAdOggi.ForeColor = System.Drawing.Color.White
        Me.opzAdOggi.Location = New System.Drawing.Point(6, 26)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(93, 17)
        Me.opzAdOggi.TabIndex = 501
        Me.opzAdOggi.TabStop = True
        Me.opzAdOggi.Text = "Fino ad Oggi"
        Me.opzAdOggi.UseVisualStyleBackColor = False
        '
        'txtNumFattFornitore
        '
        Me.txtNumFattFornitore.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumFattFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumFattFornitore.ForeColor = System.Drawing.Color.Black
        Me.txtNumFattFornitore.Location = New System.Drawing.Point(150, 43)
        Me.txtNumFattFornitore.Name = "txtNumFattFornitore"
        Me.txtNumFattFornitore.Size = New System.Drawing.Size(122, 22)
        Me.txtNumFattFornitore.TabIndex = 572
        '
        'ContextMenuRicerca
        '
        Me.ContextMenuRicerca.BackColor = System.Drawing.SystemColors.Info
        Me.ContextMenuRicerca.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFornitori, Me.MnuNumDOc})
        Me.ContextMenuRicerca.Name = "ContextMenuVisColonne"
        Me.ContextMenuRicerca.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuRicerca.Size = New System.Drawing.Size(196, 48)
        '
        'MnuFornitori
        '
        Me.MnuFornitori.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MnuFornitori.Checked = True
        Me.MnuFornitori.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnuFornitori.Name = "MnuFornitori"
        Me.MnuFornitori.Size = New System.Drawing.Size(195, 22)
        Me.MnuFornitori.Text = "Fornitori"
        '
        'MnuNumDOc
        '
        Me.MnuNumDOc.Name = "MnuNumDOc"
        Me.MnuNumDOc.Size = New System.Drawing.Size(195, 22)
        Me.MnuNumDOc.Text = "Num. Fattura Fornitore"
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DTDettPagamentiBindingSource
        '
        Me.DTDettPagamentiBindingSource.DataMember = "DTDettPagamenti"
        Me.DTDettPagamentiBindingSource.DataSource = Me.DataSet1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.opzRaggrPerNome)
        Me.GroupBox2.Controls.Add(Me.opzNessunRaggr)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.Location = New System.Drawing.Point(153, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(130, 98)
        Me.GroupBox2.TabIndex = 734
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Raggruppamento"
        '
        'opzRaggrPerNome
        '
        Me.opzRaggrPerNome.AutoSize = True
        Me.opzRaggrPerNome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRaggrPerNome.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzRaggrPerNome.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzRaggrPerNome.Location = New System.Drawing.Point(7, 70)
        Me.opzRaggrPerNome.Name = "opzRaggrPerNome"
        Me.opzRaggrPerNome.Size = New System.Drawing.Size(102, 17)
        Me.opzRaggrPerNome.TabIndex = 569
        Me.opzRaggrPerNome.Text = "Per nominativo"
        Me.opzRaggrPerNome.UseVisualStyleBackColor = True
        '
        'opzNessunRaggr
        '
        Me.opzNessunRaggr.AutoSize = True
        Me.opzNessunRaggr.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzNessunRaggr.Checked = True
        Me.opzNessunRaggr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzNessunRaggr.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzNessunRaggr.ForeColor = System.Drawing.Color.White
        Me.opzNessunRaggr.Location = New System.Drawing.Point(7, 30)
        Me.opzNessunRaggr.Name = "opzNessunRaggr"
        Me.opzNessunRaggr.Size = New System.Drawing.Size(70, 17)
        Me.opzNessunRaggr.TabIndex = 570
        Me.opzNessunRaggr.TabStop = True
        Me.opzNessunRaggr.Text = "Nessuno"
        Me.opzNessunRaggr.UseVisualStyleBackColor = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(171, 20)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(76, 13)
        Me.LinkLabel1.TabIndex = 732
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Rimuovi filtro"
        '
        'panCategorieNOminativo
        '
        Me.panCategorieNOminativo.Controls.Add(Me.cmbCategNominativo)
        Me.panCategorieNOminativo.Controls.Add(Me.LinkLabel2)
        Me.panCategorieNOminativo.Controls.Add(Me.btnCategNominativo)
        Me.panCategorieNOminativo.Controls.Add(Me.Label2)
        Me.panCategorieNOminativo.Location = New System.Drawing.Point(3, 73)
        Me.panCategorieNOminativo.Name = "panCategorieNOminativo"
        Me.panCategorieNOminativo.Size = New System.Drawing.Size(277, 45)
        Me.panCategorieNOminativo.TabIndex = 713
        '
        'btnCategNominativo
        '
        Me.btnCategNominativo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCategNominativo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCategNominativo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCategNominativo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCategNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategNominativo.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnCategNominativo.Location = New System.Drawing.Point(247, 14)
        Me.btnCategNominativo.Name = "btnCategNominativo"
        Me.btnCategNominativo.Size = New System.Drawing.Size(30, 30)
        Me.btnCategNominativo.TabIndex = 730
        Me.btnCategNominativo.UseVisualStyleBackColor = False
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.White
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(229, 38)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 712
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(3, 38)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(245, 22)
        Me.txtCercaXNominativo.TabIndex = 711
        '
        'txtIDAnagr
        '
        Me.txtIDAnagr.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAnagr.Location = New System.Drawing.Point(249, 7)
        Me.txtIDAnagr.Name = "txtIDAnagr"
        Me.txtIDAnagr.Size = New System.Drawing.Size(27, 22)
        Me.txtIDAnagr.TabIndex = 564
        Me.txtIDAnagr.Visible = False
        '
        'grpTipoPag
        '
        Me.grpTipoPag.Controls.Add(Me.opzTuttiDoc)
        Me.grpTipoPag.Controls.Add(Me.opzPagInUscita)
        Me.grpTipoPag.Controls.Add(Me.opzPagInEntrata)
        Me.grpTipoPag.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTipoPag.Location = New System.Drawing.Point(3, 4)
        Me.grpTipoPag.Name = "grpTipoPag"
        Me.grpTipoPag.Size = New System.Drawing.Size(144, 98)
        Me.grpTipoPag.TabIndex = 732
        Me.grpTipoPag.TabStop = False
        Me.grpTipoPag.Text = "Tipo Documento"
        '
        'opzTuttiDoc
        '
        Me.opzTuttiDoc.AutoSize = True
        Me.opzTuttiDoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzTuttiDoc.Checked = True
        Me.opzTuttiDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTuttiDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzTuttiDoc.ForeColor = System.Drawing.Color.White
        Me.opzTuttiDoc.Location = New System.Drawing.Point(6, 26)
        Me.opzTuttiDoc.Name = "opzTuttiDoc"
        Me.opzTuttiDoc.Size = New System.Drawing.Size(49, 17)
        Me.opzTuttiDoc.TabIndex = 571
        Me.opzTuttiDoc.TabStop = True
        Me.opzTuttiDoc.Text = "Tutti"
        Me.opzTuttiDoc.UseVisualStyleBackColor = False
        '
        'opzPagInUscita
        '
        Me.opzPagInUscita.AutoSize = True
        Me.opzPagInUscita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPagInUscita.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzPagInUscita.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzPagInUscita.Location = New System.Drawing.Point(6, 72)
        Me.opzPagInUscita.Name = "opzPagInUscita"
        Me.opzPagInUscita.Size = New System.Drawing.Size(116, 17)
        Me.opzPagInUscita.TabIndex = 569
        Me.opzPagInUscita.Text = "Doc. Uscita - Dare"
        Me.opzPagInUscita.UseVisualStyleBackColor = True
        '
        'opzPagInEntrata
        '
        Me.opzPagInEntrata.AutoSize = True
        Me.opzPagInEntrata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPagInEntrata.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzPagInEntrata.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzPagInEntrata.Location = New System.Drawing.Point(6, 49)
        Me.opzPagInEntrata.Name = "opzPagInEntrata"
        Me.opzPagInEntrata.Size = New System.Drawing.Size(126, 17)
        Me.opzPagInEntrata.TabIndex = 570
        Me.opzPagInEntrata.Text = "Doc. Entrata - Avere"
        Me.opzPagInEntrata.UseVisualStyleBackColor = True
        '
        'lblNumDocRicevuto
        '
        Me.lblNumDocRicevuto.AutoSize = True
        Me.lblNumDocRicevuto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumDocRicevuto.ForeColor = System.Drawing.Color.Black
        Me.lblNumDocRicevuto.Location = New System.Drawing.Point(12, 27)
        Me.lblNumDocRicevuto.Name = "lblNumDocRicevuto"
        Me.lblNumDocRicevuto.Size = New System.Drawing.Size(97, 13)
        Me.lblNumDocRicevuto.TabIndex = 732
        Me.lblNumDocRicevuto.Text = "Num. Documento"
        '
        'txtNumDocumento
        '
        Me.txtNumDocumento.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumDocumento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDocumento.ForeColor = System.Drawing.Color.Black
        Me.txtNumDocumento.Location = New System.Drawing.Point(9, 43)
        Me.txtNumDocumento.Name = "txtNumDocumento"
        Me.txtNumDocumento.Size = New System.Drawing.Size(122, 22)
        Me.txtNumDocumento.TabIndex = 731
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(150, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 13)
        Me.Label4.TabIndex = 730
        Me.Label4.Text = "Num. Fattura Fornitore"
        '
        'lnkAnnullaFiltroModPag
        '
        Me.lnkAnnullaFiltroModPag.AutoSize = True
        Me.lnkAnnullaFiltroModPag.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAnnullaFiltroModPag.Location = New System.Drawing.Point(225, 65)
        Me.lnkAnnullaFiltroModPag.Name = "lnkAnnullaFiltroModPag"
        Me.lnkAnnullaFiltroModPag.Size = New System.Drawing.Size(47, 13)
        Me.lnkAnnullaFiltroModPag.TabIndex = 730
        Me.lnkAnnullaFiltroModPag.TabStop = True
        Me.lnkAnnullaFiltroModPag.Text = "Annulla"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(7, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 13)
        Me.Label7.TabIndex = 724
        Me.Label7.Text = "Modalità di pagamento"
        '
        'cmbModPagamento
        '
        Me.cmbModPagamento.BackColor = System.Drawing.Color.Yellow
        Me.cmbModPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbModPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModPagamento.FormattingEnabled = True
        Me.cmbModPagamento.Location = New System.Drawing.Point(3, 82)
        Me.cmbModPagamento.Name = "cmbModPagamento"
        Me.cmbModPagamento.Size = New System.Drawing.Size(273, 21)
        Me.cmbModPagamento.TabIndex = 569
        '
        'panTotali
        '
        Me.panTotali.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.panTotali.BackColor = System.Drawing.Color.GhostWhite
        Me.panTotali.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panTotali.Controls.Add(Me.PanInfoSelezionati)
        Me.panTotali.Controls.Add(Me.lblTotaleImportoDoc)
        Me.panTotali.Controls.Add(Me.Label1)
        Me.panTotali.Controls.Add(Me.lblTotaleResiduo)
        Me.panTotali.Controls.Add(Me.Label5)
        Me.panTotali.Controls.Add(Me.lblTotImportoDocDare)
        Me.panTotali.Controls.Add(Me.lblTotSaldatoDare)
        Me.panTotali.Controls.Add(Me.lblTotResiduoDare)
        Me.panTotali.Controls.Add(Me.Label3)
        Me.panTotali.Controls.Add(Me.lblTotImportoDocAvere)
        Me.panTotali.Controls.Add(Me.Label10)
        Me.panTotali.Controls.Add(Me.lblTotSaldatoAvere)
        Me.panTotali.Controls.Add(Me.Label12)
        Me.panTotali.Controls.Add(Me.lblTotResiduoAvere)
        Me.panTotali.Controls.Add(Me.Label8)
        Me.panTotali.Location = New System.Drawing.Point(301, 463)
        Me.panTotali.Name = "panTotali"
        Me.panTotali.Size = New System.Drawing.Size(778, 125)
        Me.panTotali.TabIndex = 739
        '
        'PanInfoSelezionati
        '
        Me.PanInfoSelezionati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanInfoSelezionati.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanInfoSelezionati.Controls.Add(Me.lblTotResiduo)
        Me.PanInfoSelezionati.Controls.Add(Me.lblTotDare)
        Me.PanInfoSelezionati.Controls.Add(Me.lblTotAvere)
        Me.PanInfoSelezionati.Controls.Add(Me.lblToTSaldato)
        Me.PanInfoSelezionati.Controls.Add(Me.lblTotDocumento)
        Me.PanInfoSelezionati.Controls.Add(Me.lblTotDocSel)
        Me.PanInfoSelezionati.Location = New System.Drawing.Point(14, 4)
        Me.PanInfoSelezionati.Name = "PanInfoSelezionati"
        Me.PanInfoSelezionati.Size = New System.Drawing.Size(197, 115)
        Me.PanInfoSelezionati.TabIndex = 770
        Me.PanInfoSelezionati.Visible = False
        '
        'lblTotResiduo
        '
        Me.lblTotResiduo.AutoSize = True
        Me.lblTotResiduo.Location = New System.Drawing.Point(4, 93)
        Me.lblTotResiduo.Name = "lblTotResiduo"
        Me.lblTotResiduo.Size = New System.Drawing.Size(78, 13)
        Me.lblTotResiduo.TabIndex = 5
        Me.lblTotResiduo.Text = "lblTotResiduo"
        '
        'lblTotDare
        '
        Me.lblTotDare.AutoSize = True
        Me.lblTotDare.Location = New System.Drawing.Point(4, 76)
        Me.lblTotDare.Name = "lblTotDare"
        Me.lblTotDare.Size = New System.Drawing.Size(60, 13)
        Me.lblTotDare.TabIndex = 4
        Me.lblTotDare.Text = "lblTotDare"
        '
        'lblTotAvere
        '
        Me.lblTotAvere.AutoSize = True
        Me.lblTotAvere.Location = New System.Drawing.Point(4, 59)
        Me.lblTotAvere.Name = "lblTotAvere"
        Me.lblTotAvere.Size = New System.Drawing.Size(64, 13)
        Me.lblTotAvere.TabIndex = 3
        Me.lblTotAvere.Text = "lblTotAvere"
        '
        'lblToTSaldato
        '
        Me.lblToTSaldato.AutoSize = True
        Me.lblToTSaldato.Location = New System.Drawing.Point(4, 42)
        Me.lblToTSaldato.Name = "lblToTSaldato"
        Me.lblToTSaldato.Size = New System.Drawing.Size(77, 13)
        Me.lblToTSaldato.TabIndex = 2
        Me.lblToTSaldato.Text = "lblToTSaldato"
        '
        'lblTotDocumento
        '
        Me.lblTotDocumento.AutoSize = True
        Me.lblTotDocumento.Location = New System.Drawing.Point(4, 25)
        Me.lblTotDocumento.Name = "lblTotDocumento"
        Me.lblTotDocumento.Size = New System.Drawing.Size(96, 13)
        Me.lblTotDocumento.TabIndex = 1
        Me.lblTotDocumento.Text = "lblTotDocumento"
        Me.lblTotDocumento.Visible = False
        '
        'lblTotDocSel
        '
        Me.lblTotDocSel.AutoSize = True
        Me.lblTotDocSel.Location = New System.Drawing.Point(4, 8)
        Me.lblTotDocSel.Name = "lblTotDocSel"
        Me.lblTotDocSel.Size = New System.Drawing.Size(58, 13)
        Me.lblTotDocSel.TabIndex = 0
        Me.lblTotDocSel.Text = "TotDocSel"
        '
        'lblTotaleImportoDoc
        '
        Me.lblTotaleImportoDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotaleImportoDoc.BackColor = System.Drawing.Color.White
        Me.lblTotaleImportoDoc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotaleImportoDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTotaleImportoDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotaleImportoDoc.ForeColor = System.Drawing.Color.Black
        Me.lblTotaleImportoDoc.Location = New System.Drawing.Point(628, 95)
        Me.lblTotaleImportoDoc.Name = "lblTotaleImportoDoc"
        Me.lblTotaleImportoDoc.Size = New System.Drawing.Size(140, 21)
        Me.lblTotaleImportoDoc.TabIndex = 769
        Me.lblTotaleImportoDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(443, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 768
        Me.Label1.Text = "Totale"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotaleResiduo
        '
        Me.lblTotaleResiduo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotaleResiduo.BackColor = System.Drawing.Color.White
        Me.lblTotaleResiduo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotaleResiduo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTotaleResiduo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotaleResiduo.ForeColor = System.Drawing.Color.Black
        Me.lblTotaleResiduo.Location = New System.Drawing.Point(505, 95)
        Me.lblTotaleResiduo.Name = "lblTotaleResiduo"
        Me.lblTotaleResiduo.Size = New System.Drawing.Size(117, 21)
        Me.lblTotaleResiduo.TabIndex = 767
        Me.lblTotaleResiduo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(334, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 20)
        Me.Label5.TabIndex = 764
        Me.Label5.Text = "Dare"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotImportoDocDare
        '
        Me.lblTotImportoDocDare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotImportoDocDare.BackColor = System.Drawing.Color.White
        Me.lblTotImportoDocDare.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotImportoDocDare.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTotImportoDocDare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotImportoDocDare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotImportoDocDare.Location = New System.Drawing.Point(628, 67)
        Me.lblTotImportoDocDare.Name = "lblTotImportoDocDare"
        Me.lblTotImportoDocDare.Size = New System.Drawing.Size(140, 21)
        Me.lblTotImportoDocDare.TabIndex = 762
        Me.lblTotImportoDocDare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotSaldatoDare
        '
        Me.lblTotSaldatoDare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotSaldatoDare.BackColor = System.Drawing.Color.White
        Me.lblTotSaldatoDare.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotSaldatoDare.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTotSaldatoDare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotSaldatoDare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotSaldatoDare.Location = New System.Drawing.Point(382, 67)
        Me.lblTotSaldatoDare.Name = "lblTotSaldatoDare"
        Me.lblTotSaldatoDare.Size = New System.Drawing.Size(117, 21)
        Me.lblTotSaldatoDare.TabIndex = 761
        Me.lblTotSaldatoDare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotResiduoDare
        '
        Me.lblTotResiduoDare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotResiduoDare.BackColor = System.Drawing.Color.White
        Me.lblTotResiduoDare.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotResiduoDare.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTotResiduoDare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotResiduoDare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotResiduoDare.Location = New System.Drawing.Point(505, 67)
        Me.lblTotResiduoDare.Name = "lblTotResiduoDare"
        Me.lblTotResiduoDare.Size = New System.Drawing.Size(117, 21)
        Me.lblTotResiduoDare.TabIndex = 763
        Me.lblTotResiduoDare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(327, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 20)
        Me.Label3.TabIndex = 760
        Me.Label3.Text = "Avere"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotImportoDocAvere
        '
        Me.lblTotImportoDocAvere.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotImportoDocAvere.BackColor = System.Drawing.Color.White
        Me.lblTotImportoDocAvere.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotImportoDocAvere.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTotImportoDocAvere.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotImportoDocAvere.ForeColor = System.Drawing.Color.Green
        Me.lblTotImportoDocAvere.Location = New System.Drawing.Point(628, 43)
        Me.lblTotImportoDocAvere.Name = "lblTotImportoDocAvere"
        Me.lblTotImportoDocAvere.Size = New System.Drawing.Size(140, 21)
        Me.lblTotImportoDocAvere.TabIndex = 756
        Me.lblTotImportoDocAvere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(637, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 13)
        Me.Label10.TabIndex = 757
        Me.Label10.Text = " Tot. Importo Doc."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotSaldatoAvere
        '
        Me.lblTotSaldatoAvere.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotSaldatoAvere.BackColor = System.Drawing.Color.White
        Me.lblTotSaldatoAvere.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotSaldatoAvere.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTotSaldatoAvere.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotSaldatoAvere.ForeColor = System.Drawing.Color.Green
        Me.lblTotSaldatoAvere.Location = New System.Drawing.Point(382, 43)
        Me.lblTotSaldatoAvere.Name = "lblTotSaldatoAvere"
        Me.lblTotSaldatoAvere.Size = New System.Drawing.Size(117, 21)
        Me.lblTotSaldatoAvere.TabIndex = 754
        Me.lblTotSaldatoAvere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(413, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 755
        Me.Label12.Text = "Saldato"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotResiduoAvere
        '
        Me.lblTotResiduoAvere.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotResiduoAvere.BackColor = System.Drawing.Color.White
        Me.lblTotResiduoAvere.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotResiduoAvere.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTotResiduoAvere.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotResiduoAvere.ForeColor = System.Drawing.Color.Green
        Me.lblTotResiduoAvere.Location = New System.Drawing.Point(505, 43)
        Me.lblTotResiduoAvere.Name = "lblTotResiduoAvere"
        Me.lblTotResiduoAvere.Size = New System.Drawing.Size(117, 21)
        Me.lblTotResiduoAvere.TabIndex = 758
        Me.lblTotResiduoAvere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(545, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 759
        Me.Label8.Text = "Residuo"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.grpTipoPag)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(289, 109)
        Me.Panel1.TabIndex = 740
        '
        'grp_FIltraPeriodo
        '
        Me.grp_FIltraPeriodo.BackColor = System.Drawing.SystemColors.Control
        Me.grp_FIltraPeriodo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grp_FIltraPeriodo.Controls.Add(Me.opzDateSaldo)
        Me.grp_FIltraPeriodo.Controls.Add(Me.Label9)
        Me.grp_FIltraPeriodo.Controls.Add(Me.opzAdOggi)
        Me.grp_FIltraPeriodo.Controls.Add(Me.opzDate)
        Me.grp_FIltraPeriodo.Controls.Add(Me.lblDate)
        Me.grp_FIltraPeriodo.Location = New System.Drawing.Point(6, 121)
        Me.grp_FIltraPeriodo.Name = "grp_FIltraPeriodo"
        Me.grp_FIltraPeriodo.Size = New System.Drawing.Size(289, 101)
        Me.grp_FIltraPeriodo.TabIndex = 741
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 15)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Filtra periodo"
        '
        'grp_FiltraNominativo
        '
        Me.grp_FiltraNominativo.BackColor = System.Drawing.SystemColors.Control
        Me.grp_FiltraNominativo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grp_FiltraNominativo.Controls.Add(Me.panCategorieNOminativo)
        Me.grp_FiltraNominativo.Controls.Add(Me.LinkLabel1)
        Me.grp_FiltraNominativo.Controls.Add(Me.Label13)
        Me.grp_FiltraNominativo.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.grp_FiltraNominativo.Controls.Add(Me.txtIDAnagr)
        Me.grp_FiltraNominativo.Controls.Add(Me.btnClienti)
        Me.grp_FiltraNominativo.Controls.Add(Me.txtCercaXNominativo)
        Me.grp_FiltraNominativo.Location = New System.Drawing.Point(6, 228)
        Me.grp_FiltraNominativo.Name = "grp_FiltraNominativo"
        Me.grp_FiltraNominativo.Size = New System.Drawing.Size(289, 123)
        Me.grp_FiltraNominativo.TabIndex = 742
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(194, 15)
        Me.Label13.TabIndex = 575
        Me.Label13.Text = "Filtra per Rag. Sociale / Nominativo"
        '
        'btnClienti
        '
        Me.btnClienti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClienti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClienti.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnClienti.Location = New System.Drawing.Point(251, 34)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(30, 30)
        Me.btnClienti.TabIndex = 548
        Me.btnClienti.UseVisualStyleBackColor = False
        '
        'grp_StatoPagamento
        '
        Me.grp_StatoPagamento.BackColor = System.Drawing.SystemColors.Control
        Me.grp_StatoPagamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grp_StatoPagamento.Controls.Add(Me.Label14)
        Me.grp_StatoPagamento.Controls.Add(Me.lnkAnnullaFiltroModPag)
        Me.grp_StatoPagamento.Controls.Add(Me.cmbModPagamento)
        Me.grp_StatoPagamento.Controls.Add(Me.opzDaSaldare)
        Me.grp_StatoPagamento.Controls.Add(Me.Label7)
        Me.grp_StatoPagamento.Controls.Add(Me.opzSaldate)
        Me.grp_StatoPagamento.Controls.Add(Me.opzSaldateENonSaldate)
        Me.grp_StatoPagamento.Location = New System.Drawing.Point(6, 441)
        Me.grp_StatoPagamento.Name = "grp_StatoPagamento"
        Me.grp_StatoPagamento.Size = New System.Drawing.Size(289, 117)
        Me.grp_StatoPagamento.TabIndex = 743
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(99, 15)
        Me.Label14.TabIndex = 734
        Me.Label14.Text = "Stato pagamento"
        '
        'grp_Numerazione
        '
        Me.grp_Numerazione.BackColor = System.Drawing.SystemColors.Control
        Me.grp_Numerazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grp_Numerazione.Controls.Add(Me.Label11)
        Me.grp_Numerazione.Controls.Add(Me.lblNumDocRicevuto)
        Me.grp_Numerazione.Controls.Add(Me.txtNumDocumento)
        Me.grp_Numerazione.Controls.Add(Me.txtNumFattFornitore)
        Me.grp_Numerazione.Controls.Add(Me.Label4)
        Me.grp_Numerazione.Location = New System.Drawing.Point(6, 357)
        Me.grp_Numerazione.Name = "grp_Numerazione"
        Me.grp_Numerazione.Size = New System.Drawing.Size(289, 78)
        Me.grp_Numerazione.TabIndex = 744
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(1, 1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(126, 15)
        Me.Label11.TabIndex = 733
        Me.Label11.Text = "Filtra per numerazione"
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.SystemColors.Control
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label15)
        Me.Panel8.Controls.Add(Me.cmbOrdinaPer)
        Me.Panel8.Location = New System.Drawing.Point(6, 564)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(289, 71)
        Me.Panel8.TabIndex = 745
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(1, -1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(116, 15)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Ordinamento ricerca"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.btnSaldaDocumenti)
        Me.Panel3.Controls.Add(Me.btnStampaElenco)
        Me.Panel3.Controls.Add(Me.btnNuovo)
        Me.Panel3.Controls.Add(Me.btnStampaDettagli)
        Me.Panel3.Controls.Add(Me.btnClose)
        Me.Panel3.Controls.Add(Me.btnStampaSaldoResiduo)
        Me.Panel3.Location = New System.Drawing.Point(301, 591)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(778, 44)
        Me.Panel3.TabIndex = 746
        '
        'btnSaldaDocumenti
        '
        Me.btnSaldaDocumenti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaldaDocumenti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSaldaDocumenti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSaldaDocumenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaldaDocumenti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaldaDocumenti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaldaDocumenti.ForeColor = System.Drawing.Color.Black
        Me.btnSaldaDocumenti.Image = Global.GalsaNor.My.Resources.Resources.w10_invoice_paid_32px
        Me.btnSaldaDocumenti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaldaDocumenti.Location = New System.Drawing.Point(552, 4)
        Me.btnSaldaDocumenti.Name = "btnSaldaDocumenti"
        Me.btnSaldaDocumenti.Size = New System.Drawing.Size(109, 36)
        Me.btnSaldaDocumenti.TabIndex = 6
        Me.btnSaldaDocumenti.Text = "Salda" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Documenti"
        Me.btnSaldaDocumenti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaldaDocumenti.UseVisualStyleBackColor = False
        '
        'btnStampaElenco
        '
        Me.btnStampaElenco.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStampaElenco.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampaElenco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampaElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampaElenco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampaElenco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampaElenco.ForeColor = System.Drawing.Color.Black
        Me.btnStampaElenco.Image = Global.GalsaNor.My.Resources.Resources.w10_print_32px
        Me.btnStampaElenco.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampaElenco.Location = New System.Drawing.Point(443, 4)
        Me.btnStampaElenco.Name = "btnStampaElenco"
        Me.btnStampaElenco.Size = New System.Drawing.Size(109, 36)
        Me.btnStampaElenco.TabIndex = 5
        Me.btnStampaElenco.Text = "Stampa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "elenco"
        Me.btnStampaElenco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampaElenco.UseVisualStyleBackColor = False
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
        Me.btnNuovo.Image = Global.GalsaNor.My.Resources.Resources.w10_add_32px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(116, 4)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(109, 36)
        Me.btnNuovo.TabIndex = 1
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
        '
        'btnStampaDettagli
        '
        Me.btnStampaDettagli.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStampaDettagli.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampaDettagli.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampaDettagli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampaDettagli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampaDettagli.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampaDettagli.ForeColor = System.Drawing.Color.Black
        Me.btnStampaDettagli.Image = Global.GalsaNor.My.Resources.Resources.w10_print_32px
        Me.btnStampaDettagli.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampaDettagli.Location = New System.Drawing.Point(334, 4)
        Me.btnStampaDettagli.Name = "btnStampaDettagli"
        Me.btnStampaDettagli.Size = New System.Drawing.Size(109, 36)
        Me.btnStampaDettagli.TabIndex = 3
        Me.btnStampaDettagli.Text = "Stampa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dettagli"
        Me.btnStampaDettagli.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampaDettagli.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Image = Global.GalsaNor.My.Resources.Resources.win10_exit_32px
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(661, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(109, 36)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnStampaSaldoResiduo
        '
        Me.btnStampaSaldoResiduo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStampaSaldoResiduo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampaSaldoResiduo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampaSaldoResiduo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampaSaldoResiduo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampaSaldoResiduo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampaSaldoResiduo.ForeColor = System.Drawing.Color.Black
        Me.btnStampaSaldoResiduo.Image = Global.GalsaNor.My.Resources.Resources.w10_print_32px
        Me.btnStampaSaldoResiduo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampaSaldoResiduo.Location = New System.Drawing.Point(225, 4)
        Me.btnStampaSaldoResiduo.Name = "btnStampaSaldoResiduo"
        Me.btnStampaSaldoResiduo.Size = New System.Drawing.Size(109, 36)
        Me.btnStampaSaldoResiduo.TabIndex = 2
        Me.btnStampaSaldoResiduo.Text = "Saldo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "residuo"
        Me.btnStampaSaldoResiduo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampaSaldoResiduo.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "RagSociale_Nominativo"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Nominativo"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DescrizioneDoc"
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn4.HeaderText = "Descrizione Doc."
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Numerazione"
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn5.HeaderText = "Num.Doc."
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "DataDocumento"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn6.HeaderText = "Data Doc."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "NumFattFornitore"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = "0"
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn7.HeaderText = "Num. Fatt."
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "DataFattFornitore"
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Fatt."
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "TipoDocumento"
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tipo Doc."
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 40
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "NettoAPagare"
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn10.HeaderText = "Tot. Netto A Pagare"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "TotaleSaldato"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = "0"
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn11.HeaderText = "Tot.Saldato"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 75
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "TotaleSaldoResiduo"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = "0"
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn12.HeaderText = "Tot.Saldo Residuo"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 70
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "DataSaldoDoc"
        DataGridViewCellStyle20.Format = "d"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Saldo Doc."
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 85
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "TipoContatto"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Tipo Contatto"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 40
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "CodDocumento"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "IDModPagamento"
        Me.DataGridViewTextBoxColumn16.HeaderText = "IDModPagamento"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'Form_RiepilogoSaldo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1084, 641)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.grp_Numerazione)
        Me.Controls.Add(Me.grp_StatoPagamento)
        Me.Controls.Add(Me.grp_FiltraNominativo)
        Me.Controls.Add(Me.grp_FIltraPeriodo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dgSaldoFatture)
        Me.Controls.Add(Me.panTotali)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_RiepilogoSaldo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Riepilogo Doc.  Entrate / Uscite"
        CType(Me.dgSaldoFatture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuRicerca.ResumeLayout(False)
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTDettPagamentiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.panCategorieNOminativo.ResumeLayout(False)
        Me.panCategorieNOminativo.PerformLayout()
        Me.grpTipoPag.ResumeLayout(False)
        Me.grpTipoPag.PerformLayout()
        Me.panTotali.ResumeLayout(False)
        Me.panTotali.PerformLayout()
        Me.PanInfoSelezionati.ResumeLayout(False)
        Me.PanInfoSelezionati.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.grp_FIltraPeriodo.ResumeLayout(False)
        Me.grp_FIltraPeriodo.PerformLayout()
        Me.grp_FiltraNominativo.ResumeLayout(False)
        Me.grp_FiltraNominativo.PerformLayout()
        Me.grp_StatoPagamento.ResumeLayout(False)
        Me.grp_StatoPagamento.PerformLayout()
        Me.grp_Numerazione.ResumeLayout(False)
        Me.grp_Numerazione.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
