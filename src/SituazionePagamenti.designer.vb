Partial Class SituazionePagamenti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SituazionePagamenti))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSaldoScadMultiple = New System.Windows.Forms.Button()
        Me.btnAggiungiPagamento = New System.Windows.Forms.Button()
        Me.btnApriDoc = New System.Windows.Forms.Button()
        Me.btnStatoPagamento = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.dgPagamenti = New System.Windows.Forms.DataGridView()
        Me.ncol_IDPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_DataScadenzaRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_AccreditoIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_RagSociale_Nominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_DescrizioneDoc = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.ncol_NumeroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_IDModPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_ImportoRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_DescrizionePagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_ImportoSaldato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_ImportoResiduo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_DataPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_Acconto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ncol_Saldato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ncol_Entrata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ncol_Uscita = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ncol_ImportoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_TipoPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_DataFattura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAssegnoIncassato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColDataVersamentoAssegno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panAgenti = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnApriDlgAnagrAgenti = New System.Windows.Forms.Button()
        Me.txtCercaXAgente = New System.Windows.Forms.TextBox()
        Me.txtIDAnagrAg = New System.Windows.Forms.TextBox()
        Me.btnAgenti = New System.Windows.Forms.Button()
        Me.PanAnagrafica = New System.Windows.Forms.Panel()
        Me.lnk_AnnullaRagioneSociale = New System.Windows.Forms.LinkLabel()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.txtIDAnagr = New System.Windows.Forms.TextBox()
        Me.btnClienti = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.opzTuttiDoc = New System.Windows.Forms.RadioButton()
        Me.opzPagInUscita = New System.Windows.Forms.RadioButton()
        Me.opzPagInEntrata = New System.Windows.Forms.RadioButton()
        Me.opzIncludiAcconti = New System.Windows.Forms.RadioButton()
        Me.opzEscludiAcconti = New System.Windows.Forms.RadioButton()
        Me.opzSoloAcconti = New System.Windows.Forms.RadioButton()
        Me.lnkAnnullaAccreditoFiltro = New System.Windows.Forms.LinkLabel()
        Me.cmbAccreditoIn = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lnk_AnnullaTipoPagamento = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbTipoPagamento = New System.Windows.Forms.ComboBox()
        Me.opzSaldateENonSaldate = New System.Windows.Forms.RadioButton()
        Me.opzDaSaldare = New System.Windows.Forms.RadioButton()
        Me.opzSaldate = New System.Windows.Forms.RadioButton()
        Me.opzDateSaldo = New System.Windows.Forms.RadioButton()
        Me.opzDateScadenza = New System.Windows.Forms.RadioButton()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.cmbOrdinaPer = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanInfoSelezionati = New System.Windows.Forms.Panel()
        Me.lblTotResiduo = New System.Windows.Forms.Label()
        Me.lblTotDare = New System.Windows.Forms.Label()
        Me.lblTotAvere = New System.Windows.Forms.Label()
        Me.TotImportoRateSaldate = New System.Windows.Forms.Label()
        Me.TotImportoRate = New System.Windows.Forms.Label()
        Me.TotDocSel = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTotaleImporto = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTotaleSaldoResiduo = New System.Windows.Forms.Label()
        Me.lblTotImportoRateDare = New System.Windows.Forms.Label()
        Me.lblTotRateSaldateDare = New System.Windows.Forms.Label()
        Me.lblSaldoResiduoDare = New System.Windows.Forms.Label()
        Me.lblTotImportoRateAvere = New System.Windows.Forms.Label()
        Me.lblTotRateSaldateAvere = New System.Windows.Forms.Label()
        Me.lblSaldoResiduoAvere = New System.Windows.Forms.Label()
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
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.grpTipoPag = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        CType(Me.dgPagamenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panAgenti.SuspendLayout()
        Me.PanAnagrafica.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PanInfoSelezionati.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.grpTipoPag.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnSaldoScadMultiple)
        Me.Panel2.Controls.Add(Me.btnAggiungiPagamento)
        Me.Panel2.Controls.Add(Me.btnApriDoc)
        Me.Panel2.Controls.Add(Me.btnStatoPagamento)
        Me.Panel2.Controls.Add(Me.btnElimina)
        Me.Panel2.Controls.Add(Me.btnStampa)
        Me.Panel2.Controls.Add(Me.btnChiudi)
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(294, 592)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(785, 44)
        Me.Panel2.TabIndex = 483
        '
        'btnSaldoScadMultiple
        '
        Me.btnSaldoScadMultiple.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaldoScadMultiple.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSaldoScadMultiple.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSaldoScadMultiple.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaldoScadMultiple.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaldoScadMultiple.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaldoScadMultiple.ForeColor = System.Drawing.Color.Black
        Me.btnSaldoScadMultiple.Image = My.Resources.Resources.w10_invoice_paid_32px
        Me.btnSaldoScadMultiple.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaldoScadMultiple.Location = New System.Drawing.Point(225, 4)
        Me.btnSaldoScadMultiple.Name = "btnSaldoScadMultiple"
        Me.btnSaldoScadMultiple.Size = New System.Drawing.Size(129, 36)
        Me.btnSaldoScadMultiple.TabIndex = 496
        Me.btnSaldoScadMultiple.Text = "Saldo scadenze multiple"
        Me.btnSaldoScadMultiple.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaldoScadMultiple.UseVisualStyleBackColor = False
        '
        'btnAggiungiPagamento
        '
        Me.btnAggiungiPagamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiungiPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungiPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnAggiungiPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungiPagamento.Image = My.Resources.Resources.w10_time_limit_32px
        Me.btnAggiungiPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungiPagamento.Location = New System.Drawing.Point(116, 4)
        Me.btnAggiungiPagamento.Name = "btnAggiungiPagamento"
        Me.btnAggiungiPagamento.Size = New System.Drawing.Size(109, 36)
        Me.btnAggiungiPagamento.TabIndex = 495
        Me.btnAggiungiPagamento.Text = "Aggiungi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Scadenza"
        Me.btnAggiungiPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungiPagamento.UseVisualStyleBackColor = False
        '
        'btnApriDoc
        '
        Me.btnApriDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApriDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDoc.ForeColor = System.Drawing.Color.Black
        Me.btnApriDoc.Image = My.Resources.Resources.w10_viewallegato32
        Me.btnApriDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApriDoc.Location = New System.Drawing.Point(7, 4)
        Me.btnApriDoc.Name = "btnApriDoc"
        Me.btnApriDoc.Size = New System.Drawing.Size(109, 36)
        Me.btnApriDoc.TabIndex = 493
        Me.btnApriDoc.Text = "Visualizza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Docum."
        Me.btnApriDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnApriDoc.UseVisualStyleBackColor = False
        '
        'btnStatoPagamento
        '
        Me.btnStatoPagamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStatoPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStatoPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStatoPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStatoPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStatoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStatoPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnStatoPagamento.Image = My.Resources.Resources.w10_invoice_paid_32px
        Me.btnStatoPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStatoPagamento.Location = New System.Drawing.Point(354, 4)
        Me.btnStatoPagamento.Name = "btnStatoPagamento"
        Me.btnStatoPagamento.Size = New System.Drawing.Size(129, 36)
        Me.btnStatoPagamento.TabIndex = 492
        Me.btnStatoPagamento.Text = "Modifica stato pagamenti"
        Me.btnStatoPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStatoPagamento.UseVisualStyleBackColor = False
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
        Me.btnElimina.Location = New System.Drawing.Point(483, 4)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(94, 36)
        Me.btnElimina.TabIndex = 491
        Me.btnElimina.Text = "Elimina"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampa.ForeColor = System.Drawing.Color.Black
        Me.btnStampa.Image = My.Resources.Resources.w10_print_32px
        Me.btnStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampa.Location = New System.Drawing.Point(577, 4)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(109, 36)
        Me.btnStampa.TabIndex = 485
        Me.btnStampa.Text = "Stampa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Elenco"
        Me.btnStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampa.UseVisualStyleBackColor = False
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
        Me.btnChiudi.Location = New System.Drawing.Point(686, 4)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(94, 36)
        Me.btnChiudi.TabIndex = 484
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'dgPagamenti
        '
        Me.dgPagamenti.AllowUserToAddRows = False
        Me.dgPagamenti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgPagamenti.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPagamenti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgPagamenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPagamenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ncol_IDPagamento, Me.ncol_DataScadenzaRata, Me.ncol_AccreditoIn, Me.col_RagSociale_Nominativo, Me.ncol_DescrizioneDoc, Me.ncol_NumeroDocumento, Me.ncol_IDModPagamento, Me.ncol_IDAnagrafica, Me.ncol_IDDocumento, Me.ncol_TipoDocumento, Me.ncol_ImportoRata, Me.ncol_DescrizionePagamento, Me.ncol_ImportoSaldato, Me.ncol_ImportoResiduo, Me.ncol_DataPagamento, Me.ncol_Acconto, Me.ncol_Saldato, Me.ncol_Entrata, Me.ncol_Uscita, Me.ncol_ImportoDocumento, Me.ncol_TipoPagamento, Me.ncol_DataFattura, Me.ColAssegnoIncassato, Me.ColDataVersamentoAssegno})
        Me.dgPagamenti.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgPagamenti.Location = New System.Drawing.Point(294, 5)
        Me.dgPagamenti.Name = "dgPagamenti"
        Me.dgPagamenti.ReadOnly = True
        Me.dgPagamenti.RowHeadersVisible = False
        Me.dgPagamenti.RowHeadersWidth = 4
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgPagamenti.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.dgPagamenti.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgPagamenti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgPagamenti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgPagamenti.RowTemplate.Height = 20
        Me.dgPagamenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPagamenti.Size = New System.Drawing.Size(785, 440)
        Me.dgPagamenti.TabIndex = 66
        '
        'ncol_IDPagamento
        '
        Me.ncol_IDPagamento.DataPropertyName = "IDPagamento"
        Me.ncol_IDPagamento.HeaderText = "IDPag."
        Me.ncol_IDPagamento.Name = "ncol_IDPagamento"
        Me.ncol_IDPagamento.ReadOnly = True
        Me.ncol_IDPagamento.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ncol_IDPagamento.Width = 50
        '
        'ncol_DataScadenzaRata
        '
        Me.ncol_DataScadenzaRata.DataPropertyName = "DataScadenzaRata"
        DataGridViewCellStyle14.Format = "d"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.ncol_DataScadenzaRata.DefaultCellStyle = DataGridViewCellStyle14
        Me.ncol_DataScadenzaRata.HeaderText = "Data Scadenza"
        Me.ncol_DataScadenzaRata.Name = "ncol_DataScadenzaRata"
        Me.ncol_DataScadenzaRata.ReadOnly = True
        Me.ncol_DataScadenzaRata.Width = 90
        '
        'ncol_AccreditoIn
        '
        Me.ncol_AccreditoIn.DataPropertyName = "AccreditoIn"
        Me.ncol_AccreditoIn.HeaderText = "Accredito In"
        Me.ncol_AccreditoIn.Name = "ncol_AccreditoIn"
        Me.ncol_AccreditoIn.ReadOnly = True
        Me.ncol_AccreditoIn.Width = 90
        '
        'col_RagSociale_Nominativo
        '
        Me.col_RagSociale_Nominativo.DataPropertyName = "RagSociale_Nominativo"
        Me.col_RagSociale_Nominativo.HeaderText = "Nominativo"
        Me.col_RagSociale_Nominativo.Name = "col_RagSociale_Nominativo"
        Me.col_RagSociale_Nominativo.ReadOnly = True
        Me.col_RagSociale_Nominativo.Width = 150
        '
        'ncol_DescrizioneDoc
        '
        Me.ncol_DescrizioneDoc.DataPropertyName = "DescrizioneDoc"
        Me.ncol_DescrizioneDoc.HeaderText = "Descrizione Doc."
        Me.ncol_DescrizioneDoc.Name = "ncol_DescrizioneDoc"
        Me.ncol_DescrizioneDoc.ReadOnly = True
        Me.ncol_DescrizioneDoc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ncol_DescrizioneDoc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ncol_DescrizioneDoc.Width = 230
        '
        'ncol_NumeroDocumento
        '
        Me.ncol_NumeroDocumento.DataPropertyName = "NumeroDocumento"
        Me.ncol_NumeroDocumento.HeaderText = "Num.Doc."
        Me.ncol_NumeroDocumento.Name = "ncol_NumeroDocumento"
        Me.ncol_NumeroDocumento.ReadOnly = True
        Me.ncol_NumeroDocumento.Visible = False
        Me.ncol_NumeroDocumento.Width = 80
        '
        'ncol_IDModPagamento
        '
        Me.ncol_IDModPagamento.DataPropertyName = "IDModPagamento"
        Me.ncol_IDModPagamento.HeaderText = "IDModPagamento"
        Me.ncol_IDModPagamento.Name = "ncol_IDModPagamento"
        Me.ncol_IDModPagamento.ReadOnly = True
        Me.ncol_IDModPagamento.Visible = False
        '
        'ncol_IDAnagrafica
        '
        Me.ncol_IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.ncol_IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.ncol_IDAnagrafica.Name = "ncol_IDAnagrafica"
        Me.ncol_IDAnagrafica.ReadOnly = True
        Me.ncol_IDAnagrafica.Visible = False
        '
        'ncol_IDDocumento
        '
        Me.ncol_IDDocumento.DataPropertyName = "IDDocumento"
        Me.ncol_IDDocumento.HeaderText = "IDDocumento"
        Me.ncol_IDDocumento.Name = "ncol_IDDocumento"
        Me.ncol_IDDocumento.ReadOnly = True
        Me.ncol_IDDocumento.Visible = False
        '
        'ncol_TipoDocumento
        '
        Me.ncol_TipoDocumento.DataPropertyName = "TipoDocumento"
        Me.ncol_TipoDocumento.HeaderText = "Tipo Doc."
        Me.ncol_TipoDocumento.Name = "ncol_TipoDocumento"
        Me.ncol_TipoDocumento.ReadOnly = True
        Me.ncol_TipoDocumento.Visible = False
        '
        'ncol_ImportoRata
        '
        Me.ncol_ImportoRata.DataPropertyName = "ImportoRata"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = "0"
        Me.ncol_ImportoRata.DefaultCellStyle = DataGridViewCellStyle18
        Me.ncol_ImportoRata.HeaderText = "Importo Rata"
        Me.ncol_ImportoRata.Name = "ncol_ImportoRata"
        Me.ncol_ImportoRata.ReadOnly = True
        Me.ncol_ImportoRata.Width = 80
        '
        'ncol_DescrizionePagamento
        '
        Me.ncol_DescrizionePagamento.DataPropertyName = "DescrizionePagamento"
        Me.ncol_DescrizionePagamento.HeaderText = "Descrizione Pagamento"
        Me.ncol_DescrizionePagamento.Name = "ncol_DescrizionePagamento"
        Me.ncol_DescrizionePagamento.ReadOnly = True
        Me.ncol_DescrizionePagamento.Visible = False
        '
        'ncol_ImportoSaldato
        '
        Me.ncol_ImportoSaldato.DataPropertyName = "ImportoSaldato"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = "0"
        Me.ncol_ImportoSaldato.DefaultCellStyle = DataGridViewCellStyle1
        Me.ncol_ImportoSaldato.HeaderText = "Importo Saldato"
        Me.ncol_ImportoSaldato.Name = "ncol_ImportoSaldato"
        Me.ncol_ImportoSaldato.ReadOnly = True
        Me.ncol_ImportoSaldato.Width = 80
        '
        'ncol_ImportoResiduo
        '
        Me.ncol_ImportoResiduo.DataPropertyName = "ImportoResiduo"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.ncol_ImportoResiduo.DefaultCellStyle = DataGridViewCellStyle2
        Me.ncol_ImportoResiduo.HeaderText = "Importo Residuo"
        Me.ncol_ImportoResiduo.Name = "ncol_ImportoResiduo"
        Me.ncol_ImportoResiduo.ReadOnly = True
        '
        'ncol_DataPagamento
        '
        Me.ncol_DataPagamento.DataPropertyName = "DataPagamento"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.ncol_DataPagamento.DefaultCellStyle = DataGridViewCellStyle3
        Me.ncol_DataPagamento.HeaderText = "Data Pagamento"
        Me.ncol_DataPagamento.Name = "ncol_DataPagamento"
        Me.ncol_DataPagamento.ReadOnly = True
        Me.ncol_DataPagamento.Width = 80
        '
        'ncol_Acconto
        '
        Me.ncol_Acconto.DataPropertyName = "Acconto"
        Me.ncol_Acconto.HeaderText = "Acconto"
        Me.ncol_Acconto.Name = "ncol_Acconto"
        Me.ncol_Acconto.ReadOnly = True
        Me.ncol_Acconto.Width = 60
        '
        'ncol_Saldato
        '
        Me.ncol_Saldato.DataPropertyName = "Saldato"
        Me.ncol_Saldato.HeaderText = "Saldato"
        Me.ncol_Saldato.Name = "ncol_Saldato"
        Me.ncol_Saldato.ReadOnly = True
        Me.ncol_Saldato.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ncol_Saldato.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ncol_Saldato.Width = 60
        '
        'ncol_Entrata
        '
        Me.ncol_Entrata.DataPropertyName = "Entrata"
        Me.ncol_Entrata.HeaderText = "Entrata"
        Me.ncol_Entrata.Name = "ncol_Entrata"
        Me.ncol_Entrata.ReadOnly = True
        Me.ncol_Entrata.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ncol_Entrata.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ncol_Entrata.Width = 60
        '
        'ncol_Uscita
        '
        Me.ncol_Uscita.DataPropertyName = "Uscita"
        Me.ncol_Uscita.HeaderText = "Uscita"
        Me.ncol_Uscita.Name = "ncol_Uscita"
        Me.ncol_Uscita.ReadOnly = True
        Me.ncol_Uscita.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ncol_Uscita.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ncol_Uscita.Width = 60
        '
        'ncol_ImportoDocumento
        '
        Me.ncol_ImportoDocumento.DataPropertyName = "ImportoDocumento"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.ncol_ImportoDocumento.DefaultCellStyle = DataGridViewCellStyle4
        Me.ncol_ImportoDocumento.HeaderText = "Importo Doc."
        Me.ncol_ImportoDocumento.Name = "ncol_ImportoDocumento"
        Me.ncol_ImportoDocumento.ReadOnly = True
        Me.ncol_ImportoDocumento.Width = 80
        '
        'ncol_TipoPagamento
        '
        Me.ncol_TipoPagamento.DataPropertyName = "TipoPagamento"
        Me.ncol_TipoPagamento.HeaderText = "Tipo Pagamento"
        Me.ncol_TipoPagamento.Name = "ncol_TipoPagamento"
        Me.ncol_TipoPagamento.ReadOnly = True
        '
        'ncol_DataFattura
        '
        Me.ncol_DataFattura.DataPropertyName = "DataFattura"
        Me.ncol_DataFattura.HeaderText = "Data Doc."
        Me.ncol_DataFattura.Name = "ncol_DataFattura"
        Me.ncol_DataFattura.ReadOnly = True
        Me.ncol_DataFattura.Width = 80
        '
        'ColAssegnoIncassato
        '
        Me.ColAssegnoIncassato.DataPropertyName = "AssegnoIncassato"
        Me.ColAssegnoIncassato.HeaderText = "Assegno Incassato"
        Me.ColAssegnoIncassato.Name = "ColAssegnoIncassato"
        Me.ColAssegnoIncassato.ReadOnly = True
        Me.ColAssegnoIncassato.Visible = False
        '
        'ColDataVersamentoAssegno
        '
        Me.ColDataVersamentoAssegno.DataPropertyName = "DataVersamentoAssegno"
        Me.ColDataVersamentoAssegno.HeaderText = "Data Versamento Assegno"
        Me.ColDataVersamentoAssegno.Name = "ColDataVersamentoAssegno"
        Me.ColDataVersamentoAssegno.ReadOnly = True
        Me.ColDataVersamentoAssegno.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColDataVersamentoAssegno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColDataVersamentoAssegno.Visible = False
        '
        'panAgenti
        '
        Me.panAgenti.BackColor = System.Drawing.SystemColors.Control
        Me.panAgenti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panAgenti.Controls.Add(Me.Label3)
        Me.panAgenti.Controls.Add(Me.btnApriDlgAnagrAgenti)
        Me.panAgenti.Controls.Add(Me.txtCercaXAgente)
        Me.panAgenti.Controls.Add(Me.txtIDAnagrAg)
        Me.panAgenti.Controls.Add(Me.btnAgenti)
        Me.panAgenti.Location = New System.Drawing.Point(5, 510)
        Me.panAgenti.Name = "panAgenti"
        Me.panAgenti.Size = New System.Drawing.Size(286, 60)
        Me.panAgenti.TabIndex = 726
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 15)
        Me.Label3.TabIndex = 746
        Me.Label3.Text = "Filtra pre agente associato"
        '
        'btnApriDlgAnagrAgenti
        '
        Me.btnApriDlgAnagrAgenti.BackColor = System.Drawing.Color.White
        Me.btnApriDlgAnagrAgenti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrAgenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrAgenti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrAgenti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgAnagrAgenti.Location = New System.Drawing.Point(229, 28)
        Me.btnApriDlgAnagrAgenti.Name = "btnApriDlgAnagrAgenti"
        Me.btnApriDlgAnagrAgenti.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrAgenti.TabIndex = 712
        Me.btnApriDlgAnagrAgenti.Text = "v"
        Me.btnApriDlgAnagrAgenti.UseVisualStyleBackColor = False
        '
        'txtCercaXAgente
        '
        Me.txtCercaXAgente.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCercaXAgente.Location = New System.Drawing.Point(3, 28)
        Me.txtCercaXAgente.Name = "txtCercaXAgente"
        Me.txtCercaXAgente.ReadOnly = True
        Me.txtCercaXAgente.Size = New System.Drawing.Size(245, 22)
        Me.txtCercaXAgente.TabIndex = 711
        '
        'txtIDAnagrAg
        '
        Me.txtIDAnagrAg.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAnagrAg.Location = New System.Drawing.Point(218, 5)
        Me.txtIDAnagrAg.Name = "txtIDAnagrAg"
        Me.txtIDAnagrAg.Size = New System.Drawing.Size(35, 22)
        Me.txtIDAnagrAg.TabIndex = 564
        Me.txtIDAnagrAg.Visible = False
        '
        'btnAgenti
        '
        Me.btnAgenti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAgenti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAgenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgenti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAgenti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgenti.Image = My.Resources.Resources.w10_search_25px
        Me.btnAgenti.Location = New System.Drawing.Point(249, 25)
        Me.btnAgenti.Name = "btnAgenti"
        Me.btnAgenti.Size = New System.Drawing.Size(30, 30)
        Me.btnAgenti.TabIndex = 548
        Me.btnAgenti.UseVisualStyleBackColor = False
        '
        'PanAnagrafica
        '
        Me.PanAnagrafica.Controls.Add(Me.lnk_AnnullaRagioneSociale)
        Me.PanAnagrafica.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.PanAnagrafica.Controls.Add(Me.txtCercaXNominativo)
        Me.PanAnagrafica.Controls.Add(Me.txtIDAnagr)
        Me.PanAnagrafica.Controls.Add(Me.btnClienti)
        Me.PanAnagrafica.Controls.Add(Me.Label1)
        Me.PanAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanAnagrafica.Location = New System.Drawing.Point(3, 97)
        Me.PanAnagrafica.Name = "PanAnagrafica"
        Me.PanAnagrafica.Size = New System.Drawing.Size(281, 67)
        Me.PanAnagrafica.TabIndex = 572
        '
        'lnk_AnnullaRagioneSociale
        '
        Me.lnk_AnnullaRagioneSociale.AutoSize = True
        Me.lnk_AnnullaRagioneSociale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_AnnullaRagioneSociale.Location = New System.Drawing.Point(169, 19)
        Me.lnk_AnnullaRagioneSociale.Name = "lnk_AnnullaRagioneSociale"
        Me.lnk_AnnullaRagioneSociale.Size = New System.Drawing.Size(76, 13)
        Me.lnk_AnnullaRagioneSociale.TabIndex = 732
        Me.lnk_AnnullaRagioneSociale.TabStop = True
        Me.lnk_AnnullaRagioneSociale.Text = "Rimuovi filtro"
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.White
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(229, 35)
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
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(3, 35)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(245, 22)
        Me.txtCercaXNominativo.TabIndex = 711
        '
        'txtIDAnagr
        '
        Me.txtIDAnagr.Location = New System.Drawing.Point(252, 2)
        Me.txtIDAnagr.Name = "txtIDAnagr"
        Me.txtIDAnagr.Size = New System.Drawing.Size(11, 22)
        Me.txtIDAnagr.TabIndex = 564
        Me.txtIDAnagr.Visible = False
        '
        'btnClienti
        '
        Me.btnClienti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClienti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClienti.Image = My.Resources.Resources.w10_search_25px
        Me.btnClienti.Location = New System.Drawing.Point(249, 30)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(30, 30)
        Me.btnClienti.TabIndex = 548
        Me.btnClienti.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(7, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 13)
        Me.Label1.TabIndex = 561
        Me.Label1.Text = "Rag. Sociale \ Nominativo"
        '
        'opzTuttiDoc
        '
        Me.opzTuttiDoc.AutoSize = True
        Me.opzTuttiDoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzTuttiDoc.Checked = True
        Me.opzTuttiDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTuttiDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzTuttiDoc.ForeColor = System.Drawing.Color.White
        Me.opzTuttiDoc.Location = New System.Drawing.Point(7, 27)
        Me.opzTuttiDoc.Name = "opzTuttiDoc"
        Me.opzTuttiDoc.Size = New System.Drawing.Size(48, 17)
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
        Me.opzPagInUscita.Location = New System.Drawing.Point(7, 73)
        Me.opzPagInUscita.Name = "opzPagInUscita"
        Me.opzPagInUscita.Size = New System.Drawing.Size(126, 17)
        Me.opzPagInUscita.TabIndex = 569
        Me.opzPagInUscita.Text = "Pagamenti In Uscita"
        Me.opzPagInUscita.UseVisualStyleBackColor = True
        '
        'opzPagInEntrata
        '
        Me.opzPagInEntrata.AutoSize = True
        Me.opzPagInEntrata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPagInEntrata.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzPagInEntrata.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzPagInEntrata.Location = New System.Drawing.Point(7, 50)
        Me.opzPagInEntrata.Name = "opzPagInEntrata"
        Me.opzPagInEntrata.Size = New System.Drawing.Size(132, 17)
        Me.opzPagInEntrata.TabIndex = 570
        Me.opzPagInEntrata.Text = "Pagamenti in Entrata"
        Me.opzPagInEntrata.UseVisualStyleBackColor = True
        '
        'opzIncludiAcconti
        '
        Me.opzIncludiAcconti.AutoSize = True
        Me.opzIncludiAcconti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzIncludiAcconti.Checked = True
        Me.opzIncludiAcconti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzIncludiAcconti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzIncludiAcconti.ForeColor = System.Drawing.Color.White
        Me.opzIncludiAcconti.Location = New System.Drawing.Point(7, 22)
        Me.opzIncludiAcconti.Name = "opzIncludiAcconti"
        Me.opzIncludiAcconti.Size = New System.Drawing.Size(101, 17)
        Me.opzIncludiAcconti.TabIndex = 568
        Me.opzIncludiAcconti.TabStop = True
        Me.opzIncludiAcconti.Text = "Includi Acconti"
        Me.opzIncludiAcconti.UseVisualStyleBackColor = False
        '
        'opzEscludiAcconti
        '
        Me.opzEscludiAcconti.AutoSize = True
        Me.opzEscludiAcconti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEscludiAcconti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzEscludiAcconti.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzEscludiAcconti.Location = New System.Drawing.Point(7, 66)
        Me.opzEscludiAcconti.Name = "opzEscludiAcconti"
        Me.opzEscludiAcconti.Size = New System.Drawing.Size(102, 17)
        Me.opzEscludiAcconti.TabIndex = 566
        Me.opzEscludiAcconti.Text = "Escludi Acconti"
        Me.opzEscludiAcconti.UseVisualStyleBackColor = True
        '
        'opzSoloAcconti
        '
        Me.opzSoloAcconti.AutoSize = True
        Me.opzSoloAcconti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSoloAcconti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzSoloAcconti.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzSoloAcconti.Location = New System.Drawing.Point(7, 44)
        Me.opzSoloAcconti.Name = "opzSoloAcconti"
        Me.opzSoloAcconti.Size = New System.Drawing.Size(89, 17)
        Me.opzSoloAcconti.TabIndex = 567
        Me.opzSoloAcconti.Text = "Solo Acconti"
        Me.opzSoloAcconti.UseVisualStyleBackColor = True
        '
        'lnkAnnullaAccreditoFiltro
        '
        Me.lnkAnnullaAccreditoFiltro.AutoSize = True
        Me.lnkAnnullaAccreditoFiltro.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAnnullaAccreditoFiltro.Location = New System.Drawing.Point(201, 93)
        Me.lnkAnnullaAccreditoFiltro.Name = "lnkAnnullaAccreditoFiltro"
        Me.lnkAnnullaAccreditoFiltro.Size = New System.Drawing.Size(76, 13)
        Me.lnkAnnullaAccreditoFiltro.TabIndex = 744
        Me.lnkAnnullaAccreditoFiltro.TabStop = True
        Me.lnkAnnullaAccreditoFiltro.Text = "Rimuovi filtro"
        '
        'cmbAccreditoIn
        '
        Me.cmbAccreditoIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAccreditoIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccreditoIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbAccreditoIn.FormattingEnabled = True
        Me.cmbAccreditoIn.Items.AddRange(New Object() {"", "Banca", "Cassa", "Fuori Cassa\Storno Fattura"})
        Me.cmbAccreditoIn.Location = New System.Drawing.Point(2, 108)
        Me.cmbAccreditoIn.Name = "cmbAccreditoIn"
        Me.cmbAccreditoIn.Size = New System.Drawing.Size(279, 21)
        Me.cmbAccreditoIn.TabIndex = 742
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 13)
        Me.Label9.TabIndex = 743
        Me.Label9.Text = "Accredito In Conto"
        '
        'lnk_AnnullaTipoPagamento
        '
        Me.lnk_AnnullaTipoPagamento.AutoSize = True
        Me.lnk_AnnullaTipoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_AnnullaTipoPagamento.Location = New System.Drawing.Point(201, 49)
        Me.lnk_AnnullaTipoPagamento.Name = "lnk_AnnullaTipoPagamento"
        Me.lnk_AnnullaTipoPagamento.Size = New System.Drawing.Size(76, 13)
        Me.lnk_AnnullaTipoPagamento.TabIndex = 741
        Me.lnk_AnnullaTipoPagamento.TabStop = True
        Me.lnk_AnnullaTipoPagamento.Text = "Rimuovi filtro"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(6, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 13)
        Me.Label7.TabIndex = 724
        Me.Label7.Text = "Tipo Pagamento"
        '
        'cmbTipoPagamento
        '
        Me.cmbTipoPagamento.BackColor = System.Drawing.Color.Yellow
        Me.cmbTipoPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoPagamento.FormattingEnabled = True
        Me.cmbTipoPagamento.Location = New System.Drawing.Point(2, 65)
        Me.cmbTipoPagamento.Name = "cmbTipoPagamento"
        Me.cmbTipoPagamento.Size = New System.Drawing.Size(279, 21)
        Me.cmbTipoPagamento.TabIndex = 569
        '
        'opzSaldateENonSaldate
        '
        Me.opzSaldateENonSaldate.AutoSize = True
        Me.opzSaldateENonSaldate.BackColor = System.Drawing.Color.Transparent
        Me.opzSaldateENonSaldate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSaldateENonSaldate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzSaldateENonSaldate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzSaldateENonSaldate.Location = New System.Drawing.Point(214, 21)
        Me.opzSaldateENonSaldate.Name = "opzSaldateENonSaldate"
        Me.opzSaldateENonSaldate.Size = New System.Drawing.Size(51, 17)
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
        Me.opzDaSaldare.Location = New System.Drawing.Point(7, 21)
        Me.opzDaSaldare.Name = "opzDaSaldare"
        Me.opzDaSaldare.Size = New System.Drawing.Size(105, 17)
        Me.opzDaSaldare.TabIndex = 566
        Me.opzDaSaldare.TabStop = True
        Me.opzDaSaldare.Text = "Solo da Saldare"
        Me.opzDaSaldare.UseVisualStyleBackColor = False
        '
        'opzSaldate
        '
        Me.opzSaldate.AutoSize = True
        Me.opzSaldate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSaldate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzSaldate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzSaldate.Location = New System.Drawing.Point(118, 21)
        Me.opzSaldate.Name = "opzSaldate"
        Me.opzSaldate.Size = New System.Drawing.Size(89, 17)
        Me.opzSaldate.TabIndex = 567
        Me.opzSaldate.Text = "Solo Saldate"
        Me.opzSaldate.UseVisualStyleBackColor = True
        '
        'opzDateSaldo
        '
        Me.opzDateSaldo.AutoSize = True
        Me.opzDateSaldo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDateSaldo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDateSaldo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzDateSaldo.Location = New System.Drawing.Point(124, 54)
        Me.opzDateSaldo.Name = "opzDateSaldo"
        Me.opzDateSaldo.Size = New System.Drawing.Size(110, 17)
        Me.opzDateSaldo.TabIndex = 569
        Me.opzDateSaldo.Text = "Date Pagamento"
        Me.opzDateSaldo.UseVisualStyleBackColor = True
        '
        'opzDateScadenza
        '
        Me.opzDateScadenza.AutoSize = True
        Me.opzDateScadenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDateScadenza.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDateScadenza.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzDateScadenza.Location = New System.Drawing.Point(6, 54)
        Me.opzDateScadenza.Name = "opzDateScadenza"
        Me.opzDateScadenza.Size = New System.Drawing.Size(100, 17)
        Me.opzDateScadenza.TabIndex = 568
        Me.opzDateScadenza.Text = "Date Scadenza"
        Me.opzDateScadenza.UseVisualStyleBackColor = True
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Yellow
        Me.lblDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDate.Location = New System.Drawing.Point(6, 73)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(258, 18)
        Me.lblDate.TabIndex = 575
        Me.lblDate.Text = "dal 00/00/0000 al 00/00/0000"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDate.Visible = False
        '
        'opzAdOggi
        '
        Me.opzAdOggi.AutoSize = True
        Me.opzAdOggi.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzAdOggi.Checked = True
        Me.opzAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAdOggi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAdOggi.ForeColor = System.Drawing.Color.White
        Me.opzAdOggi.Location = New System.Drawing.Point(6, 27)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(68, 17)
        Me.opzAdOggi.TabIndex = 501
        Me.opzAdOggi.TabStop = True
        Me.opzAdOggi.Text = "Ad Oggi"
        Me.opzAdOggi.UseVisualStyleBackColor = False
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzDate.Location = New System.Drawing.Point(124, 28)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(112, 17)
        Me.opzDate.TabIndex = 499
        Me.opzDate.Text = "Date Documento"
        Me.opzDate.UseVisualStyleBackColor = True
        '
        'cmbOrdinaPer
        '
        Me.cmbOrdinaPer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOrdinaPer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbOrdinaPer.DisplayMember = "Magazzino"
        Me.cmbOrdinaPer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrdinaPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOrdinaPer.FormattingEnabled = True
        Me.cmbOrdinaPer.Items.AddRange(New Object() {"Data Documento", "Rag. Sociale / Nominativo", "Data Pagamento", "Data Scadenza"})
        Me.cmbOrdinaPer.Location = New System.Drawing.Point(4, 26)
        Me.cmbOrdinaPer.Name = "cmbOrdinaPer"
        Me.cmbOrdinaPer.Size = New System.Drawing.Size(264, 21)
        Me.cmbOrdinaPer.TabIndex = 722
        Me.cmbOrdinaPer.ValueMember = "IDMagazzino"
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.PanInfoSelezionati)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.lblTotaleImporto)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.lblTotaleSaldoResiduo)
        Me.Panel5.Controls.Add(Me.lblTotImportoRateDare)
        Me.Panel5.Controls.Add(Me.lblTotRateSaldateDare)
        Me.Panel5.Controls.Add(Me.lblSaldoResiduoDare)
        Me.Panel5.Controls.Add(Me.lblTotImportoRateAvere)
        Me.Panel5.Controls.Add(Me.lblTotRateSaldateAvere)
        Me.Panel5.Controls.Add(Me.lblSaldoResiduoAvere)
        Me.Panel5.Location = New System.Drawing.Point(294, 451)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(785, 137)
        Me.Panel5.TabIndex = 738
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(322, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 20)
        Me.Label5.TabIndex = 774
        Me.Label5.Text = "Dare"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(315, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 20)
        Me.Label2.TabIndex = 773
        Me.Label2.Text = "Avere"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PanInfoSelezionati
        '
        Me.PanInfoSelezionati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanInfoSelezionati.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanInfoSelezionati.Controls.Add(Me.lblTotResiduo)
        Me.PanInfoSelezionati.Controls.Add(Me.lblTotDare)
        Me.PanInfoSelezionati.Controls.Add(Me.lblTotAvere)
        Me.PanInfoSelezionati.Controls.Add(Me.TotImportoRateSaldate)
        Me.PanInfoSelezionati.Controls.Add(Me.TotImportoRate)
        Me.PanInfoSelezionati.Controls.Add(Me.TotDocSel)
        Me.PanInfoSelezionati.Location = New System.Drawing.Point(17, 6)
        Me.PanInfoSelezionati.Name = "PanInfoSelezionati"
        Me.PanInfoSelezionati.Size = New System.Drawing.Size(197, 122)
        Me.PanInfoSelezionati.TabIndex = 763
        Me.PanInfoSelezionati.Visible = False
        '
        'lblTotResiduo
        '
        Me.lblTotResiduo.AutoSize = True
        Me.lblTotResiduo.Location = New System.Drawing.Point(4, 102)
        Me.lblTotResiduo.Name = "lblTotResiduo"
        Me.lblTotResiduo.Size = New System.Drawing.Size(77, 13)
        Me.lblTotResiduo.TabIndex = 8
        Me.lblTotResiduo.Text = "lblTotResiduo"
        '
        'lblTotDare
        '
        Me.lblTotDare.AutoSize = True
        Me.lblTotDare.Location = New System.Drawing.Point(4, 83)
        Me.lblTotDare.Name = "lblTotDare"
        Me.lblTotDare.Size = New System.Drawing.Size(59, 13)
        Me.lblTotDare.TabIndex = 7
        Me.lblTotDare.Text = "lblTotDare"
        '
        'lblTotAvere
        '
        Me.lblTotAvere.AutoSize = True
        Me.lblTotAvere.Location = New System.Drawing.Point(4, 64)
        Me.lblTotAvere.Name = "lblTotAvere"
        Me.lblTotAvere.Size = New System.Drawing.Size(63, 13)
        Me.lblTotAvere.TabIndex = 6
        Me.lblTotAvere.Text = "lblTotAvere"
        '
        'TotImportoRateSaldate
        '
        Me.TotImportoRateSaldate.AutoSize = True
        Me.TotImportoRateSaldate.Location = New System.Drawing.Point(4, 45)
        Me.TotImportoRateSaldate.Name = "TotImportoRateSaldate"
        Me.TotImportoRateSaldate.Size = New System.Drawing.Size(124, 13)
        Me.TotImportoRateSaldate.TabIndex = 2
        Me.TotImportoRateSaldate.Text = "TotImportoRateSaldate"
        '
        'TotImportoRate
        '
        Me.TotImportoRate.AutoSize = True
        Me.TotImportoRate.Location = New System.Drawing.Point(4, 26)
        Me.TotImportoRate.Name = "TotImportoRate"
        Me.TotImportoRate.Size = New System.Drawing.Size(86, 13)
        Me.TotImportoRate.TabIndex = 1
        Me.TotImportoRate.Text = "TotImportoRate"
        '
        'TotDocSel
        '
        Me.TotDocSel.AutoSize = True
        Me.TotDocSel.Location = New System.Drawing.Point(4, 7)
        Me.TotDocSel.Name = "TotDocSel"
        Me.TotDocSel.Size = New System.Drawing.Size(57, 13)
        Me.TotDocSel.TabIndex = 0
        Me.TotDocSel.Text = "TotDocSel"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(617, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 13)
        Me.Label10.TabIndex = 761
        Me.Label10.Text = " Tot. Importo Rate"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(372, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 760
        Me.Label12.Text = "Saldato"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(495, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 762
        Me.Label8.Text = "Residuo"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotaleImporto
        '
        Me.lblTotaleImporto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotaleImporto.BackColor = System.Drawing.Color.White
        Me.lblTotaleImporto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotaleImporto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotaleImporto.ForeColor = System.Drawing.Color.Black
        Me.lblTotaleImporto.Location = New System.Drawing.Point(615, 108)
        Me.lblTotaleImporto.Name = "lblTotaleImporto"
        Me.lblTotaleImporto.Size = New System.Drawing.Size(140, 21)
        Me.lblTotaleImporto.TabIndex = 750
        Me.lblTotaleImporto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(429, 110)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 749
        Me.Label6.Text = "Totale"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotaleSaldoResiduo
        '
        Me.lblTotaleSaldoResiduo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotaleSaldoResiduo.BackColor = System.Drawing.Color.White
        Me.lblTotaleSaldoResiduo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotaleSaldoResiduo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotaleSaldoResiduo.ForeColor = System.Drawing.Color.Black
        Me.lblTotaleSaldoResiduo.Location = New System.Drawing.Point(491, 108)
        Me.lblTotaleSaldoResiduo.Name = "lblTotaleSaldoResiduo"
        Me.lblTotaleSaldoResiduo.Size = New System.Drawing.Size(117, 21)
        Me.lblTotaleSaldoResiduo.TabIndex = 748
        Me.lblTotaleSaldoResiduo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotImportoRateDare
        '
        Me.lblTotImportoRateDare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotImportoRateDare.BackColor = System.Drawing.Color.White
        Me.lblTotImportoRateDare.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotImportoRateDare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotImportoRateDare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotImportoRateDare.Location = New System.Drawing.Point(615, 78)
        Me.lblTotImportoRateDare.Name = "lblTotImportoRateDare"
        Me.lblTotImportoRateDare.Size = New System.Drawing.Size(140, 21)
        Me.lblTotImportoRateDare.TabIndex = 743
        Me.lblTotImportoRateDare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotRateSaldateDare
        '
        Me.lblTotRateSaldateDare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotRateSaldateDare.BackColor = System.Drawing.Color.White
        Me.lblTotRateSaldateDare.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotRateSaldateDare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotRateSaldateDare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotRateSaldateDare.Location = New System.Drawing.Point(368, 78)
        Me.lblTotRateSaldateDare.Name = "lblTotRateSaldateDare"
        Me.lblTotRateSaldateDare.Size = New System.Drawing.Size(117, 21)
        Me.lblTotRateSaldateDare.TabIndex = 742
        Me.lblTotRateSaldateDare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSaldoResiduoDare
        '
        Me.lblSaldoResiduoDare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSaldoResiduoDare.BackColor = System.Drawing.Color.White
        Me.lblSaldoResiduoDare.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSaldoResiduoDare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaldoResiduoDare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSaldoResiduoDare.Location = New System.Drawing.Point(491, 78)
        Me.lblSaldoResiduoDare.Name = "lblSaldoResiduoDare"
        Me.lblSaldoResiduoDare.Size = New System.Drawing.Size(117, 21)
        Me.lblSaldoResiduoDare.TabIndex = 744
        Me.lblSaldoResiduoDare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotImportoRateAvere
        '
        Me.lblTotImportoRateAvere.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotImportoRateAvere.BackColor = System.Drawing.Color.White
        Me.lblTotImportoRateAvere.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotImportoRateAvere.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotImportoRateAvere.ForeColor = System.Drawing.Color.Green
        Me.lblTotImportoRateAvere.Location = New System.Drawing.Point(615, 53)
        Me.lblTotImportoRateAvere.Name = "lblTotImportoRateAvere"
        Me.lblTotImportoRateAvere.Size = New System.Drawing.Size(140, 21)
        Me.lblTotImportoRateAvere.TabIndex = 731
        Me.lblTotImportoRateAvere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotRateSaldateAvere
        '
        Me.lblTotRateSaldateAvere.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotRateSaldateAvere.BackColor = System.Drawing.Color.White
        Me.lblTotRateSaldateAvere.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotRateSaldateAvere.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotRateSaldateAvere.ForeColor = System.Drawing.Color.Green
        Me.lblTotRateSaldateAvere.Location = New System.Drawing.Point(368, 53)
        Me.lblTotRateSaldateAvere.Name = "lblTotRateSaldateAvere"
        Me.lblTotRateSaldateAvere.Size = New System.Drawing.Size(117, 21)
        Me.lblTotRateSaldateAvere.TabIndex = 729
        Me.lblTotRateSaldateAvere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSaldoResiduoAvere
        '
        Me.lblSaldoResiduoAvere.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSaldoResiduoAvere.BackColor = System.Drawing.Color.White
        Me.lblSaldoResiduoAvere.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSaldoResiduoAvere.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaldoResiduoAvere.ForeColor = System.Drawing.Color.Green
        Me.lblSaldoResiduoAvere.Location = New System.Drawing.Point(491, 53)
        Me.lblSaldoResiduoAvere.Name = "lblSaldoResiduoAvere"
        Me.lblSaldoResiduoAvere.Size = New System.Drawing.Size(117, 21)
        Me.lblSaldoResiduoAvere.TabIndex = 733
        Me.lblSaldoResiduoAvere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDPagamento"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDPagamento"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDModPagamento"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDModPagamento"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 90
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 130
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn4.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "TipoDocumento"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Tipo Doc."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "NumeroDocumento"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Num.Doc."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "ImportoRata"
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn7.HeaderText = "Importo Rata"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "DataFattura"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Doc."
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "AccreditoIn"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Accredito In"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 90
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "DescrizionePagamento"
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn10.HeaderText = "Descrizione Pagamento"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "ImportoSaldato"
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn11.HeaderText = "Importo Saldato"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "DataPagamento"
        DataGridViewCellStyle8.Format = "d"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Pagamento"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "ImportoDocumento"
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn13.HeaderText = "Importo Doc."
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "DataScadenzaRata"
        DataGridViewCellStyle10.Format = "d"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Scadenza"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "TipoPagamento"
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = "0"
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn15.HeaderText = "Tipo Pagamento"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "DataVersamentoAssegno"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Versamento Assegno"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "DataVersamentoAssegno"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Versamento Assegno"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.opzDateSaldo)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.opzDateScadenza)
        Me.Panel3.Controls.Add(Me.opzAdOggi)
        Me.Panel3.Controls.Add(Me.lblDate)
        Me.Panel3.Controls.Add(Me.opzDate)
        Me.Panel3.Location = New System.Drawing.Point(5, 176)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(286, 95)
        Me.Panel3.TabIndex = 743
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 15)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Filtra periodo"
        '
        'grpTipoPag
        '
        Me.grpTipoPag.BackColor = System.Drawing.SystemColors.Control
        Me.grpTipoPag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grpTipoPag.Controls.Add(Me.PanAnagrafica)
        Me.grpTipoPag.Controls.Add(Me.Label15)
        Me.grpTipoPag.Controls.Add(Me.opzTuttiDoc)
        Me.grpTipoPag.Controls.Add(Me.opzPagInUscita)
        Me.grpTipoPag.Controls.Add(Me.opzPagInEntrata)
        Me.grpTipoPag.Location = New System.Drawing.Point(5, 5)
        Me.grpTipoPag.Name = "grpTipoPag"
        Me.grpTipoPag.Size = New System.Drawing.Size(286, 167)
        Me.grpTipoPag.TabIndex = 744
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(121, 15)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Filtra tipo pagamento"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lnkAnnullaAccreditoFiltro)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.cmbAccreditoIn)
        Me.Panel1.Controls.Add(Me.opzDaSaldare)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.opzSaldate)
        Me.Panel1.Controls.Add(Me.lnk_AnnullaTipoPagamento)
        Me.Panel1.Controls.Add(Me.opzSaldateENonSaldate)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.cmbTipoPagamento)
        Me.Panel1.Location = New System.Drawing.Point(5, 277)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(286, 135)
        Me.Panel1.TabIndex = 744
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(126, 15)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Filtra stato pagamento"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.opzIncludiAcconti)
        Me.Panel4.Controls.Add(Me.opzEscludiAcconti)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.opzSoloAcconti)
        Me.Panel4.Location = New System.Drawing.Point(5, 416)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(286, 90)
        Me.Panel4.TabIndex = 745
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 15)
        Me.Label13.TabIndex = 745
        Me.Label13.Text = "Filtra acconti"
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.SystemColors.Control
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label16)
        Me.Panel8.Controls.Add(Me.cmbOrdinaPer)
        Me.Panel8.Location = New System.Drawing.Point(5, 574)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(286, 62)
        Me.Panel8.TabIndex = 747
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(1, -1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(116, 15)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Ordinamento ricerca"
        '
        'SituazionePagamenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1084, 641)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.grpTipoPag)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.panAgenti)
        Me.Controls.Add(Me.dgPagamenti)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "SituazionePagamenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scadenze Pagamenti"
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgPagamenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panAgenti.ResumeLayout(False)
        Me.panAgenti.PerformLayout()
        Me.PanAnagrafica.ResumeLayout(False)
        Me.PanAnagrafica.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PanInfoSelezionati.ResumeLayout(False)
        Me.PanInfoSelezionati.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.grpTipoPag.ResumeLayout(False)
        Me.grpTipoPag.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
