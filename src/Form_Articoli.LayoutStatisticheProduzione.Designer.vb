Partial Class Form_Articoli
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()


        Dim DataGridViewCellStyle108 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle109 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle110 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle111 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle112 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle113 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle114 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle115 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle116 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle117 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle118 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle119 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle120 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle121 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle122 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle123 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle124 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle125 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle126 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'txtIDcontoAcq
        '
        Me.txtIDcontoAcq.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDcontoAcq.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDcontoAcq.Location = New System.Drawing.Point(730, 100)
        Me.txtIDcontoAcq.MaxLength = 3276700
        Me.txtIDcontoAcq.Name = "txtIDcontoAcq"
        Me.txtIDcontoAcq.ReadOnly = True
        Me.txtIDcontoAcq.Size = New System.Drawing.Size(81, 22)
        Me.txtIDcontoAcq.TabIndex = 20
        Me.txtIDcontoAcq.Visible = False
        '
        'txtIDContoVendita
        '
        Me.txtIDContoVendita.AcceptsReturn = True
        Me.txtIDContoVendita.AcceptsTab = True
        Me.txtIDContoVendita.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIDContoVendita.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDContoVendita.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDContoVendita.Location = New System.Drawing.Point(730, 41)
        Me.txtIDContoVendita.MaxLength = 3276700
        Me.txtIDContoVendita.Name = "txtIDContoVendita"
        Me.txtIDContoVendita.ReadOnly = True
        Me.txtIDContoVendita.Size = New System.Drawing.Size(81, 22)
        Me.txtIDContoVendita.TabIndex = 11
        Me.txtIDContoVendita.Visible = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(826, 24)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(104, 13)
        Me.Label57.TabIndex = 12
        Me.Label57.Text = "Cod. Contropartita"
        Me.Label57.Visible = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(408, 28)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(55, 13)
        Me.Label56.TabIndex = 10
        Me.Label56.Text = "Tipologia"
        '
        'txtTipologiaAcq
        '
        Me.txtTipologiaAcq.AcceptsReturn = True
        Me.txtTipologiaAcq.AcceptsTab = True
        Me.txtTipologiaAcq.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtTipologiaAcq.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipologiaAcq.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTipologiaAcq.Location = New System.Drawing.Point(408, 104)
        Me.txtTipologiaAcq.MaxLength = 3276700
        Me.txtTipologiaAcq.Name = "txtTipologiaAcq"
        Me.txtTipologiaAcq.ReadOnly = True
        Me.txtTipologiaAcq.Size = New System.Drawing.Size(64, 22)
        Me.txtTipologiaAcq.TabIndex = 8
        '
        'txtCodContropartitaAcq
        '
        Me.txtCodContropartitaAcq.AcceptsReturn = True
        Me.txtCodContropartitaAcq.AcceptsTab = True
        Me.txtCodContropartitaAcq.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCodContropartitaAcq.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodContropartitaAcq.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCodContropartitaAcq.Location = New System.Drawing.Point(817, 100)
        Me.txtCodContropartitaAcq.MaxLength = 3276700
        Me.txtCodContropartitaAcq.Name = "txtCodContropartitaAcq"
        Me.txtCodContropartitaAcq.ReadOnly = True
        Me.txtCodContropartitaAcq.Size = New System.Drawing.Size(151, 22)
        Me.txtCodContropartitaAcq.TabIndex = 9
        Me.txtCodContropartitaAcq.Visible = False
        '
        'txtTipologiaVend
        '
        Me.txtTipologiaVend.AcceptsReturn = True
        Me.txtTipologiaVend.AcceptsTab = True
        Me.txtTipologiaVend.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtTipologiaVend.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipologiaVend.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTipologiaVend.Location = New System.Drawing.Point(408, 45)
        Me.txtTipologiaVend.MaxLength = 3276700
        Me.txtTipologiaVend.Name = "txtTipologiaVend"
        Me.txtTipologiaVend.ReadOnly = True
        Me.txtTipologiaVend.Size = New System.Drawing.Size(64, 22)
        Me.txtTipologiaVend.TabIndex = 16
        '
        'txtCodContropartitaVend
        '
        Me.txtCodContropartitaVend.AcceptsReturn = True
        Me.txtCodContropartitaVend.AcceptsTab = True
        Me.txtCodContropartitaVend.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCodContropartitaVend.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodContropartitaVend.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCodContropartitaVend.Location = New System.Drawing.Point(817, 41)
        Me.txtCodContropartitaVend.MaxLength = 3276700
        Me.txtCodContropartitaVend.Name = "txtCodContropartitaVend"
        Me.txtCodContropartitaVend.ReadOnly = True
        Me.txtCodContropartitaVend.Size = New System.Drawing.Size(151, 22)
        Me.txtCodContropartitaVend.TabIndex = 17
        Me.txtCodContropartitaVend.Visible = False
        '
        'btnContoAcquisto
        '
        Me.btnContoAcquisto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnContoAcquisto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnContoAcquisto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnContoAcquisto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContoAcquisto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContoAcquisto.Image = My.Resources.Resources.w10_search_25px
        Me.btnContoAcquisto.Location = New System.Drawing.Point(475, 100)
        Me.btnContoAcquisto.Name = "btnContoAcquisto"
        Me.btnContoAcquisto.Size = New System.Drawing.Size(30, 30)
        Me.btnContoAcquisto.TabIndex = 15
        Me.btnContoAcquisto.TabStop = False
        Me.btnContoAcquisto.UseVisualStyleBackColor = False
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(97, 87)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(103, 13)
        Me.Label122.TabIndex = 13
        Me.Label122.Text = "Conto per Acquisti"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(100, 28)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(84, 13)
        Me.Label123.TabIndex = 14
        Me.Label123.Text = " Conto Vendita"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnContoVendita
        '
        Me.btnContoVendita.BackColor = System.Drawing.Color.GhostWhite
        Me.btnContoVendita.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnContoVendita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnContoVendita.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContoVendita.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContoVendita.Image = My.Resources.Resources.w10_search_25px
        Me.btnContoVendita.Location = New System.Drawing.Point(475, 41)
        Me.btnContoVendita.Name = "btnContoVendita"
        Me.btnContoVendita.Size = New System.Drawing.Size(30, 30)
        Me.btnContoVendita.TabIndex = 18
        Me.btnContoVendita.TabStop = False
        Me.btnContoVendita.UseVisualStyleBackColor = False
        '
        'TabStatistiche
        '
        Me.TabStatistiche.BackColor = System.Drawing.Color.GhostWhite
        Me.TabStatistiche.Controls.Add(Me.GroupBox17)
        Me.TabStatistiche.Controls.Add(Me.GroupBox7)
        Me.TabStatistiche.Controls.Add(Me.gruppoFiltraVendite)
        Me.TabStatistiche.Location = New System.Drawing.Point(4, 40)
        Me.TabStatistiche.Name = "TabStatistiche"
        Me.TabStatistiche.Padding = New System.Windows.Forms.Padding(3)
        Me.TabStatistiche.Size = New System.Drawing.Size(1067, 546)
        Me.TabStatistiche.TabIndex = 0
        Me.TabStatistiche.Text = " VENDITE / ACQUISTI"
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox17.Controls.Add(Me.btnStampaMovimentiArticolo)
        Me.GroupBox17.Controls.Add(Me.Label111)
        Me.GroupBox17.Controls.Add(Me.Panel3)
        Me.GroupBox17.Controls.Add(Me.PanTotaliAcquisto)
        Me.GroupBox17.Controls.Add(Me.chkMostraIvatiSkVenditeEAcq)
        Me.GroupBox17.Controls.Add(Me.Label89)
        Me.GroupBox17.Location = New System.Drawing.Point(3, 77)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(1058, 453)
        Me.GroupBox17.TabIndex = 1002
        Me.GroupBox17.TabStop = False
        '
        'btnStampaMovimentiArticolo
        '
        Me.btnStampaMovimentiArticolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStampaMovimentiArticolo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampaMovimentiArticolo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampaMovimentiArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampaMovimentiArticolo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampaMovimentiArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampaMovimentiArticolo.ForeColor = System.Drawing.Color.Black
        Me.btnStampaMovimentiArticolo.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnStampaMovimentiArticolo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampaMovimentiArticolo.Location = New System.Drawing.Point(942, 390)
        Me.btnStampaMovimentiArticolo.Name = "btnStampaMovimentiArticolo"
        Me.btnStampaMovimentiArticolo.Size = New System.Drawing.Size(110, 40)
        Me.btnStampaMovimentiArticolo.TabIndex = 894
        Me.btnStampaMovimentiArticolo.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnStampaMovimentiArticolo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampaMovimentiArticolo.UseVisualStyleBackColor = False
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(6, 8)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(135, 13)
        Me.Label111.TabIndex = 723
        Me.Label111.Text = "Storico vendite / acquisti"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dgVendite)
        Me.Panel3.Location = New System.Drawing.Point(5, 34)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1047, 350)
        Me.Panel3.TabIndex = 0
        '
        'dgVendite
        '
        Me.dgVendite.AllowUserToAddRows = False
        Me.dgVendite.AllowUserToDeleteRows = False
        Me.dgVendite.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgVendite.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVendite.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDMovArticoli, Me.IDArticolo_VenditeEAcquisti, Me.DataOperazione_VenditeEAcquisti, Me.colDataFattAcquisto, Me.Causale_VenditeEAcquisti, Me.IDcategorie_VenditeEAcquisti, Me.categoria_VenditeEAcquisti, Me.CodiceArticolo_VenditeEAcquisti, Me.Descrizione_VenditeEAcquisti, Me.Scaricato_VenditeEAcquisti, Me.Caricato_VenditeEAcquisti, Me.IDAnagrafica_VenditeEAcquisti, Me.PrezzoUnitario_VenditeEAcquisti, Me.PrzUnitarioIvato_VenditeEAcquisti, Me.col_Sconto1, Me.col_Sconto2, Me.col_Sconto3, Me.col_Sconto4, Me.col_Sconto5, Me.IDRegistro_VenditeEAcquisti, Me.AliqIva_VenditeEAcquisti, Me.RagSociale_DescNominativo_VenditeEAcquisti, Me.AnnoDocumento_VenditeEAcquisti, Me.IDDocumento_VenditeEAcquisti, Me.IDTipoDoc_VenditeEAcquisti, Me.IDMagazzino_VenditeEAcquisti, Me.IDArtAssemblato_VenditeEAcquisti, Me.IDUtente_VenditeEAcquisti, Me.IDAliqIva_VenditeEAcquisti})
        Me.dgVendite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgVendite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgVendite.Location = New System.Drawing.Point(0, 0)
        Me.dgVendite.MultiSelect = False
        Me.dgVendite.Name = "dgVendite"
        Me.dgVendite.ReadOnly = True
        Me.dgVendite.RowHeadersVisible = False
        Me.dgVendite.RowHeadersWidth = 21
        Me.dgVendite.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgVendite.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgVendite.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgVendite.Size = New System.Drawing.Size(1047, 350)
        Me.dgVendite.TabIndex = 0
        '
        'col_IDMovArticoli
        '
        Me.col_IDMovArticoli.DataPropertyName = "IDMovArticoli"
        Me.col_IDMovArticoli.HeaderText = "IDMovArticoli"
        Me.col_IDMovArticoli.Name = "col_IDMovArticoli"
        Me.col_IDMovArticoli.ReadOnly = True
        Me.col_IDMovArticoli.Visible = False
        '
        'IDArticolo_VenditeEAcquisti
        '
        Me.IDArticolo_VenditeEAcquisti.DataPropertyName = "IDArticolo"
        Me.IDArticolo_VenditeEAcquisti.HeaderText = "IDArticolo"
        Me.IDArticolo_VenditeEAcquisti.Name = "IDArticolo_VenditeEAcquisti"
        Me.IDArticolo_VenditeEAcquisti.ReadOnly = True
        Me.IDArticolo_VenditeEAcquisti.Visible = False
        '
        'DataOperazione_VenditeEAcquisti
        '
        Me.DataOperazione_VenditeEAcquisti.DataPropertyName = "DataOperazione"
        DataGridViewCellStyle108.Format = "d"
        DataGridViewCellStyle108.NullValue = Nothing
        Me.DataOperazione_VenditeEAcquisti.DefaultCellStyle = DataGridViewCellStyle108
        Me.DataOperazione_VenditeEAcquisti.HeaderText = "Data Documento"
        Me.DataOperazione_VenditeEAcquisti.Name = "DataOperazione_VenditeEAcquisti"
        Me.DataOperazione_VenditeEAcquisti.ReadOnly = True
        Me.DataOperazione_VenditeEAcquisti.Width = 80
        '
        'colDataFattAcquisto
        '
        Me.colDataFattAcquisto.DataPropertyName = "DataFattFornitore"
        Me.colDataFattAcquisto.HeaderText = "Data Doc. Acquisto"
        Me.colDataFattAcquisto.Name = "colDataFattAcquisto"
        Me.colDataFattAcquisto.ReadOnly = True
        '
        'Causale_VenditeEAcquisti
        '
        Me.Causale_VenditeEAcquisti.DataPropertyName = "Causale"
        Me.Causale_VenditeEAcquisti.HeaderText = "Causale (*)"
        Me.Causale_VenditeEAcquisti.Name = "Causale_VenditeEAcquisti"
        Me.Causale_VenditeEAcquisti.ReadOnly = True
        Me.Causale_VenditeEAcquisti.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Causale_VenditeEAcquisti.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Causale_VenditeEAcquisti.Text = "Causale"
        Me.Causale_VenditeEAcquisti.ToolTipText = "Causale"
        Me.Causale_VenditeEAcquisti.Width = 300
        '
        'IDcategorie_VenditeEAcquisti
        '
        Me.IDcategorie_VenditeEAcquisti.DataPropertyName = "IDcategorie"
        Me.IDcategorie_VenditeEAcquisti.HeaderText = "IDcategorie"
        Me.IDcategorie_VenditeEAcquisti.Name = "IDcategorie_VenditeEAcquisti"
        Me.IDcategorie_VenditeEAcquisti.ReadOnly = True
        Me.IDcategorie_VenditeEAcquisti.Visible = False
        '
        'categoria_VenditeEAcquisti
        '
        Me.categoria_VenditeEAcquisti.DataPropertyName = "categoria"
        Me.categoria_VenditeEAcquisti.HeaderText = "Categoria"
        Me.categoria_VenditeEAcquisti.Name = "categoria_VenditeEAcquisti"
        Me.categoria_VenditeEAcquisti.ReadOnly = True
        Me.categoria_VenditeEAcquisti.Visible = False
        '
        'CodiceArticolo_VenditeEAcquisti
        '
        Me.CodiceArticolo_VenditeEAcquisti.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticolo_VenditeEAcquisti.HeaderText = "Cod.Articolo"
        Me.CodiceArticolo_VenditeEAcquisti.Name = "CodiceArticolo_VenditeEAcquisti"
        Me.CodiceArticolo_VenditeEAcquisti.ReadOnly = True
        Me.CodiceArticolo_VenditeEAcquisti.Visible = False
        Me.CodiceArticolo_VenditeEAcquisti.Width = 80
        '
        'Descrizione_VenditeEAcquisti
        '
        Me.Descrizione_VenditeEAcquisti.DataPropertyName = "Descrizione"
        Me.Descrizione_VenditeEAcquisti.HeaderText = "Descrizione"
        Me.Descrizione_VenditeEAcquisti.Name = "Descrizione_VenditeEAcquisti"
        Me.Descrizione_VenditeEAcquisti.ReadOnly = True
        Me.Descrizione_VenditeEAcquisti.Visible = False
        Me.Descrizione_VenditeEAcquisti.Width = 180
        '
        'Scaricato_VenditeEAcquisti
        '
        Me.Scaricato_VenditeEAcquisti.DataPropertyName = "Scaricato"
        DataGridViewCellStyle109.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle109.Format = "N2"
        DataGridViewCellStyle109.NullValue = "0"
        Me.Scaricato_VenditeEAcquisti.DefaultCellStyle = DataGridViewCellStyle109
        Me.Scaricato_VenditeEAcquisti.HeaderText = "Qtà Venduta"
        Me.Scaricato_VenditeEAcquisti.Name = "Scaricato_VenditeEAcquisti"
        Me.Scaricato_VenditeEAcquisti.ReadOnly = True
        Me.Scaricato_VenditeEAcquisti.Width = 60
        '
        'Caricato_VenditeEAcquisti
        '
        Me.Caricato_VenditeEAcquisti.DataPropertyName = "Caricato"
        DataGridViewCellStyle110.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle110.Format = "N2"
        DataGridViewCellStyle110.NullValue = "0"
        Me.Caricato_VenditeEAcquisti.DefaultCellStyle = DataGridViewCellStyle110
        Me.Caricato_VenditeEAcquisti.HeaderText = "Qtà Acquistata"
        Me.Caricato_VenditeEAcquisti.Name = "Caricato_VenditeEAcquisti"
        Me.Caricato_VenditeEAcquisti.ReadOnly = True
        Me.Caricato_VenditeEAcquisti.Width = 70
        '
        'IDAnagrafica_VenditeEAcquisti
        '
        Me.IDAnagrafica_VenditeEAcquisti.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica_VenditeEAcquisti.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica_VenditeEAcquisti.Name = "IDAnagrafica_VenditeEAcquisti"
        Me.IDAnagrafica_VenditeEAcquisti.ReadOnly = True
        Me.IDAnagrafica_VenditeEAcquisti.Visible = False
        '
        'PrezzoUnitario_VenditeEAcquisti
        '
        Me.PrezzoUnitario_VenditeEAcquisti.DataPropertyName = "PrezzoUnitario"
        DataGridViewCellStyle111.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle111.Format = "N2"
        DataGridViewCellStyle111.NullValue = "0"
        Me.PrezzoUnitario_VenditeEAcquisti.DefaultCellStyle = DataGridViewCellStyle111
        Me.PrezzoUnitario_VenditeEAcquisti.HeaderText = "Prezzo"
        Me.PrezzoUnitario_VenditeEAcquisti.Name = "PrezzoUnitario_VenditeEAcquisti"
        Me.PrezzoUnitario_VenditeEAcquisti.ReadOnly = True
        Me.PrezzoUnitario_VenditeEAcquisti.Width = 60
        '
        'PrzUnitarioIvato_VenditeEAcquisti
        '
        Me.PrzUnitarioIvato_VenditeEAcquisti.DataPropertyName = "PrzUnitarioIvato"
        DataGridViewCellStyle112.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle112.Format = "N2"
        DataGridViewCellStyle112.NullValue = "0"
        Me.PrzUnitarioIvato_VenditeEAcquisti.DefaultCellStyle = DataGridViewCellStyle112
        Me.PrzUnitarioIvato_VenditeEAcquisti.HeaderText = "Prezzo ivato"
        Me.PrzUnitarioIvato_VenditeEAcquisti.Name = "PrzUnitarioIvato_VenditeEAcquisti"
        Me.PrzUnitarioIvato_VenditeEAcquisti.ReadOnly = True
        Me.PrzUnitarioIvato_VenditeEAcquisti.Width = 80
        '
        'col_Sconto1
        '
        Me.col_Sconto1.DataPropertyName = "Sconto1"
        DataGridViewCellStyle113.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col_Sconto1.DefaultCellStyle = DataGridViewCellStyle113
        Me.col_Sconto1.HeaderText = "%Sc1"
        Me.col_Sconto1.Name = "col_Sconto1"
        Me.col_Sconto1.ReadOnly = True
        Me.col_Sconto1.Width = 60
        '
        'col_Sconto2
        '
        Me.col_Sconto2.DataPropertyName = "Sconto2"
        DataGridViewCellStyle114.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col_Sconto2.DefaultCellStyle = DataGridViewCellStyle114
        Me.col_Sconto2.HeaderText = "%Sc2"
        Me.col_Sconto2.Name = "col_Sconto2"
        Me.col_Sconto2.ReadOnly = True
        Me.col_Sconto2.Width = 60
        '
        'col_Sconto3
        '
        Me.col_Sconto3.DataPropertyName = "Sconto3"
        DataGridViewCellStyle115.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col_Sconto3.DefaultCellStyle = DataGridViewCellStyle115
        Me.col_Sconto3.HeaderText = "%Sc3"
        Me.col_Sconto3.Name = "col_Sconto3"
        Me.col_Sconto3.ReadOnly = True
        Me.col_Sconto3.Width = 60
        '
        'col_Sconto4
        '
        Me.col_Sconto4.DataPropertyName = "Sconto4"
        DataGridViewCellStyle116.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col_Sconto4.DefaultCellStyle = DataGridViewCellStyle116
        Me.col_Sconto4.HeaderText = "%Sc4"
        Me.col_Sconto4.Name = "col_Sconto4"
        Me.col_Sconto4.ReadOnly = True
        Me.col_Sconto4.Width = 60
        '
        'col_Sconto5
        '
        Me.col_Sconto5.DataPropertyName = "Sconto5"
        DataGridViewCellStyle117.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col_Sconto5.DefaultCellStyle = DataGridViewCellStyle117
        Me.col_Sconto5.HeaderText = "%Sc5"
        Me.col_Sconto5.Name = "col_Sconto5"
        Me.col_Sconto5.ReadOnly = True
        Me.col_Sconto5.Width = 60
        '
        'IDRegistro_VenditeEAcquisti
        '
        Me.IDRegistro_VenditeEAcquisti.DataPropertyName = "IDRegistro"
        Me.IDRegistro_VenditeEAcquisti.HeaderText = "IDRegistro"
        Me.IDRegistro_VenditeEAcquisti.Name = "IDRegistro_VenditeEAcquisti"
        Me.IDRegistro_VenditeEAcquisti.ReadOnly = True
        Me.IDRegistro_VenditeEAcquisti.Visible = False
        '
        'AliqIva_VenditeEAcquisti
        '
        Me.AliqIva_VenditeEAcquisti.DataPropertyName = "AliqIva"
        DataGridViewCellStyle118.Format = "N2"
        DataGridViewCellStyle118.NullValue = "0"
        Me.AliqIva_VenditeEAcquisti.DefaultCellStyle = DataGridViewCellStyle118
        Me.AliqIva_VenditeEAcquisti.HeaderText = "Aliq.Iva"
        Me.AliqIva_VenditeEAcquisti.Name = "AliqIva_VenditeEAcquisti"
        Me.AliqIva_VenditeEAcquisti.ReadOnly = True
        Me.AliqIva_VenditeEAcquisti.Width = 50
        '
        'RagSociale_DescNominativo_VenditeEAcquisti
        '
        Me.RagSociale_DescNominativo_VenditeEAcquisti.DataPropertyName = "RagSociale_DescNominativo"
        Me.RagSociale_DescNominativo_VenditeEAcquisti.HeaderText = "Rag.Sociale/Nominativo"
        Me.RagSociale_DescNominativo_VenditeEAcquisti.Name = "RagSociale_DescNominativo_VenditeEAcquisti"
        Me.RagSociale_DescNominativo_VenditeEAcquisti.ReadOnly = True
        Me.RagSociale_DescNominativo_VenditeEAcquisti.Width = 260
        '
        'AnnoDocumento_VenditeEAcquisti
        '
        Me.AnnoDocumento_VenditeEAcquisti.DataPropertyName = "AnnoDocumento"
        Me.AnnoDocumento_VenditeEAcquisti.HeaderText = "Anno"
        Me.AnnoDocumento_VenditeEAcquisti.Name = "AnnoDocumento_VenditeEAcquisti"
        Me.AnnoDocumento_VenditeEAcquisti.ReadOnly = True
        Me.AnnoDocumento_VenditeEAcquisti.Visible = False
        '
        'IDDocumento_VenditeEAcquisti
        '
        Me.IDDocumento_VenditeEAcquisti.DataPropertyName = "IDDocumento"
        DataGridViewCellStyle119.Format = "N0"
        DataGridViewCellStyle119.NullValue = "0"
        Me.IDDocumento_VenditeEAcquisti.DefaultCellStyle = DataGridViewCellStyle119
        Me.IDDocumento_VenditeEAcquisti.HeaderText = "IDDocumento"
        Me.IDDocumento_VenditeEAcquisti.Name = "IDDocumento_VenditeEAcquisti"
        Me.IDDocumento_VenditeEAcquisti.ReadOnly = True
        Me.IDDocumento_VenditeEAcquisti.Visible = False
        '
        'IDTipoDoc_VenditeEAcquisti
        '
        Me.IDTipoDoc_VenditeEAcquisti.DataPropertyName = "IDTipoDoc"
        Me.IDTipoDoc_VenditeEAcquisti.HeaderText = "IDTipoDoc"
        Me.IDTipoDoc_VenditeEAcquisti.Name = "IDTipoDoc_VenditeEAcquisti"
        Me.IDTipoDoc_VenditeEAcquisti.ReadOnly = True
        Me.IDTipoDoc_VenditeEAcquisti.Visible = False
        '
        'IDMagazzino_VenditeEAcquisti
        '
        Me.IDMagazzino_VenditeEAcquisti.DataPropertyName = "IDMagazzino"
        Me.IDMagazzino_VenditeEAcquisti.HeaderText = "IDMagazzino"
        Me.IDMagazzino_VenditeEAcquisti.Name = "IDMagazzino_VenditeEAcquisti"
        Me.IDMagazzino_VenditeEAcquisti.ReadOnly = True
        Me.IDMagazzino_VenditeEAcquisti.Visible = False
        '
        'IDArtAssemblato_VenditeEAcquisti
        '
        Me.IDArtAssemblato_VenditeEAcquisti.DataPropertyName = "IDArtAssemblato"
        Me.IDArtAssemblato_VenditeEAcquisti.HeaderText = "IDArtAssemblato"
        Me.IDArtAssemblato_VenditeEAcquisti.Name = "IDArtAssemblato_VenditeEAcquisti"
        Me.IDArtAssemblato_VenditeEAcquisti.ReadOnly = True
        Me.IDArtAssemblato_VenditeEAcquisti.Visible = False
        '
        'IDUtente_VenditeEAcquisti
        '
        Me.IDUtente_VenditeEAcquisti.DataPropertyName = "IDUtente"
        Me.IDUtente_VenditeEAcquisti.HeaderText = "IDUtente"
        Me.IDUtente_VenditeEAcquisti.Name = "IDUtente_VenditeEAcquisti"
        Me.IDUtente_VenditeEAcquisti.ReadOnly = True
        Me.IDUtente_VenditeEAcquisti.Visible = False
        '
        'IDAliqIva_VenditeEAcquisti
        '
        Me.IDAliqIva_VenditeEAcquisti.DataPropertyName = "IDAliqIva"
        Me.IDAliqIva_VenditeEAcquisti.HeaderText = "IDAliqIva"
        Me.IDAliqIva_VenditeEAcquisti.Name = "IDAliqIva_VenditeEAcquisti"
        Me.IDAliqIva_VenditeEAcquisti.ReadOnly = True
        Me.IDAliqIva_VenditeEAcquisti.Visible = False
        '
        'PanTotaliAcquisto
        '
        Me.PanTotaliAcquisto.BackColor = System.Drawing.Color.Transparent
        Me.PanTotaliAcquisto.Controls.Add(Me.panVenduto)
        Me.PanTotaliAcquisto.Controls.Add(Me.panAcquistato)
        Me.PanTotaliAcquisto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanTotaliAcquisto.Location = New System.Drawing.Point(177, 390)
        Me.PanTotaliAcquisto.Name = "PanTotaliAcquisto"
        Me.PanTotaliAcquisto.Size = New System.Drawing.Size(593, 57)
        Me.PanTotaliAcquisto.TabIndex = 0
        '
        'panVenduto
        '
        Me.panVenduto.BackColor = System.Drawing.Color.Transparent
        Me.panVenduto.Controls.Add(Me.txtTotImpVend)
        Me.panVenduto.Controls.Add(Me.Label12)
        Me.panVenduto.Controls.Add(Me.Label26)
        Me.panVenduto.Controls.Add(Me.txtTotvenduto)
        Me.panVenduto.Location = New System.Drawing.Point(3, 0)
        Me.panVenduto.Name = "panVenduto"
        Me.panVenduto.Size = New System.Drawing.Size(272, 54)
        Me.panVenduto.TabIndex = 0
        '
        'txtTotImpVend
        '
        Me.txtTotImpVend.Location = New System.Drawing.Point(137, 26)
        Me.txtTotImpVend.Name = "txtTotImpVend"
        Me.txtTotImpVend.ReadOnly = True
        Me.txtTotImpVend.Size = New System.Drawing.Size(116, 22)
        Me.txtTotImpVend.TabIndex = 0
        Me.txtTotImpVend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(42, 7)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Q.tà venduta"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(169, 7)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Importo"
        '
        'txtTotvenduto
        '
        Me.txtTotvenduto.Location = New System.Drawing.Point(19, 26)
        Me.txtTotvenduto.Name = "txtTotvenduto"
        Me.txtTotvenduto.ReadOnly = True
        Me.txtTotvenduto.Size = New System.Drawing.Size(116, 22)
        Me.txtTotvenduto.TabIndex = 0
        Me.txtTotvenduto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'panAcquistato
        '
        Me.panAcquistato.BackColor = System.Drawing.Color.Transparent
        Me.panAcquistato.Controls.Add(Me.txtTotImportoAcq)
        Me.panAcquistato.Controls.Add(Me.txtTotAcquistato)
        Me.panAcquistato.Controls.Add(Me.Label17)
        Me.panAcquistato.Controls.Add(Me.Label13)
        Me.panAcquistato.Location = New System.Drawing.Point(281, 0)
        Me.panAcquistato.Name = "panAcquistato"
        Me.panAcquistato.Size = New System.Drawing.Size(309, 54)
        Me.panAcquistato.TabIndex = 0
        '
        'txtTotImportoAcq
        '
        Me.txtTotImportoAcq.Location = New System.Drawing.Point(156, 26)
        Me.txtTotImportoAcq.Name = "txtTotImportoAcq"
        Me.txtTotImportoAcq.ReadOnly = True
        Me.txtTotImportoAcq.Size = New System.Drawing.Size(116, 22)
        Me.txtTotImportoAcq.TabIndex = 0
        Me.txtTotImportoAcq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotAcquistato
        '
        Me.txtTotAcquistato.Location = New System.Drawing.Point(37, 26)
        Me.txtTotAcquistato.Name = "txtTotAcquistato"
        Me.txtTotAcquistato.ReadOnly = True
        Me.txtTotAcquistato.Size = New System.Drawing.Size(116, 22)
        Me.txtTotAcquistato.TabIndex = 0
        Me.txtTotAcquistato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(183, 7)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Importo"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(54, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Q.tà acquistata"
        '
        'chkMostraIvatiSkVenditeEAcq
        '
        Me.chkMostraIvatiSkVenditeEAcq.AutoSize = True
        Me.chkMostraIvatiSkVenditeEAcq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMostraIvatiSkVenditeEAcq.Font = New System.Drawing.Font("Segoe UI", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMostraIvatiSkVenditeEAcq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.chkMostraIvatiSkVenditeEAcq.Location = New System.Drawing.Point(776, 423)
        Me.chkMostraIvatiSkVenditeEAcq.Name = "chkMostraIvatiSkVenditeEAcq"
        Me.chkMostraIvatiSkVenditeEAcq.Size = New System.Drawing.Size(141, 21)
        Me.chkMostraIvatiSkVenditeEAcq.TabIndex = 701
        Me.chkMostraIvatiSkVenditeEAcq.Text = "Mostra Prezzi Ivati"
        Me.chkMostraIvatiSkVenditeEAcq.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(14, 390)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(142, 13)
        Me.Label89.TabIndex = 1
        Me.Label89.Text = "(*) = doppio clic per aprire"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox7.Controls.Add(Me.Label109)
        Me.GroupBox7.Controls.Add(Me.opzEDGiornoCorr)
        Me.GroupBox7.Controls.Add(Me.opzEDMeseCorrente)
        Me.GroupBox7.Controls.Add(Me.opzEDFinoAdOggi)
        Me.GroupBox7.Controls.Add(Me.panED_DataRicerca)
        Me.GroupBox7.Controls.Add(Me.opzEDCercaPerDate)
        Me.GroupBox7.Location = New System.Drawing.Point(380, 12)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(681, 58)
        Me.GroupBox7.TabIndex = 1001
        Me.GroupBox7.TabStop = False
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(3, 6)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(96, 13)
        Me.Label109.TabIndex = 2
        Me.Label109.Text = "Filtra per periodo"
        '
        'opzEDGiornoCorr
        '
        Me.opzEDGiornoCorr.AutoSize = True
        Me.opzEDGiornoCorr.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzEDGiornoCorr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.opzEDGiornoCorr.Checked = True
        Me.opzEDGiornoCorr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEDGiornoCorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzEDGiornoCorr.ForeColor = System.Drawing.Color.White
        Me.opzEDGiornoCorr.Location = New System.Drawing.Point(28, 35)
        Me.opzEDGiornoCorr.Name = "opzEDGiornoCorr"
        Me.opzEDGiornoCorr.Size = New System.Drawing.Size(98, 17)
        Me.opzEDGiornoCorr.TabIndex = 718
        Me.opzEDGiornoCorr.TabStop = True
        Me.opzEDGiornoCorr.Text = "Giorno corrente"
        Me.opzEDGiornoCorr.UseVisualStyleBackColor = False
        '
        'opzEDMeseCorrente
        '
        Me.opzEDMeseCorrente.AutoSize = True
        Me.opzEDMeseCorrente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEDMeseCorrente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzEDMeseCorrente.Location = New System.Drawing.Point(222, 35)
        Me.opzEDMeseCorrente.Name = "opzEDMeseCorrente"
        Me.opzEDMeseCorrente.Size = New System.Drawing.Size(93, 17)
        Me.opzEDMeseCorrente.TabIndex = 722
        Me.opzEDMeseCorrente.Text = "Mese corrente"
        Me.opzEDMeseCorrente.UseVisualStyleBackColor = True
        '
        'opzEDFinoAdOggi
        '
        Me.opzEDFinoAdOggi.AutoSize = True
        Me.opzEDFinoAdOggi.BackColor = System.Drawing.Color.Transparent
        Me.opzEDFinoAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEDFinoAdOggi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzEDFinoAdOggi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzEDFinoAdOggi.Location = New System.Drawing.Point(132, 35)
        Me.opzEDFinoAdOggi.Name = "opzEDFinoAdOggi"
        Me.opzEDFinoAdOggi.Size = New System.Drawing.Size(85, 17)
        Me.opzEDFinoAdOggi.TabIndex = 719
        Me.opzEDFinoAdOggi.Text = "Fino ad Oggi"
        Me.opzEDFinoAdOggi.UseVisualStyleBackColor = False
        '
        'panED_DataRicerca
        '
        Me.panED_DataRicerca.Controls.Add(Me.Label94)
        Me.panED_DataRicerca.Controls.Add(Me.Label96)
        Me.panED_DataRicerca.Controls.Add(Me.ED_DataFine)
        Me.panED_DataRicerca.Controls.Add(Me.ED_DataInizio)
        Me.panED_DataRicerca.Location = New System.Drawing.Point(424, 18)
        Me.panED_DataRicerca.Name = "panED_DataRicerca"
        Me.panED_DataRicerca.Size = New System.Drawing.Size(216, 40)
        Me.panED_DataRicerca.TabIndex = 721
        Me.panED_DataRicerca.Visible = False
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Location = New System.Drawing.Point(115, 2)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(96, 15)
        Me.Label94.TabIndex = 566
        Me.Label94.Text = "Data Fine"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Location = New System.Drawing.Point(4, 2)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(96, 15)
        Me.Label96.TabIndex = 565
        Me.Label96.Text = "Data Inizio"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ED_DataFine
        '
        Me.ED_DataFine.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ED_DataFine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ED_DataFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ED_DataFine.Location = New System.Drawing.Point(115, 17)
        Me.ED_DataFine.Name = "ED_DataFine"
        Me.ED_DataFine.Size = New System.Drawing.Size(96, 20)
        Me.ED_DataFine.TabIndex = 564
        '
        'ED_DataInizio
        '
        Me.ED_DataInizio.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ED_DataInizio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ED_DataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ED_DataInizio.Location = New System.Drawing.Point(4, 17)
        Me.ED_DataInizio.Name = "ED_DataInizio"
        Me.ED_DataInizio.Size = New System.Drawing.Size(96, 20)
        Me.ED_DataInizio.TabIndex = 563
        '
        'opzEDCercaPerDate
        '
        Me.opzEDCercaPerDate.AutoSize = True
        Me.opzEDCercaPerDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEDCercaPerDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzEDCercaPerDate.Location = New System.Drawing.Point(321, 35)
        Me.opzEDCercaPerDate.Name = "opzEDCercaPerDate"
        Me.opzEDCercaPerDate.Size = New System.Drawing.Size(97, 17)
        Me.opzEDCercaPerDate.TabIndex = 720
        Me.opzEDCercaPerDate.Text = "Cerca per Date"
        Me.opzEDCercaPerDate.UseVisualStyleBackColor = True
        '
        'gruppoFiltraVendite
        '
        Me.gruppoFiltraVendite.BackColor = System.Drawing.SystemColors.ControlLight
        Me.gruppoFiltraVendite.Controls.Add(Me.Label108)
        Me.gruppoFiltraVendite.Controls.Add(Me.opzTutto)
        Me.gruppoFiltraVendite.Controls.Add(Me.opzAcquistato)
        Me.gruppoFiltraVendite.Controls.Add(Me.opzVenduto)
        Me.gruppoFiltraVendite.Location = New System.Drawing.Point(3, 12)
        Me.gruppoFiltraVendite.Name = "gruppoFiltraVendite"
        Me.gruppoFiltraVendite.Size = New System.Drawing.Size(374, 58)
        Me.gruppoFiltraVendite.TabIndex = 0
        Me.gruppoFiltraVendite.TabStop = False
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(5, 6)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(143, 13)
        Me.Label108.TabIndex = 1
        Me.Label108.Text = "Filtra per movimentazione"
        '
        'opzTutto
        '
        Me.opzTutto.AutoSize = True
        Me.opzTutto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTutto.Location = New System.Drawing.Point(280, 35)
        Me.opzTutto.Name = "opzTutto"
        Me.opzTutto.Size = New System.Drawing.Size(91, 17)
        Me.opzTutto.TabIndex = 0
        Me.opzTutto.Text = "Mostra Tutto"
        Me.opzTutto.UseVisualStyleBackColor = True
        '
        'opzAcquistato
        '
        Me.opzAcquistato.AutoSize = True
        Me.opzAcquistato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAcquistato.Location = New System.Drawing.Point(138, 35)
        Me.opzAcquistato.Name = "opzAcquistato"
        Me.opzAcquistato.Size = New System.Drawing.Size(132, 17)
        Me.opzAcquistato.TabIndex = 0
        Me.opzAcquistato.Text = "Acquistato / Caricato"
        Me.opzAcquistato.UseVisualStyleBackColor = True
        '
        'opzVenduto
        '
        Me.opzVenduto.AutoSize = True
        Me.opzVenduto.Checked = True
        Me.opzVenduto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzVenduto.Location = New System.Drawing.Point(3, 35)
        Me.opzVenduto.Name = "opzVenduto"
        Me.opzVenduto.Size = New System.Drawing.Size(125, 17)
        Me.opzVenduto.TabIndex = 0
        Me.opzVenduto.TabStop = True
        Me.opzVenduto.Text = "Venduto / Scaricato"
        Me.opzVenduto.UseVisualStyleBackColor = True
        '
        'TabProduzione
        '
        Me.TabProduzione.BackColor = System.Drawing.Color.GhostWhite
        Me.TabProduzione.Controls.Add(Me.GroupBox21)
        Me.TabProduzione.Controls.Add(Me.GroupBox20)
        Me.TabProduzione.Controls.Add(Me.GroupBox19)
        Me.TabProduzione.Location = New System.Drawing.Point(4, 40)
        Me.TabProduzione.Name = "TabProduzione"
        Me.TabProduzione.Padding = New System.Windows.Forms.Padding(3)
        Me.TabProduzione.Size = New System.Drawing.Size(1067, 546)
        Me.TabProduzione.TabIndex = 0
        Me.TabProduzione.Text = "COMPONENTI ARTICOLO"
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox21.Controls.Add(Me.btnVisualizzaElementi)
        Me.GroupBox21.Controls.Add(Me.btnEliminaComp)
        Me.GroupBox21.Controls.Add(Me.btnInsServizi)
        Me.GroupBox21.Controls.Add(Me.opzProdottoSfuso)
        Me.GroupBox21.Controls.Add(Me.btnMovimSerialiLotti)
        Me.GroupBox21.Controls.Add(Me.btnAggCostoProdFinale)
        Me.GroupBox21.Location = New System.Drawing.Point(7, 14)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(148, 515)
        Me.GroupBox21.TabIndex = 4
        Me.GroupBox21.TabStop = False
        '
        'btnVisualizzaElementi
        '
        Me.btnVisualizzaElementi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVisualizzaElementi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisualizzaElementi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVisualizzaElementi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisualizzaElementi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisualizzaElementi.ForeColor = System.Drawing.Color.Black
        Me.btnVisualizzaElementi.Image = My.Resources.Resources.w10_list_25px
        Me.btnVisualizzaElementi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVisualizzaElementi.Location = New System.Drawing.Point(20, 75)
        Me.btnVisualizzaElementi.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnVisualizzaElementi.Name = "btnVisualizzaElementi"
        Me.btnVisualizzaElementi.Size = New System.Drawing.Size(117, 38)
        Me.btnVisualizzaElementi.TabIndex = 0
        Me.btnVisualizzaElementi.Text = "Elenco" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "componenti"
        Me.btnVisualizzaElementi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVisualizzaElementi.UseVisualStyleBackColor = False
        '
        'btnEliminaComp
        '
        Me.btnEliminaComp.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEliminaComp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEliminaComp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminaComp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminaComp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminaComp.ForeColor = System.Drawing.Color.Black
        Me.btnEliminaComp.Image = My.Resources.Resources.w10_cancel_production_order_25px
        Me.btnEliminaComp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminaComp.Location = New System.Drawing.Point(20, 205)
        Me.btnEliminaComp.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnEliminaComp.Name = "btnEliminaComp"
        Me.btnEliminaComp.Size = New System.Drawing.Size(117, 38)
        Me.btnEliminaComp.TabIndex = 0
        Me.btnEliminaComp.Text = "Elimina" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Elemento"
        Me.btnEliminaComp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminaComp.UseVisualStyleBackColor = False
        '
        'btnInsServizi
        '
        Me.btnInsServizi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsServizi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsServizi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsServizi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsServizi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsServizi.ForeColor = System.Drawing.Color.Black
        Me.btnInsServizi.Image = My.Resources.Resources.w10_add_25px
        Me.btnInsServizi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsServizi.Location = New System.Drawing.Point(20, 140)
        Me.btnInsServizi.Name = "btnInsServizi"
        Me.btnInsServizi.Size = New System.Drawing.Size(117, 38)
        Me.btnInsServizi.TabIndex = 0
        Me.btnInsServizi.Text = "Aggiungi Costi/Servizi"
        Me.btnInsServizi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsServizi.UseVisualStyleBackColor = False
        '
        'opzProdottoSfuso
        '
        Me.opzProdottoSfuso.AutoSize = True
        Me.opzProdottoSfuso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzProdottoSfuso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzProdottoSfuso.Location = New System.Drawing.Point(29, 403)
        Me.opzProdottoSfuso.Name = "opzProdottoSfuso"
        Me.opzProdottoSfuso.Size = New System.Drawing.Size(96, 17)
        Me.opzProdottoSfuso.TabIndex = 0
        Me.opzProdottoSfuso.Text = "Prodotto Sfuso"
        Me.opzProdottoSfuso.UseVisualStyleBackColor = True
        Me.opzProdottoSfuso.Visible = False
        '
        'btnMovimSerialiLotti
        '
        Me.btnMovimSerialiLotti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnMovimSerialiLotti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMovimSerialiLotti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMovimSerialiLotti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMovimSerialiLotti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMovimSerialiLotti.ForeColor = System.Drawing.Color.Black
        Me.btnMovimSerialiLotti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMovimSerialiLotti.Location = New System.Drawing.Point(20, 270)
        Me.btnMovimSerialiLotti.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnMovimSerialiLotti.Name = "btnMovimSerialiLotti"
        Me.btnMovimSerialiLotti.Size = New System.Drawing.Size(117, 38)
        Me.btnMovimSerialiLotti.TabIndex = 0
        Me.btnMovimSerialiLotti.Text = "Movimenti Articolo Prodotto"
        Me.btnMovimSerialiLotti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnMovimSerialiLotti.UseVisualStyleBackColor = False
        '
        'btnAggCostoProdFinale
        '
        Me.btnAggCostoProdFinale.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggCostoProdFinale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggCostoProdFinale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggCostoProdFinale.Enabled = False
        Me.btnAggCostoProdFinale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggCostoProdFinale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggCostoProdFinale.ForeColor = System.Drawing.Color.Black
        Me.btnAggCostoProdFinale.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggCostoProdFinale.Location = New System.Drawing.Point(20, 335)
        Me.btnAggCostoProdFinale.Name = "btnAggCostoProdFinale"
        Me.btnAggCostoProdFinale.Size = New System.Drawing.Size(117, 38)
        Me.btnAggCostoProdFinale.TabIndex = 0
        Me.btnAggCostoProdFinale.Text = "Aggiorna costo prodotto finale"
        Me.btnAggCostoProdFinale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggCostoProdFinale.UseVisualStyleBackColor = False
        '
        'GroupBox20
        '
        Me.GroupBox20.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox20.Controls.Add(Me.lblElementi)
        Me.GroupBox20.Controls.Add(Me.txtTotCostiAggiuntiviProduzione)
        Me.GroupBox20.Controls.Add(Me.dgElementiArtAss)
        Me.GroupBox20.Controls.Add(Me.txtDgModifica)
        Me.GroupBox20.Controls.Add(Me.btnRicalcola)
        Me.GroupBox20.Controls.Add(Me.Label69)
        Me.GroupBox20.Controls.Add(Me.txtTotCostiArticoliProduzione)
        Me.GroupBox20.Controls.Add(Me.Label75)
        Me.GroupBox20.Controls.Add(Me.Label71)
        Me.GroupBox20.Controls.Add(Me.txtTotImportoNC)
        Me.GroupBox20.Controls.Add(Me.Label68)
        Me.GroupBox20.Controls.Add(Me.Label38)
        Me.GroupBox20.Controls.Add(Me.txtTotQtaMancante)
        Me.GroupBox20.Controls.Add(Me.txtTotQtaRichiesta)
        Me.GroupBox20.Controls.Add(Me.Label74)
        Me.GroupBox20.Controls.Add(Me.txtTotQtaDisp)
        Me.GroupBox20.Location = New System.Drawing.Point(161, 14)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(898, 434)
        Me.GroupBox20.TabIndex = 3
        Me.GroupBox20.TabStop = False
        '
        'lblElementi
        '
        Me.lblElementi.AutoSize = True
        Me.lblElementi.BackColor = System.Drawing.Color.Transparent
        Me.lblElementi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblElementi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElementi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblElementi.Location = New System.Drawing.Point(9, 18)
        Me.lblElementi.Name = "lblElementi"
        Me.lblElementi.Size = New System.Drawing.Size(210, 15)
        Me.lblElementi.TabIndex = 1000
        Me.lblElementi.Text = "ELENCO ARTICOLI PER PRODUZIONE"
        Me.lblElementi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTotCostiAggiuntiviProduzione
        '
        Me.txtTotCostiAggiuntiviProduzione.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotCostiAggiuntiviProduzione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCostiAggiuntiviProduzione.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTotCostiAggiuntiviProduzione.Location = New System.Drawing.Point(591, 403)
        Me.txtTotCostiAggiuntiviProduzione.Name = "txtTotCostiAggiuntiviProduzione"
        Me.txtTotCostiAggiuntiviProduzione.ReadOnly = True
        Me.txtTotCostiAggiuntiviProduzione.Size = New System.Drawing.Size(103, 25)
        Me.txtTotCostiAggiuntiviProduzione.TabIndex = 0
        Me.txtTotCostiAggiuntiviProduzione.Text = "0"
        Me.txtTotCostiAggiuntiviProduzione.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgElementiArtAss
        '
        Me.dgElementiArtAss.AllowUserToAddRows = False
        Me.dgElementiArtAss.AllowUserToDeleteRows = False
        Me.dgElementiArtAss.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgElementiArtAss.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElementiArtAss.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.IDArticolo, Me.IDArtProd, Me.CodArticoloProd, Me.DescrizioneProd, Me.Quantità, Me.PrezzoFornitore, Me.PrzIvato, Me.IDCodiceIva, Me.IDTipoConto, Me.QtaDisponibile, Me.QtaDaOrdinare, Me.IDCategoriaProd, Me.IDTipologia, Me.Fornitore})
        Me.dgElementiArtAss.Location = New System.Drawing.Point(12, 38)
        Me.dgElementiArtAss.MultiSelect = False
        Me.dgElementiArtAss.Name = "dgElementiArtAss"
        Me.dgElementiArtAss.RowHeadersVisible = False
        Me.dgElementiArtAss.RowHeadersWidth = 20
        Me.dgElementiArtAss.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgElementiArtAss.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElementiArtAss.RowTemplate.Height = 18
        Me.dgElementiArtAss.Size = New System.Drawing.Size(867, 335)
        Me.dgElementiArtAss.TabIndex = 0
        '
        'ID
        '
        DataGridViewCellStyle120.Format = "N1"
        DataGridViewCellStyle120.NullValue = "0"
        Me.ID.DefaultCellStyle = DataGridViewCellStyle120
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        Me.ID.Width = 40
        '
        'IDArticolo
        '
        Me.IDArticolo.HeaderText = "IDArticolo"
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.ReadOnly = True
        Me.IDArticolo.Visible = False
        '
        'IDArtProd
        '
        Me.IDArtProd.HeaderText = "IDArtProd"
        Me.IDArtProd.Name = "IDArtProd"
        Me.IDArtProd.ReadOnly = True
        Me.IDArtProd.Visible = False
        '
        'CodArticoloProd
        '
        Me.CodArticoloProd.HeaderText = "CodArticolo"
        Me.CodArticoloProd.Name = "CodArticoloProd"
        Me.CodArticoloProd.ReadOnly = True
        Me.CodArticoloProd.Width = 120
        '
        'DescrizioneProd
        '
        Me.DescrizioneProd.HeaderText = "Descrizione"
        Me.DescrizioneProd.Name = "DescrizioneProd"
        Me.DescrizioneProd.ReadOnly = True
        Me.DescrizioneProd.Width = 400
        '
        'Quantità
        '
        DataGridViewCellStyle121.Format = "N2"
        DataGridViewCellStyle121.NullValue = "0"
        Me.Quantità.DefaultCellStyle = DataGridViewCellStyle121
        Me.Quantità.HeaderText = "Qtà  per prod,"
        Me.Quantità.Name = "Quantità"
        '
        'PrezzoFornitore
        '
        DataGridViewCellStyle122.Format = "N3"
        DataGridViewCellStyle122.NullValue = "0"
        Me.PrezzoFornitore.DefaultCellStyle = DataGridViewCellStyle122
        Me.PrezzoFornitore.HeaderText = "Prz. Iva escl."
        Me.PrezzoFornitore.Name = "PrezzoFornitore"
        Me.PrezzoFornitore.ReadOnly = True
        '
        'PrzIvato
        '
        DataGridViewCellStyle123.Format = "N3"
        DataGridViewCellStyle123.NullValue = "0"
        Me.PrzIvato.DefaultCellStyle = DataGridViewCellStyle123
        Me.PrzIvato.HeaderText = "Prz. Ivato"
        Me.PrzIvato.Name = "PrzIvato"
        Me.PrzIvato.ReadOnly = True
        Me.PrzIvato.Visible = False
        Me.PrzIvato.Width = 110
        '
        'IDCodiceIva
        '
        Me.IDCodiceIva.HeaderText = "IDCodiceIva"
        Me.IDCodiceIva.Name = "IDCodiceIva"
        Me.IDCodiceIva.ReadOnly = True
        Me.IDCodiceIva.Visible = False
        '
        'IDTipoConto
        '
        DataGridViewCellStyle124.NullValue = "0"
        Me.IDTipoConto.DefaultCellStyle = DataGridViewCellStyle124
        Me.IDTipoConto.HeaderText = "IDTipoConto"
        Me.IDTipoConto.Name = "IDTipoConto"
        Me.IDTipoConto.ReadOnly = True
        Me.IDTipoConto.Visible = False
        '
        'QtaDisponibile
        '
        DataGridViewCellStyle125.Format = "N1"
        DataGridViewCellStyle125.NullValue = "0"
        Me.QtaDisponibile.DefaultCellStyle = DataGridViewCellStyle125
        Me.QtaDisponibile.HeaderText = "Qta Disp."
        Me.QtaDisponibile.Name = "QtaDisponibile"
        Me.QtaDisponibile.ReadOnly = True
        Me.QtaDisponibile.Width = 60
        '
        'QtaDaOrdinare
        '
        DataGridViewCellStyle126.Format = "N1"
        DataGridViewCellStyle126.NullValue = "0"
        Me.QtaDaOrdinare.DefaultCellStyle = DataGridViewCellStyle126
        Me.QtaDaOrdinare.HeaderText = "Qtà da Ordinare"
        Me.QtaDaOrdinare.Name = "QtaDaOrdinare"
        Me.QtaDaOrdinare.ReadOnly = True
        Me.QtaDaOrdinare.Width = 60
        '
        'IDCategoriaProd
        '
        Me.IDCategoriaProd.HeaderText = "IDCategoria"
        Me.IDCategoriaProd.Name = "IDCategoriaProd"
        Me.IDCategoriaProd.Visible = False
        '
        'IDTipologia
        '
        Me.IDTipologia.HeaderText = "IDTipologia"
        Me.IDTipologia.Name = "IDTipologia"
        Me.IDTipologia.Visible = False
        '
        'Fornitore
        '
        Me.Fornitore.HeaderText = "Fornitore"
        Me.Fornitore.Name = "Fornitore"
        Me.Fornitore.Visible = False
        Me.Fornitore.Width = 140
        '
        'txtDgModifica
        '
        Me.txtDgModifica.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtDgModifica.Location = New System.Drawing.Point(807, 16)
        Me.txtDgModifica.Name = "txtDgModifica"
        Me.txtDgModifica.Size = New System.Drawing.Size(59, 22)
        Me.txtDgModifica.TabIndex = 0
        Me.txtDgModifica.Visible = False
        '
        'btnRicalcola
        '
        Me.btnRicalcola.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRicalcola.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRicalcola.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicalcola.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRicalcola.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRicalcola.ForeColor = System.Drawing.Color.Black
        Me.btnRicalcola.Location = New System.Drawing.Point(43, 398)
        Me.btnRicalcola.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
    End Sub

End Class
