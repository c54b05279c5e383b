Partial Class FrmSituazioneAssegni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSituazioneAssegni))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.btnApriDoc = New System.Windows.Forms.Button()
        Me.btnStatoPagamento = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.dgPagamenti = New System.Windows.Forms.DataGridView()
        Me.PanAnagrafica = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.btnClienti = New System.Windows.Forms.Button()
        Me.lblNominativo = New System.Windows.Forms.Label()
        Me.txtIDAnagr = New System.Windows.Forms.TextBox()
        Me.opzClienti_Fornitori = New System.Windows.Forms.RadioButton()
        Me.opzCliente = New System.Windows.Forms.RadioButton()
        Me.opzFornitore = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbTipoPagamento = New System.Windows.Forms.ComboBox()
        Me.opzTutti = New System.Windows.Forms.RadioButton()
        Me.opzDaIncassare = New System.Windows.Forms.RadioButton()
        Me.opzIncassati = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.opzDateVersamentoAssegni = New System.Windows.Forms.RadioButton()
        Me.opzDateSaldo = New System.Windows.Forms.RadioButton()
        Me.opzDateScadenza = New System.Windows.Forms.RadioButton()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.cmbOrdinaPer = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTotaleImporto = New System.Windows.Forms.Label()
        Me.lblTotaleSaldoResiduo = New System.Windows.Forms.Label()
        Me.lblTotImportoAssegniDare = New System.Windows.Forms.Label()
        Me.lblTotAssegniIncassatiDare = New System.Windows.Forms.Label()
        Me.lblAssegniDaIncassareDare = New System.Windows.Forms.Label()
        Me.lblTotImportoAssegniAvere = New System.Windows.Forms.Label()
        Me.lblTotAssegniIncassatiAvere = New System.Windows.Forms.Label()
        Me.lblAssegniDaIncassareAvere = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.grpTIpoNominativo = New System.Windows.Forms.Panel()
        Me.grp_StatoPagamento = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkRaggruppa = New System.Windows.Forms.RadioButton()
        Me.chkVisAll = New System.Windows.Forms.RadioButton()
        Me.ncol_DescrizioneDoc = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.ColAssegnoIncassato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ncol_Acconto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ncol_Saldato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ncol_Entrata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ncol_Uscita = New System.Windows.Forms.DataGridViewCheckBoxColumn()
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
        Me.ColDataVersamentoAssegno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDettPagamenti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_nominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_IDPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_IDModPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_NumeroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_ImportoRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_DescrizionePagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_ImportoSaldato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_DataFattura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_ImportoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_DataPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_DataScadenzaRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_TipoPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_AccreditoIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAddChild = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2.SuspendLayout()
        CType(Me.dgPagamenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanAnagrafica.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.grpTIpoNominativo.SuspendLayout()
        Me.grp_StatoPagamento.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnChiudi)
        Me.Panel2.Controls.Add(Me.btnApriDoc)
        Me.Panel2.Controls.Add(Me.btnStatoPagamento)
        Me.Panel2.Controls.Add(Me.btnElimina)
        Me.Panel2.Controls.Add(Me.btnStampa)
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(295, 562)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(685, 44)
        Me.Panel2.TabIndex = 483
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
        Me.btnChiudi.Image = Global.GalsaNor.My.Resources.Resources.win10_exit_32px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(569, 4)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(109, 36)
        Me.btnChiudi.TabIndex = 773
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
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
        Me.btnApriDoc.Image = Global.GalsaNor.My.Resources.Resources.w10_viewallegato32
        Me.btnApriDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApriDoc.Location = New System.Drawing.Point(133, 4)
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
        Me.btnStatoPagamento.Image = Global.GalsaNor.My.Resources.Resources.w10_payment_history_32px
        Me.btnStatoPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStatoPagamento.Location = New System.Drawing.Point(242, 4)
        Me.btnStatoPagamento.Name = "btnStatoPagamento"
        Me.btnStatoPagamento.Size = New System.Drawing.Size(109, 36)
        Me.btnStatoPagamento.TabIndex = 492
        Me.btnStatoPagamento.Text = "Stato" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pagamento"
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
        Me.btnElimina.Image = Global.GalsaNor.My.Resources.Resources.w10_trash_32px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(351, 4)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(109, 36)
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
        Me.btnStampa.Image = Global.GalsaNor.My.Resources.Resources.w10_print_32px
        Me.btnStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampa.Location = New System.Drawing.Point(460, 4)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(109, 36)
        Me.btnStampa.TabIndex = 485
        Me.btnStampa.Text = "Stampa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Elenco"
        Me.btnStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampa.UseVisualStyleBackColor = False
        '
        'dgPagamenti
        '
        Me.dgPagamenti.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgPagamenti.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgPagamenti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgPagamenti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPagamenti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgPagamenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPagamenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColDataVersamentoAssegno, Me.ncol_DescrizioneDoc, Me.colDettPagamenti, Me.col_nominativo, Me.ncol_IDPagamento, Me.ncol_IDModPagamento, Me.ncol_IDAnagrafica, Me.ncol_IDDocumento, Me.ncol_TipoDocumento, Me.ncol_NumeroDocumento, Me.ncol_ImportoRata, Me.ncol_DescrizionePagamento, Me.ncol_ImportoSaldato, Me.ColAssegnoIncassato, Me.ncol_Acconto, Me.ncol_Saldato, Me.ncol_Entrata, Me.ncol_Uscita, Me.ncol_DataFattura, Me.ncol_ImportoDocumento, Me.ncol_DataPagamento, Me.ncol_DataScadenzaRata, Me.ncol_TipoPagamento, Me.ncol_AccreditoIn, Me.colAddChild})
        Me.dgPagamenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgPagamenti.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgPagamenti.Location = New System.Drawing.Point(296, 3)
        Me.dgPagamenti.Name = "dgPagamenti"
        Me.dgPagamenti.ReadOnly = True
        Me.dgPagamenti.RowHeadersVisible = False
        Me.dgPagamenti.RowHeadersWidth = 4
        Me.dgPagamenti.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgPagamenti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgPagamenti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgPagamenti.RowTemplate.Height = 20
        Me.dgPagamenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPagamenti.Size = New System.Drawing.Size(685, 452)
        Me.dgPagamenti.TabIndex = 66
        '
        'PanAnagrafica
        '
        Me.PanAnagrafica.Controls.Add(Me.LinkLabel1)
        Me.PanAnagrafica.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.PanAnagrafica.Controls.Add(Me.txtCercaXNominativo)
        Me.PanAnagrafica.Controls.Add(Me.btnClienti)
        Me.PanAnagrafica.Controls.Add(Me.lblNominativo)
        Me.PanAnagrafica.Location = New System.Drawing.Point(0, 59)
        Me.PanAnagrafica.Name = "PanAnagrafica"
        Me.PanAnagrafica.Size = New System.Drawing.Size(281, 54)
        Me.PanAnagrafica.TabIndex = 573
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(171, 7)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(76, 13)
        Me.LinkLabel1.TabIndex = 732
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Rimuovi filtro"
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.White
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(229, 23)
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
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(3, 23)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(245, 22)
        Me.txtCercaXNominativo.TabIndex = 711
        '
        'btnClienti
        '
        Me.btnClienti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClienti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClienti.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnClienti.Location = New System.Drawing.Point(250, 20)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(30, 30)
        Me.btnClienti.TabIndex = 548
        Me.btnClienti.UseVisualStyleBackColor = False
        '
        'lblNominativo
        '
        Me.lblNominativo.AutoSize = True
        Me.lblNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNominativo.ForeColor = System.Drawing.Color.Black
        Me.lblNominativo.Location = New System.Drawing.Point(7, 5)
        Me.lblNominativo.Name = "lblNominativo"
        Me.lblNominativo.Size = New System.Drawing.Size(66, 13)
        Me.lblNominativo.TabIndex = 561
        Me.lblNominativo.Text = "Nominativo"
        '
        'txtIDAnagr
        '
        Me.txtIDAnagr.Location = New System.Drawing.Point(234, 4)
        Me.txtIDAnagr.Name = "txtIDAnagr"
        Me.txtIDAnagr.Size = New System.Drawing.Size(27, 22)
        Me.txtIDAnagr.TabIndex = 564
        Me.txtIDAnagr.Visible = False
        '
        'opzClienti_Fornitori
        '
        Me.opzClienti_Fornitori.AutoSize = True
        Me.opzClienti_Fornitori.BackColor = System.Drawing.Color.Transparent
        Me.opzClienti_Fornitori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzClienti_Fornitori.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzClienti_Fornitori.ForeColor = System.Drawing.Color.Black
        Me.opzClienti_Fornitori.Location = New System.Drawing.Point(200, 32)
        Me.opzClienti_Fornitori.Name = "opzClienti_Fornitori"
        Me.opzClienti_Fornitori.Size = New System.Drawing.Size(46, 17)
        Me.opzClienti_Fornitori.TabIndex = 572
        Me.opzClienti_Fornitori.Text = "Tutti"
        Me.opzClienti_Fornitori.UseVisualStyleBackColor = False
        '
        'opzCliente
        '
        Me.opzCliente.AutoSize = True
        Me.opzCliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzCliente.Checked = True
        Me.opzCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCliente.ForeColor = System.Drawing.Color.White
        Me.opzCliente.Location = New System.Drawing.Point(6, 32)
        Me.opzCliente.Name = "opzCliente"
        Me.opzCliente.Size = New System.Drawing.Size(57, 17)
        Me.opzCliente.TabIndex = 570
        Me.opzCliente.TabStop = True
        Me.opzCliente.Text = "Cliente"
        Me.opzCliente.UseVisualStyleBackColor = False
        '
        'opzFornitore
        '
        Me.opzFornitore.AutoSize = True
        Me.opzFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFornitore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzFornitore.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzFornitore.Location = New System.Drawing.Point(102, 32)
        Me.opzFornitore.Name = "opzFornitore"
        Me.opzFornitore.Size = New System.Drawing.Size(66, 17)
        Me.opzFornitore.TabIndex = 569
        Me.opzFornitore.Text = "Fornitore"
        Me.opzFornitore.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(3, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 13)
        Me.Label7.TabIndex = 724
        Me.Label7.Text = "Tipologia Assegni"
        '
        'cmbTipoPagamento
        '
        Me.cmbTipoPagamento.BackColor = System.Drawing.Color.Yellow
        Me.cmbTipoPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoPagamento.FormattingEnabled = True
        Me.cmbTipoPagamento.Items.AddRange(New Object() {"Mostra Tutto", "Assegno", "Assegno circolare"})
        Me.cmbTipoPagamento.Location = New System.Drawing.Point(3, 52)
        Me.cmbTipoPagamento.Name = "cmbTipoPagamento"
        Me.cmbTipoPagamento.Size = New System.Drawing.Size(248, 21)
        Me.cmbTipoPagamento.TabIndex = 569
        '
        'opzTutti
        '
        Me.opzTutti.AutoSize = True
        Me.opzTutti.BackColor = System.Drawing.Color.Transparent
        Me.opzTutti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTutti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzTutti.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzTutti.Location = New System.Drawing.Point(209, 90)
        Me.opzTutti.Name = "opzTutti"
        Me.opzTutti.Size = New System.Drawing.Size(49, 17)
        Me.opzTutti.TabIndex = 568
        Me.opzTutti.Text = "Tutti"
        Me.opzTutti.UseVisualStyleBackColor = False
        '
        'opzDaIncassare
        '
        Me.opzDaIncassare.AutoSize = True
        Me.opzDaIncassare.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzDaIncassare.Checked = True
        Me.opzDaIncassare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDaIncassare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDaIncassare.ForeColor = System.Drawing.Color.White
        Me.opzDaIncassare.Location = New System.Drawing.Point(6, 90)
        Me.opzDaIncassare.Name = "opzDaIncassare"
        Me.opzDaIncassare.Size = New System.Drawing.Size(89, 17)
        Me.opzDaIncassare.TabIndex = 566
        Me.opzDaIncassare.TabStop = True
        Me.opzDaIncassare.Text = "Da Incassare"
        Me.opzDaIncassare.UseVisualStyleBackColor = False
        '
        'opzIncassati
        '
        Me.opzIncassati.AutoSize = True
        Me.opzIncassati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzIncassati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzIncassati.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzIncassati.Location = New System.Drawing.Point(116, 90)
        Me.opzIncassati.Name = "opzIncassati"
        Me.opzIncassati.Size = New System.Drawing.Size(69, 17)
        Me.opzIncassati.TabIndex = 567
        Me.opzIncassati.Text = "Incassati"
        Me.opzIncassati.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Yellow
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 154)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(258, 18)
        Me.Label1.TabIndex = 577
        Me.Label1.Text = "Periodo selezionato:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Visible = False
        '
        'opzDateVersamentoAssegni
        '
        Me.opzDateVersamentoAssegni.AutoSize = True
        Me.opzDateVersamentoAssegni.BackColor = System.Drawing.Color.Transparent
        Me.opzDateVersamentoAssegni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDateVersamentoAssegni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDateVersamentoAssegni.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzDateVersamentoAssegni.Location = New System.Drawing.Point(6, 61)
        Me.opzDateVersamentoAssegni.Name = "opzDateVersamentoAssegni"
        Me.opzDateVersamentoAssegni.Size = New System.Drawing.Size(145, 17)
        Me.opzDateVersamentoAssegni.TabIndex = 2
        Me.opzDateVersamentoAssegni.Text = "Date versamento assegni"
        Me.opzDateVersamentoAssegni.UseVisualStyleBackColor = False
        '
        'opzDateSaldo
        '
        Me.opzDateSaldo.AutoSize = True
        Me.opzDateSaldo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDateSaldo.Enabled = False
        Me.opzDateSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDateSaldo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzDateSaldo.Location = New System.Drawing.Point(6, 86)
        Me.opzDateSaldo.Name = "opzDateSaldo"
        Me.opzDateSaldo.Size = New System.Drawing.Size(105, 17)
        Me.opzDateSaldo.TabIndex = 3
        Me.opzDateSaldo.Text = "Date Pagamento"
        Me.opzDateSaldo.UseVisualStyleBackColor = True
        '
        'opzDateScadenza
        '
        Me.opzDateScadenza.AutoSize = True
        Me.opzDateScadenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDateScadenza.Enabled = False
        Me.opzDateScadenza.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDateScadenza.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzDateScadenza.Location = New System.Drawing.Point(6, 111)
        Me.opzDateScadenza.Name = "opzDateScadenza"
        Me.opzDateScadenza.Size = New System.Drawing.Size(99, 17)
        Me.opzDateScadenza.TabIndex = 4
        Me.opzDateScadenza.Text = "Date Scadenza"
        Me.opzDateScadenza.UseVisualStyleBackColor = True
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Yellow
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDate.Location = New System.Drawing.Point(3, 172)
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
        Me.opzAdOggi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAdOggi.ForeColor = System.Drawing.Color.White
        Me.opzAdOggi.Location = New System.Drawing.Point(6, 36)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(63, 17)
        Me.opzAdOggi.TabIndex = 1
        Me.opzAdOggi.TabStop = True
        Me.opzAdOggi.Text = "Ad Oggi"
        Me.opzAdOggi.UseVisualStyleBackColor = False
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDate.Enabled = False
        Me.opzDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzDate.Location = New System.Drawing.Point(6, 136)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(106, 17)
        Me.opzDate.TabIndex = 5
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
        Me.cmbOrdinaPer.Items.AddRange(New Object() {"Data Versamento Assegni (decrescente)", "Data Versamento Assegni (crescente)"})
        Me.cmbOrdinaPer.Location = New System.Drawing.Point(4, 32)
        Me.cmbOrdinaPer.Name = "cmbOrdinaPer"
        Me.cmbOrdinaPer.Size = New System.Drawing.Size(248, 21)
        Me.cmbOrdinaPer.TabIndex = 722
        Me.cmbOrdinaPer.ValueMember = "IDMagazzino"
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.lblTotaleImporto)
        Me.Panel5.Controls.Add(Me.lblTotaleSaldoResiduo)
        Me.Panel5.Controls.Add(Me.lblTotImportoAssegniDare)
        Me.Panel5.Controls.Add(Me.lblTotAssegniIncassatiDare)
        Me.Panel5.Controls.Add(Me.lblAssegniDaIncassareDare)
        Me.Panel5.Controls.Add(Me.lblTotImportoAssegniAvere)
        Me.Panel5.Controls.Add(Me.lblTotAssegniIncassatiAvere)
        Me.Panel5.Controls.Add(Me.lblAssegniDaIncassareAvere)
        Me.Panel5.Location = New System.Drawing.Point(295, 461)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(685, 101)
        Me.Panel5.TabIndex = 741
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(242, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 20)
        Me.Label5.TabIndex = 772
        Me.Label5.Text = "Dare"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(235, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 20)
        Me.Label4.TabIndex = 771
        Me.Label4.Text = "Avere"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(539, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 13)
        Me.Label10.TabIndex = 769
        Me.Label10.Text = " Tot. Importo assegni"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(292, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 768
        Me.Label12.Text = "Saldato"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(414, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 770
        Me.Label3.Text = "Residuo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(350, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 767
        Me.Label6.Text = "Totale"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotaleImporto
        '
        Me.lblTotaleImporto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotaleImporto.BackColor = System.Drawing.Color.White
        Me.lblTotaleImporto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotaleImporto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotaleImporto.ForeColor = System.Drawing.Color.Black
        Me.lblTotaleImporto.Location = New System.Drawing.Point(536, 70)
        Me.lblTotaleImporto.Name = "lblTotaleImporto"
        Me.lblTotaleImporto.Size = New System.Drawing.Size(129, 21)
        Me.lblTotaleImporto.TabIndex = 757
        Me.lblTotaleImporto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotaleSaldoResiduo
        '
        Me.lblTotaleSaldoResiduo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotaleSaldoResiduo.BackColor = System.Drawing.Color.White
        Me.lblTotaleSaldoResiduo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotaleSaldoResiduo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotaleSaldoResiduo.ForeColor = System.Drawing.Color.Black
        Me.lblTotaleSaldoResiduo.Location = New System.Drawing.Point(411, 70)
        Me.lblTotaleSaldoResiduo.Name = "lblTotaleSaldoResiduo"
        Me.lblTotaleSaldoResiduo.Size = New System.Drawing.Size(117, 21)
        Me.lblTotaleSaldoResiduo.TabIndex = 755
        Me.lblTotaleSaldoResiduo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotImportoAssegniDare
        '
        Me.lblTotImportoAssegniDare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotImportoAssegniDare.BackColor = System.Drawing.Color.White
        Me.lblTotImportoAssegniDare.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotImportoAssegniDare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotImportoAssegniDare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotImportoAssegniDare.Location = New System.Drawing.Point(536, 44)
        Me.lblTotImportoAssegniDare.Name = "lblTotImportoAssegniDare"
        Me.lblTotImportoAssegniDare.Size = New System.Drawing.Size(129, 21)
        Me.lblTotImportoAssegniDare.TabIndex = 743
        Me.lblTotImportoAssegniDare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotAssegniIncassatiDare
        '
        Me.lblTotAssegniIncassatiDare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotAssegniIncassatiDare.BackColor = System.Drawing.Color.White
        Me.lblTotAssegniIncassatiDare.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotAssegniIncassatiDare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotAssegniIncassatiDare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotAssegniIncassatiDare.Location = New System.Drawing.Point(290, 44)
        Me.lblTotAssegniIncassatiDare.Name = "lblTotAssegniIncassatiDare"
        Me.lblTotAssegniIncassatiDare.Size = New System.Drawing.Size(117, 21)
        Me.lblTotAssegniIncassatiDare.TabIndex = 742
        Me.lblTotAssegniIncassatiDare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAssegniDaIncassareDare
        '
        Me.lblAssegniDaIncassareDare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAssegniDaIncassareDare.BackColor = System.Drawing.Color.White
        Me.lblAssegniDaIncassareDare.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAssegniDaIncassareDare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssegniDaIncassareDare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblAssegniDaIncassareDare.Location = New System.Drawing.Point(411, 44)
        Me.lblAssegniDaIncassareDare.Name = "lblAssegniDaIncassareDare"
        Me.lblAssegniDaIncassareDare.Size = New System.Drawing.Size(117, 21)
        Me.lblAssegniDaIncassareDare.TabIndex = 744
        Me.lblAssegniDaIncassareDare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotImportoAssegniAvere
        '
        Me.lblTotImportoAssegniAvere.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotImportoAssegniAvere.BackColor = System.Drawing.Color.White
        Me.lblTotImportoAssegniAvere.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotImportoAssegniAvere.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotImportoAssegniAvere.ForeColor = System.Drawing.Color.Green
        Me.lblTotImportoAssegniAvere.Location = New System.Drawing.Point(536, 19)
        Me.lblTotImportoAssegniAvere.Name = "lblTotImportoAssegniAvere"
        Me.lblTotImportoAssegniAvere.Size = New System.Drawing.Size(129, 21)
        Me.lblTotImportoAssegniAvere.TabIndex = 731
        Me.lblTotImportoAssegniAvere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotAssegniIncassatiAvere
        '
        Me.lblTotAssegniIncassatiAvere.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotAssegniIncassatiAvere.BackColor = System.Drawing.Color.White
        Me.lblTotAssegniIncassatiAvere.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotAssegniIncassatiAvere.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotAssegniIncassatiAvere.ForeColor = System.Drawing.Color.Green
        Me.lblTotAssegniIncassatiAvere.Location = New System.Drawing.Point(290, 19)
        Me.lblTotAssegniIncassatiAvere.Name = "lblTotAssegniIncassatiAvere"
        Me.lblTotAssegniIncassatiAvere.Size = New System.Drawing.Size(117, 21)
        Me.lblTotAssegniIncassatiAvere.TabIndex = 729
        Me.lblTotAssegniIncassatiAvere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAssegniDaIncassareAvere
        '
        Me.lblAssegniDaIncassareAvere.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAssegniDaIncassareAvere.BackColor = System.Drawing.Color.White
        Me.lblAssegniDaIncassareAvere.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAssegniDaIncassareAvere.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssegniDaIncassareAvere.ForeColor = System.Drawing.Color.Green
        Me.lblAssegniDaIncassareAvere.Location = New System.Drawing.Point(411, 19)
        Me.lblAssegniDaIncassareAvere.Name = "lblAssegniDaIncassareAvere"
        Me.lblAssegniDaIncassareAvere.Size = New System.Drawing.Size(117, 21)
        Me.lblAssegniDaIncassareAvere.TabIndex = 733
        Me.lblAssegniDaIncassareAvere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.lblDate)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.opzDateVersamentoAssegni)
        Me.Panel3.Controls.Add(Me.opzAdOggi)
        Me.Panel3.Controls.Add(Me.opzDateSaldo)
        Me.Panel3.Controls.Add(Me.opzDate)
        Me.Panel3.Controls.Add(Me.opzDateScadenza)
        Me.Panel3.Location = New System.Drawing.Point(6, 91)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(286, 195)
        Me.Panel3.TabIndex = 742
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 15)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Filtra periodo"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(194, 15)
        Me.Label13.TabIndex = 743
        Me.Label13.Text = "Filtra per Rag. Sociale / Nominativo"
        '
        'grpTIpoNominativo
        '
        Me.grpTIpoNominativo.BackColor = System.Drawing.SystemColors.Control
        Me.grpTIpoNominativo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grpTIpoNominativo.Controls.Add(Me.opzClienti_Fornitori)
        Me.grpTIpoNominativo.Controls.Add(Me.Label13)
        Me.grpTIpoNominativo.Controls.Add(Me.PanAnagrafica)
        Me.grpTIpoNominativo.Controls.Add(Me.txtIDAnagr)
        Me.grpTIpoNominativo.Controls.Add(Me.opzCliente)
        Me.grpTIpoNominativo.Controls.Add(Me.opzFornitore)
        Me.grpTIpoNominativo.Location = New System.Drawing.Point(6, 293)
        Me.grpTIpoNominativo.Name = "grpTIpoNominativo"
        Me.grpTIpoNominativo.Size = New System.Drawing.Size(286, 118)
        Me.grpTIpoNominativo.TabIndex = 744
        '
        'grp_StatoPagamento
        '
        Me.grp_StatoPagamento.BackColor = System.Drawing.SystemColors.Control
        Me.grp_StatoPagamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grp_StatoPagamento.Controls.Add(Me.Label7)
        Me.grp_StatoPagamento.Controls.Add(Me.Label14)
        Me.grp_StatoPagamento.Controls.Add(Me.cmbTipoPagamento)
        Me.grp_StatoPagamento.Controls.Add(Me.opzTutti)
        Me.grp_StatoPagamento.Controls.Add(Me.opzIncassati)
        Me.grp_StatoPagamento.Controls.Add(Me.opzDaIncassare)
        Me.grp_StatoPagamento.Location = New System.Drawing.Point(6, 418)
        Me.grp_StatoPagamento.Name = "grp_StatoPagamento"
        Me.grp_StatoPagamento.Size = New System.Drawing.Size(286, 117)
        Me.grp_StatoPagamento.TabIndex = 745
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(141, 15)
        Me.Label14.TabIndex = 734
        Me.Label14.Text = "Stato pagamento assegni"
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.SystemColors.Control
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label15)
        Me.Panel8.Controls.Add(Me.cmbOrdinaPer)
        Me.Panel8.Location = New System.Drawing.Point(6, 543)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(286, 63)
        Me.Panel8.TabIndex = 746
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(116, 15)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Ordinamento ricerca"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.chkVisAll)
        Me.Panel1.Controls.Add(Me.chkRaggruppa)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(6, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(286, 81)
        Me.Panel1.TabIndex = 747
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Tipologia filtro"
        '
        'chkRaggruppa
        '
        Me.chkRaggruppa.AutoSize = True
        Me.chkRaggruppa.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.chkRaggruppa.Checked = True
        Me.chkRaggruppa.ForeColor = System.Drawing.Color.White
        Me.chkRaggruppa.Location = New System.Drawing.Point(6, 30)
        Me.chkRaggruppa.Name = "chkRaggruppa"
        Me.chkRaggruppa.Size = New System.Drawing.Size(191, 17)
        Me.chkRaggruppa.TabIndex = 2
        Me.chkRaggruppa.TabStop = True
        Me.chkRaggruppa.Text = "Raggruppa per data versamento"
        Me.chkRaggruppa.UseVisualStyleBackColor = False
        '
        'chkVisAll
        '
        Me.chkVisAll.AutoSize = True
        Me.chkVisAll.Location = New System.Drawing.Point(6, 53)
        Me.chkVisAll.Name = "chkVisAll"
        Me.chkVisAll.Size = New System.Drawing.Size(158, 17)
        Me.chkVisAll.TabIndex = 2
        Me.chkVisAll.Text = "Visualizza tutti gli assegni"
        Me.chkVisAll.UseVisualStyleBackColor = True
        '
        'ncol_DescrizioneDoc
        '
        Me.ncol_DescrizioneDoc.DataPropertyName = "DescrizioneDoc"
        Me.ncol_DescrizioneDoc.HeaderText = "Descrizione Doc."
        Me.ncol_DescrizioneDoc.Name = "ncol_DescrizioneDoc"
        Me.ncol_DescrizioneDoc.ReadOnly = True
        Me.ncol_DescrizioneDoc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ncol_DescrizioneDoc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ncol_DescrizioneDoc.Width = 350
        '
        'ColAssegnoIncassato
        '
        Me.ColAssegnoIncassato.DataPropertyName = "AssegnoIncassato"
        Me.ColAssegnoIncassato.HeaderText = "Assegno Incassato"
        Me.ColAssegnoIncassato.Name = "ColAssegnoIncassato"
        Me.ColAssegnoIncassato.ReadOnly = True
        '
        'ncol_Acconto
        '
        Me.ncol_Acconto.DataPropertyName = "Acconto"
        Me.ncol_Acconto.HeaderText = "Acconto"
        Me.ncol_Acconto.Name = "ncol_Acconto"
        Me.ncol_Acconto.ReadOnly = True
        Me.ncol_Acconto.Visible = False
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
        Me.ncol_Saldato.Visible = False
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
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDPagamento"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDPagamento"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDModPagamento"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDModPagamento"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn4.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "TipoDocumento"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Tipo Doc."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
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
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn7.HeaderText = "Importo Rata"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "DataFattura"
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Doc."
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "AccreditoIn"
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn9.HeaderText = "Accredito In"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 90
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "DescrizionePagamento"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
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
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn11.HeaderText = "Importo Saldato"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "DataPagamento"
        DataGridViewCellStyle9.Format = "d"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Pagamento"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "ImportoDocumento"
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn13.HeaderText = "Importo Doc."
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "DataScadenzaRata"
        DataGridViewCellStyle11.Format = "d"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Scadenza"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "TipoPagamento"
        DataGridViewCellStyle12.Format = "d"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn15.HeaderText = "Tipo Pagamento"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "DataVersamentoAssegno"
        DataGridViewCellStyle13.Format = "d"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Versamento Assegno"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 90
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "AccreditoIn"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Accredito In"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 90
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "AccreditoIn"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Accredito In"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 90
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "AddChild"
        Me.DataGridViewTextBoxColumn19.HeaderText = "colAddChild"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'ColDataVersamentoAssegno
        '
        Me.ColDataVersamentoAssegno.DataPropertyName = "DataVersamentoAssegno"
        Me.ColDataVersamentoAssegno.HeaderText = "Data Versamento Assegno"
        Me.ColDataVersamentoAssegno.Name = "ColDataVersamentoAssegno"
        Me.ColDataVersamentoAssegno.ReadOnly = True
        Me.ColDataVersamentoAssegno.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColDataVersamentoAssegno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colDettPagamenti
        '
        Me.colDettPagamenti.DataPropertyName = "DettPagamenti"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle14.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.colDettPagamenti.DefaultCellStyle = DataGridViewCellStyle14
        Me.colDettPagamenti.HeaderText = "Dettagli"
        Me.colDettPagamenti.MinimumWidth = 60
        Me.colDettPagamenti.Name = "colDettPagamenti"
        Me.colDettPagamenti.ReadOnly = True
        Me.colDettPagamenti.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDettPagamenti.Visible = False
        Me.colDettPagamenti.Width = 60
        '
        'col_nominativo
        '
        Me.col_nominativo.DataPropertyName = "RagSociale_Nominativo"
        Me.col_nominativo.HeaderText = "Nominativo"
        Me.col_nominativo.Name = "col_nominativo"
        Me.col_nominativo.ReadOnly = True
        Me.col_nominativo.Visible = False
        Me.col_nominativo.Width = 300
        '
        'ncol_IDPagamento
        '
        Me.ncol_IDPagamento.DataPropertyName = "IDPagamento"
        Me.ncol_IDPagamento.HeaderText = "IDPagamento"
        Me.ncol_IDPagamento.Name = "ncol_IDPagamento"
        Me.ncol_IDPagamento.ReadOnly = True
        Me.ncol_IDPagamento.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ncol_IDPagamento.Visible = False
        Me.ncol_IDPagamento.Width = 50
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
        'ncol_NumeroDocumento
        '
        Me.ncol_NumeroDocumento.DataPropertyName = "NumeroDocumento"
        Me.ncol_NumeroDocumento.HeaderText = "Num.Doc."
        Me.ncol_NumeroDocumento.Name = "ncol_NumeroDocumento"
        Me.ncol_NumeroDocumento.ReadOnly = True
        Me.ncol_NumeroDocumento.Visible = False
        Me.ncol_NumeroDocumento.Width = 80
        '
        'ncol_ImportoRata
        '
        Me.ncol_ImportoRata.DataPropertyName = "ImportoRata"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = "0"
        Me.ncol_ImportoRata.DefaultCellStyle = DataGridViewCellStyle15
        Me.ncol_ImportoRata.HeaderText = "Importo Assegno"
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
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = "0"
        Me.ncol_ImportoSaldato.DefaultCellStyle = DataGridViewCellStyle16
        Me.ncol_ImportoSaldato.HeaderText = "Importo Saldato"
        Me.ncol_ImportoSaldato.Name = "ncol_ImportoSaldato"
        Me.ncol_ImportoSaldato.ReadOnly = True
        Me.ncol_ImportoSaldato.Visible = False
        Me.ncol_ImportoSaldato.Width = 80
        '
        'ncol_DataFattura
        '
        Me.ncol_DataFattura.DataPropertyName = "DataFattura"
        Me.ncol_DataFattura.HeaderText = "Data Doc."
        Me.ncol_DataFattura.Name = "ncol_DataFattura"
        Me.ncol_DataFattura.ReadOnly = True
        Me.ncol_DataFattura.Width = 80
        '
        'ncol_ImportoDocumento
        '
        Me.ncol_ImportoDocumento.DataPropertyName = "ImportoDocumento"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = "0"
        Me.ncol_ImportoDocumento.DefaultCellStyle = DataGridViewCellStyle17
        Me.ncol_ImportoDocumento.HeaderText = "Importo Doc."
        Me.ncol_ImportoDocumento.Name = "ncol_ImportoDocumento"
        Me.ncol_ImportoDocumento.ReadOnly = True
        Me.ncol_ImportoDocumento.Width = 80
        '
        'ncol_DataPagamento
        '
        Me.ncol_DataPagamento.DataPropertyName = "DataPagamento"
        DataGridViewCellStyle18.Format = "d"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.ncol_DataPagamento.DefaultCellStyle = DataGridViewCellStyle18
        Me.ncol_DataPagamento.HeaderText = "Data Pagamento"
        Me.ncol_DataPagamento.Name = "ncol_DataPagamento"
        Me.ncol_DataPagamento.ReadOnly = True
        Me.ncol_DataPagamento.Visible = False
        Me.ncol_DataPagamento.Width = 80
        '
        'ncol_DataScadenzaRata
        '
        Me.ncol_DataScadenzaRata.DataPropertyName = "DataScadenzaRata"
        DataGridViewCellStyle19.Format = "d"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.ncol_DataScadenzaRata.DefaultCellStyle = DataGridViewCellStyle19
        Me.ncol_DataScadenzaRata.HeaderText = "Data Scadenza"
        Me.ncol_DataScadenzaRata.Name = "ncol_DataScadenzaRata"
        Me.ncol_DataScadenzaRata.ReadOnly = True
        Me.ncol_DataScadenzaRata.Visible = False
        Me.ncol_DataScadenzaRata.Width = 80
        '
        'ncol_TipoPagamento
        '
        Me.ncol_TipoPagamento.DataPropertyName = "TipoPagamento"
        Me.ncol_TipoPagamento.HeaderText = "Tipo Pagamento"
        Me.ncol_TipoPagamento.Name = "ncol_TipoPagamento"
        Me.ncol_TipoPagamento.ReadOnly = True
        '
        'ncol_AccreditoIn
        '
        Me.ncol_AccreditoIn.DataPropertyName = "AccreditoIn"
        Me.ncol_AccreditoIn.HeaderText = "Accredito In"
        Me.ncol_AccreditoIn.Name = "ncol_AccreditoIn"
        Me.ncol_AccreditoIn.ReadOnly = True
        Me.ncol_AccreditoIn.Width = 90
        '
        'colAddChild
        '
        Me.colAddChild.DataPropertyName = "AddChild"
        Me.colAddChild.HeaderText = "colAddChild"
        Me.colAddChild.Name = "colAddChild"
        Me.colAddChild.ReadOnly = True
        Me.colAddChild.Visible = False
        '
        'FrmSituazioneAssegni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(984, 611)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.grp_StatoPagamento)
        Me.Controls.Add(Me.grpTIpoNominativo)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.dgPagamenti)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "FrmSituazioneAssegni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione pagamenti con assegni"
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgPagamenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanAnagrafica.ResumeLayout(False)
        Me.PanAnagrafica.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.grpTIpoNominativo.ResumeLayout(False)
        Me.grpTIpoNominativo.PerformLayout()
        Me.grp_StatoPagamento.ResumeLayout(False)
        Me.grp_StatoPagamento.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
