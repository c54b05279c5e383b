Partial Class frmConfigVBTouch
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigVBTouch))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnRepartiIva = New System.Windows.Forms.Button()
        Me.btnColonne = New System.Windows.Forms.Button()
        Me.btnPulsanti = New System.Windows.Forms.Button()
        Me.TabRepartiIva = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnAggiungiAlDoc = New System.Windows.Forms.Button()
        Me.txtValoreCella = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnDescIVA = New System.Windows.Forms.Button()
        Me.cmbCodiceIVA = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dgReparti = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumReparto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCodiceIva = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Aliquota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Elimina = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.TabPulsanti = New System.Windows.Forms.TabPage()
        Me.chkDisattivaTastiRapidi = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkNuovaVenditaAutomatica = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Del4 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Del3 = New System.Windows.Forms.Button()
        Me.txtDescrBtn1ModPagVB = New System.Windows.Forms.TextBox()
        Me.Del2 = New System.Windows.Forms.Button()
        Me.txtDescrBtn3ModPagVB = New System.Windows.Forms.TextBox()
        Me.Del1 = New System.Windows.Forms.Button()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.btnModPagPredef1 = New System.Windows.Forms.Button()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.btnModPagPredef2 = New System.Windows.Forms.Button()
        Me.txtDescrBtn4ModPagVB = New System.Windows.Forms.TextBox()
        Me.btnModPagPredef3 = New System.Windows.Forms.Button()
        Me.txtIDModPag1 = New System.Windows.Forms.TextBox()
        Me.btnModPagPredef4 = New System.Windows.Forms.Button()
        Me.txtIDModPag2 = New System.Windows.Forms.TextBox()
        Me.txtDescrBtn2ModPagVB = New System.Windows.Forms.TextBox()
        Me.txtIDModPag3 = New System.Windows.Forms.TextBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.txtIDModPag4 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CNumPulsanti = New System.Windows.Forms.ComboBox()
        Me.txtNumPulsanti = New System.Windows.Forms.TextBox()
        Me.TabColonne = New System.Windows.Forms.TabPage()
        Me.chkNascondiPrezzoSuDisplayTotale = New System.Windows.Forms.CheckBox()
        Me.chkNascondiPrezzoSuDisplayDettagli = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgElenco = New System.Windows.Forms.DataGridView()
        Me.col_NomeColonna = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Abilita = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TabConfigurazione = New System.Windows.Forms.TabControl()
        Me.TabRegCassa = New System.Windows.Forms.TabPage()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.txtIDCassa = New System.Windows.Forms.TextBox()
        Me.btnPathFileScontrino = New System.Windows.Forms.Button()
        Me.txtPercorsoECR = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtCodAttivazioneECR = New System.Windows.Forms.TextBox()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.cmbPortaCom = New System.Windows.Forms.ComboBox()
        Me.cmbModRegCassa = New System.Windows.Forms.ComboBox()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.TabPageReportStampa = New System.Windows.Forms.TabPage()
        Me.btnRegCassa = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnReportStampa = New System.Windows.Forms.Button()
        Me.chkMostraSoloTotDoc = New System.Windows.Forms.CheckBox()
        Me.chkNonVisTotIvatiInStampa = New System.Windows.Forms.CheckBox()
        Me.chkVisIntestazioneAzienda = New System.Windows.Forms.CheckBox()
        Me.TabRepartiIva.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.dgReparti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPulsanti.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabColonne.SuspendLayout()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabConfigurazione.SuspendLayout()
        Me.TabRegCassa.SuspendLayout()
        Me.TabPageReportStampa.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(497, 8)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(93, 50)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Tag = "Chiudi"
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nome Colonna"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'btnRepartiIva
        '
        Me.btnRepartiIva.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnRepartiIva.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRepartiIva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRepartiIva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRepartiIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRepartiIva.ForeColor = System.Drawing.Color.White
        Me.btnRepartiIva.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRepartiIva.Location = New System.Drawing.Point(206, 7)
        Me.btnRepartiIva.Name = "btnRepartiIva"
        Me.btnRepartiIva.Size = New System.Drawing.Size(93, 50)
        Me.btnRepartiIva.TabIndex = 3
        Me.btnRepartiIva.Text = "Reparti Iva"
        Me.btnRepartiIva.UseVisualStyleBackColor = False
        '
        'btnColonne
        '
        Me.btnColonne.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnColonne.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnColonne.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnColonne.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnColonne.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColonne.ForeColor = System.Drawing.Color.White
        Me.btnColonne.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnColonne.Location = New System.Drawing.Point(12, 7)
        Me.btnColonne.Name = "btnColonne"
        Me.btnColonne.Size = New System.Drawing.Size(93, 50)
        Me.btnColonne.TabIndex = 1
        Me.btnColonne.Text = "Config. Colonne"
        Me.btnColonne.UseVisualStyleBackColor = False
        '
        'btnPulsanti
        '
        Me.btnPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnPulsanti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPulsanti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPulsanti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPulsanti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPulsanti.ForeColor = System.Drawing.Color.White
        Me.btnPulsanti.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPulsanti.Location = New System.Drawing.Point(109, 7)
        Me.btnPulsanti.Name = "btnPulsanti"
        Me.btnPulsanti.Size = New System.Drawing.Size(93, 50)
        Me.btnPulsanti.TabIndex = 2
        Me.btnPulsanti.Text = "Config. Pulsanti"
        Me.btnPulsanti.UseVisualStyleBackColor = False
        '
        'TabRepartiIva
        '
        Me.TabRepartiIva.BackColor = System.Drawing.Color.GhostWhite
        Me.TabRepartiIva.Controls.Add(Me.Label1)
        Me.TabRepartiIva.Controls.Add(Me.Panel5)
        Me.TabRepartiIva.Controls.Add(Me.dgReparti)
        Me.TabRepartiIva.Location = New System.Drawing.Point(4, 32)
        Me.TabRepartiIva.Name = "TabRepartiIva"
        Me.TabRepartiIva.Padding = New System.Windows.Forms.Padding(3)
        Me.TabRepartiIva.Size = New System.Drawing.Size(719, 604)
        Me.TabRepartiIva.TabIndex = 1
        Me.TabRepartiIva.Text = "Reparti Iva"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.Location = New System.Drawing.Point(18, 473)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(536, 23)
        Me.Label1.TabIndex = 705
        Me.Label1.Text = "Un codice iva può essere associato ad un solo reparto."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnAggiungiAlDoc)
        Me.Panel5.Controls.Add(Me.txtValoreCella)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.btnDescIVA)
        Me.Panel5.Controls.Add(Me.cmbCodiceIVA)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(15, 24)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(539, 87)
        Me.Panel5.TabIndex = 619
        '
        'btnAggiungiAlDoc
        '
        Me.btnAggiungiAlDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAggiungiAlDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiAlDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungiAlDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiAlDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiAlDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungiAlDoc.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungiAlDoc.Image = My.Resources.Resources.w10_insert_32px
        Me.btnAggiungiAlDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungiAlDoc.Location = New System.Drawing.Point(376, 39)
        Me.btnAggiungiAlDoc.Name = "btnAggiungiAlDoc"
        Me.btnAggiungiAlDoc.Size = New System.Drawing.Size(142, 40)
        Me.btnAggiungiAlDoc.TabIndex = 621
        Me.btnAggiungiAlDoc.Text = "Aggiungi Reparto"
        Me.btnAggiungiAlDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungiAlDoc.UseVisualStyleBackColor = False
        '
        'txtValoreCella
        '
        Me.txtValoreCella.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtValoreCella.Location = New System.Drawing.Point(416, 11)
        Me.txtValoreCella.Name = "txtValoreCella"
        Me.txtValoreCella.Size = New System.Drawing.Size(92, 22)
        Me.txtValoreCella.TabIndex = 706
        Me.txtValoreCella.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(266, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Associazione Reparti alle varie Aliquote Iva"
        '
        'btnDescIVA
        '
        Me.btnDescIVA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDescIVA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDescIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDescIVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDescIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDescIVA.Image = My.Resources.Resources.w10_search_25px
        Me.btnDescIVA.Location = New System.Drawing.Point(336, 44)
        Me.btnDescIVA.Name = "btnDescIVA"
        Me.btnDescIVA.Size = New System.Drawing.Size(30, 30)
        Me.btnDescIVA.TabIndex = 931
        Me.btnDescIVA.UseVisualStyleBackColor = False
        '
        'cmbCodiceIVA
        '
        Me.cmbCodiceIVA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCodiceIVA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCodiceIVA.BackColor = System.Drawing.Color.Lavender
        Me.cmbCodiceIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodiceIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiceIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCodiceIVA.FormattingEnabled = True
        Me.cmbCodiceIVA.Location = New System.Drawing.Point(12, 50)
        Me.cmbCodiceIVA.Name = "cmbCodiceIVA"
        Me.cmbCodiceIVA.Size = New System.Drawing.Size(319, 21)
        Me.cmbCodiceIVA.TabIndex = 535
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 536
        Me.Label5.Text = "Aliq. IVA (%)"
        '
        'dgReparti
        '
        Me.dgReparti.AllowUserToAddRows = False
        Me.dgReparti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgReparti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgReparti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.NumReparto, Me.Descrizione, Me.IDCodiceIva, Me.Aliquota, Me.Elimina})
        Me.dgReparti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgReparti.Location = New System.Drawing.Point(15, 117)
        Me.dgReparti.MultiSelect = False
        Me.dgReparti.Name = "dgReparti"
        Me.dgReparti.RowHeadersWidth = 30
        Me.dgReparti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgReparti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgReparti.Size = New System.Drawing.Size(539, 353)
        Me.dgReparti.TabIndex = 0
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        Me.ID.Width = 40
        '
        'NumReparto
        '
        Me.NumReparto.DataPropertyName = "NumReparto"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumReparto.DefaultCellStyle = DataGridViewCellStyle1
        Me.NumReparto.HeaderText = "Num. Reparto"
        Me.NumReparto.Name = "NumReparto"
        Me.NumReparto.Width = 80
        '
        'Descrizione
        '
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione Reparto"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        '
        'IDCodiceIva
        '
        Me.IDCodiceIva.DataPropertyName = "IDCodiceIva"
        Me.IDCodiceIva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IDCodiceIva.HeaderText = "Descriz. Iva"
        Me.IDCodiceIva.Name = "IDCodiceIva"
        Me.IDCodiceIva.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IDCodiceIva.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.IDCodiceIva.Width = 150
        '
        'Aliquota
        '
        Me.Aliquota.DataPropertyName = "Aliquota"
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = "0"
        Me.Aliquota.DefaultCellStyle = DataGridViewCellStyle2
        Me.Aliquota.HeaderText = "Aliquota"
        Me.Aliquota.Name = "Aliquota"
        Me.Aliquota.ReadOnly = True
        Me.Aliquota.Width = 60
        '
        'Elimina
        '
        Me.Elimina.HeaderText = "Elimina"
        Me.Elimina.Name = "Elimina"
        Me.Elimina.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Elimina.Text = "Elimina"
        Me.Elimina.ToolTipText = "Elimina"
        Me.Elimina.UseColumnTextForLinkValue = True
        Me.Elimina.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'TabPulsanti
        '
        Me.TabPulsanti.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPulsanti.Controls.Add(Me.chkDisattivaTastiRapidi)
        Me.TabPulsanti.Controls.Add(Me.Panel3)
        Me.TabPulsanti.Controls.Add(Me.Panel2)
        Me.TabPulsanti.Controls.Add(Me.Panel1)
        Me.TabPulsanti.Location = New System.Drawing.Point(4, 32)
        Me.TabPulsanti.Name = "TabPulsanti"
        Me.TabPulsanti.Size = New System.Drawing.Size(719, 604)
        Me.TabPulsanti.TabIndex = 2
        Me.TabPulsanti.Text = "Config. Pulsanti"
        '
        'chkDisattivaTastiRapidi
        '
        Me.chkDisattivaTastiRapidi.AutoSize = True
        Me.chkDisattivaTastiRapidi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkDisattivaTastiRapidi.Location = New System.Drawing.Point(21, 470)
        Me.chkDisattivaTastiRapidi.Name = "chkDisattivaTastiRapidi"
        Me.chkDisattivaTastiRapidi.Size = New System.Drawing.Size(207, 17)
        Me.chkDisattivaTastiRapidi.TabIndex = 640
        Me.chkDisattivaTastiRapidi.Text = "Disattiva tasto F5 Stampa scontrino"
        Me.chkDisattivaTastiRapidi.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.chkNuovaVenditaAutomatica)
        Me.Panel3.Location = New System.Drawing.Point(21, 361)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(515, 86)
        Me.Panel3.TabIndex = 639
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(138, 17)
        Me.Label7.TabIndex = 959
        Me.Label7.Text = "Registrazione vendita"
        '
        'chkNuovaVenditaAutomatica
        '
        Me.chkNuovaVenditaAutomatica.AutoSize = True
        Me.chkNuovaVenditaAutomatica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkNuovaVenditaAutomatica.Location = New System.Drawing.Point(25, 40)
        Me.chkNuovaVenditaAutomatica.Name = "chkNuovaVenditaAutomatica"
        Me.chkNuovaVenditaAutomatica.Size = New System.Drawing.Size(240, 17)
        Me.chkNuovaVenditaAutomatica.TabIndex = 0
        Me.chkNuovaVenditaAutomatica.Text = "Imposta in automatico una nuova vendita"
        Me.chkNuovaVenditaAutomatica.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Del4)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Del3)
        Me.Panel2.Controls.Add(Me.txtDescrBtn1ModPagVB)
        Me.Panel2.Controls.Add(Me.Del2)
        Me.Panel2.Controls.Add(Me.txtDescrBtn3ModPagVB)
        Me.Panel2.Controls.Add(Me.Del1)
        Me.Panel2.Controls.Add(Me.Label128)
        Me.Panel2.Controls.Add(Me.btnModPagPredef1)
        Me.Panel2.Controls.Add(Me.Label129)
        Me.Panel2.Controls.Add(Me.btnModPagPredef2)
        Me.Panel2.Controls.Add(Me.txtDescrBtn4ModPagVB)
        Me.Panel2.Controls.Add(Me.btnModPagPredef3)
        Me.Panel2.Controls.Add(Me.txtIDModPag1)
        Me.Panel2.Controls.Add(Me.btnModPagPredef4)
        Me.Panel2.Controls.Add(Me.txtIDModPag2)
        Me.Panel2.Controls.Add(Me.txtDescrBtn2ModPagVB)
        Me.Panel2.Controls.Add(Me.txtIDModPag3)
        Me.Panel2.Controls.Add(Me.Label127)
        Me.Panel2.Controls.Add(Me.Label126)
        Me.Panel2.Controls.Add(Me.txtIDModPag4)
        Me.Panel2.Location = New System.Drawing.Point(21, 90)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(515, 265)
        Me.Panel2.TabIndex = 638
        '
        'Del4
        '
        Me.Del4.BackColor = System.Drawing.Color.GhostWhite
        Me.Del4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Del4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Del4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Del4.Image = My.Resources.Resources.w10_delete_25px
        Me.Del4.Location = New System.Drawing.Point(342, 210)
        Me.Del4.Name = "Del4"
        Me.Del4.Size = New System.Drawing.Size(30, 30)
        Me.Del4.TabIndex = 731
        Me.Del4.TabStop = False
        Me.Del4.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, -1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(224, 17)
        Me.Label6.TabIndex = 958
        Me.Label6.Text = "Impostazione pagamenti predefiniti"
        '
        'Del3
        '
        Me.Del3.BackColor = System.Drawing.Color.GhostWhite
        Me.Del3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Del3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Del3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Del3.Image = My.Resources.Resources.w10_delete_25px
        Me.Del3.Location = New System.Drawing.Point(342, 158)
        Me.Del3.Name = "Del3"
        Me.Del3.Size = New System.Drawing.Size(30, 30)
        Me.Del3.TabIndex = 730
        Me.Del3.TabStop = False
        Me.Del3.UseVisualStyleBackColor = False
        '
        'txtDescrBtn1ModPagVB
        '
        Me.txtDescrBtn1ModPagVB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDescrBtn1ModPagVB.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrBtn1ModPagVB.Location = New System.Drawing.Point(21, 60)
        Me.txtDescrBtn1ModPagVB.MaxLength = 18
        Me.txtDescrBtn1ModPagVB.Name = "txtDescrBtn1ModPagVB"
        Me.txtDescrBtn1ModPagVB.ReadOnly = True
        Me.txtDescrBtn1ModPagVB.Size = New System.Drawing.Size(281, 24)
        Me.txtDescrBtn1ModPagVB.TabIndex = 684
        '
        'Del2
        '
        Me.Del2.BackColor = System.Drawing.Color.GhostWhite
        Me.Del2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Del2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Del2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Del2.Image = My.Resources.Resources.w10_delete_25px
        Me.Del2.Location = New System.Drawing.Point(342, 106)
        Me.Del2.Name = "Del2"
        Me.Del2.Size = New System.Drawing.Size(30, 30)
        Me.Del2.TabIndex = 729
        Me.Del2.TabStop = False
        Me.Del2.UseVisualStyleBackColor = False
        '
        'txtDescrBtn3ModPagVB
        '
        Me.txtDescrBtn3ModPagVB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDescrBtn3ModPagVB.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrBtn3ModPagVB.Location = New System.Drawing.Point(21, 164)
        Me.txtDescrBtn3ModPagVB.MaxLength = 18
        Me.txtDescrBtn3ModPagVB.Name = "txtDescrBtn3ModPagVB"
        Me.txtDescrBtn3ModPagVB.ReadOnly = True
        Me.txtDescrBtn3ModPagVB.Size = New System.Drawing.Size(281, 24)
        Me.txtDescrBtn3ModPagVB.TabIndex = 690
        '
        'Del1
        '
        Me.Del1.BackColor = System.Drawing.Color.GhostWhite
        Me.Del1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Del1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Del1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Del1.Image = My.Resources.Resources.w10_delete_25px
        Me.Del1.Location = New System.Drawing.Point(342, 58)
        Me.Del1.Name = "Del1"
        Me.Del1.Size = New System.Drawing.Size(30, 30)
        Me.Del1.TabIndex = 728
        Me.Del1.TabStop = False
        Me.Del1.UseVisualStyleBackColor = False
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(18, 196)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(132, 15)
        Me.Label128.TabIndex = 694
        Me.Label128.Text = "Pulsante 4 - Descrizione"
        '
        'btnModPagPredef1
        '
        Me.btnModPagPredef1.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModPagPredef1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModPagPredef1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModPagPredef1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModPagPredef1.Image = My.Resources.Resources.w10_search_25px
        Me.btnModPagPredef1.Location = New System.Drawing.Point(308, 58)
        Me.btnModPagPredef1.Name = "btnModPagPredef1"
        Me.btnModPagPredef1.Size = New System.Drawing.Size(30, 30)
        Me.btnModPagPredef1.TabIndex = 724
        Me.btnModPagPredef1.TabStop = False
        Me.btnModPagPredef1.UseVisualStyleBackColor = False
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(18, 144)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(132, 15)
        Me.Label129.TabIndex = 691
        Me.Label129.Text = "Pulsante 3 - Descrizione"
        '
        'btnModPagPredef2
        '
        Me.btnModPagPredef2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModPagPredef2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModPagPredef2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModPagPredef2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModPagPredef2.Image = My.Resources.Resources.w10_search_25px
        Me.btnModPagPredef2.Location = New System.Drawing.Point(308, 106)
        Me.btnModPagPredef2.Name = "btnModPagPredef2"
        Me.btnModPagPredef2.Size = New System.Drawing.Size(30, 30)
        Me.btnModPagPredef2.TabIndex = 725
        Me.btnModPagPredef2.TabStop = False
        Me.btnModPagPredef2.UseVisualStyleBackColor = False
        '
        'txtDescrBtn4ModPagVB
        '
        Me.txtDescrBtn4ModPagVB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDescrBtn4ModPagVB.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrBtn4ModPagVB.Location = New System.Drawing.Point(21, 216)
        Me.txtDescrBtn4ModPagVB.MaxLength = 18
        Me.txtDescrBtn4ModPagVB.Name = "txtDescrBtn4ModPagVB"
        Me.txtDescrBtn4ModPagVB.ReadOnly = True
        Me.txtDescrBtn4ModPagVB.Size = New System.Drawing.Size(281, 24)
        Me.txtDescrBtn4ModPagVB.TabIndex = 693
        '
        'btnModPagPredef3
        '
        Me.btnModPagPredef3.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModPagPredef3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModPagPredef3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModPagPredef3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModPagPredef3.Image = My.Resources.Resources.w10_search_25px
        Me.btnModPagPredef3.Location = New System.Drawing.Point(308, 158)
        Me.btnModPagPredef3.Name = "btnModPagPredef3"
        Me.btnModPagPredef3.Size = New System.Drawing.Size(30, 30)
        Me.btnModPagPredef3.TabIndex = 726
        Me.btnModPagPredef3.TabStop = False
        Me.btnModPagPredef3.UseVisualStyleBackColor = False
        '
        'txtIDModPag1
        '
        Me.txtIDModPag1.AcceptsReturn = True
        Me.txtIDModPag1.AcceptsTab = True
        Me.txtIDModPag1.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDModPag1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtIDModPag1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDModPag1.Location = New System.Drawing.Point(226, 38)
        Me.txtIDModPag1.MaxLength = 3276700
        Me.txtIDModPag1.Name = "txtIDModPag1"
        Me.txtIDModPag1.ReadOnly = True
        Me.txtIDModPag1.Size = New System.Drawing.Size(50, 20)
        Me.txtIDModPag1.TabIndex = 696
        Me.txtIDModPag1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDModPag1.Visible = False
        '
        'btnModPagPredef4
        '
        Me.btnModPagPredef4.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModPagPredef4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModPagPredef4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModPagPredef4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModPagPredef4.Image = My.Resources.Resources.w10_search_25px
        Me.btnModPagPredef4.Location = New System.Drawing.Point(308, 210)
        Me.btnModPagPredef4.Name = "btnModPagPredef4"
        Me.btnModPagPredef4.Size = New System.Drawing.Size(30, 30)
        Me.btnModPagPredef4.TabIndex = 727
        Me.btnModPagPredef4.TabStop = False
        Me.btnModPagPredef4.UseVisualStyleBackColor = False
        '
        'txtIDModPag2
        '
        Me.txtIDModPag2.AcceptsReturn = True
        Me.txtIDModPag2.AcceptsTab = True
        Me.txtIDModPag2.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDModPag2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtIDModPag2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDModPag2.Location = New System.Drawing.Point(226, 90)
        Me.txtIDModPag2.MaxLength = 3276700
        Me.txtIDModPag2.Name = "txtIDModPag2"
        Me.txtIDModPag2.ReadOnly = True
        Me.txtIDModPag2.Size = New System.Drawing.Size(50, 20)
        Me.txtIDModPag2.TabIndex = 697
        Me.txtIDModPag2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDModPag2.Visible = False
        '
        'txtDescrBtn2ModPagVB
        '
        Me.txtDescrBtn2ModPagVB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDescrBtn2ModPagVB.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrBtn2ModPagVB.Location = New System.Drawing.Point(21, 112)
        Me.txtDescrBtn2ModPagVB.MaxLength = 18
        Me.txtDescrBtn2ModPagVB.Name = "txtDescrBtn2ModPagVB"
        Me.txtDescrBtn2ModPagVB.ReadOnly = True
        Me.txtDescrBtn2ModPagVB.Size = New System.Drawing.Size(281, 24)
        Me.txtDescrBtn2ModPagVB.TabIndex = 687
        '
        'txtIDModPag3
        '
        Me.txtIDModPag3.AcceptsReturn = True
        Me.txtIDModPag3.AcceptsTab = True
        Me.txtIDModPag3.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDModPag3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtIDModPag3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDModPag3.Location = New System.Drawing.Point(226, 140)
        Me.txtIDModPag3.MaxLength = 3276700
        Me.txtIDModPag3.Name = "txtIDModPag3"
        Me.txtIDModPag3.ReadOnly = True
        Me.txtIDModPag3.Size = New System.Drawing.Size(50, 20)
        Me.txtIDModPag3.TabIndex = 698
        Me.txtIDModPag3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDModPag3.Visible = False
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(18, 40)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(132, 15)
        Me.Label127.TabIndex = 685
        Me.Label127.Text = "Pulsante 1 - Descrizione"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(18, 92)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(132, 15)
        Me.Label126.TabIndex = 688
        Me.Label126.Text = "Pulsante 2 - Descrizione"
        '
        'txtIDModPag4
        '
        Me.txtIDModPag4.AcceptsReturn = True
        Me.txtIDModPag4.AcceptsTab = True
        Me.txtIDModPag4.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDModPag4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtIDModPag4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDModPag4.Location = New System.Drawing.Point(226, 194)
        Me.txtIDModPag4.MaxLength = 3276700
        Me.txtIDModPag4.Name = "txtIDModPag4"
        Me.txtIDModPag4.ReadOnly = True
        Me.txtIDModPag4.Size = New System.Drawing.Size(50, 20)
        Me.txtIDModPag4.TabIndex = 699
        Me.txtIDModPag4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDModPag4.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.CNumPulsanti)
        Me.Panel1.Controls.Add(Me.txtNumPulsanti)
        Me.Panel1.Location = New System.Drawing.Point(21, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(515, 67)
        Me.Panel1.TabIndex = 637
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(208, 17)
        Me.Label4.TabIndex = 957
        Me.Label4.Text = "Numero pulsanti prodotti  visibili"
        '
        'CNumPulsanti
        '
        Me.CNumPulsanti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CNumPulsanti.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CNumPulsanti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CNumPulsanti.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CNumPulsanti.FormattingEnabled = True
        Me.CNumPulsanti.Items.AddRange(New Object() {"10", "20", "25", "30", "35", "40", "45", "50", "53", "55", "60", "65", "70", "75", "80"})
        Me.CNumPulsanti.Location = New System.Drawing.Point(24, 31)
        Me.CNumPulsanti.Name = "CNumPulsanti"
        Me.CNumPulsanti.Size = New System.Drawing.Size(121, 23)
        Me.CNumPulsanti.TabIndex = 956
        '
        'txtNumPulsanti
        '
        Me.txtNumPulsanti.BackColor = System.Drawing.Color.White
        Me.txtNumPulsanti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumPulsanti.Location = New System.Drawing.Point(151, 30)
        Me.txtNumPulsanti.Name = "txtNumPulsanti"
        Me.txtNumPulsanti.Size = New System.Drawing.Size(34, 22)
        Me.txtNumPulsanti.TabIndex = 955
        Me.txtNumPulsanti.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumPulsanti.Visible = False
        '
        'TabColonne
        '
        Me.TabColonne.BackColor = System.Drawing.Color.GhostWhite
        Me.TabColonne.Controls.Add(Me.chkNascondiPrezzoSuDisplayTotale)
        Me.TabColonne.Controls.Add(Me.chkNascondiPrezzoSuDisplayDettagli)
        Me.TabColonne.Controls.Add(Me.Label2)
        Me.TabColonne.Controls.Add(Me.dgElenco)
        Me.TabColonne.Location = New System.Drawing.Point(4, 32)
        Me.TabColonne.Name = "TabColonne"
        Me.TabColonne.Padding = New System.Windows.Forms.Padding(3)
        Me.TabColonne.Size = New System.Drawing.Size(719, 604)
        Me.TabColonne.TabIndex = 0
        Me.TabColonne.Text = "Config. Colonne"
        '
        'chkNascondiPrezzoSuDisplayTotale
        '
        Me.chkNascondiPrezzoSuDisplayTotale.AutoSize = True
        Me.chkNascondiPrezzoSuDisplayTotale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkNascondiPrezzoSuDisplayTotale.Location = New System.Drawing.Point(415, 74)
        Me.chkNascondiPrezzoSuDisplayTotale.Name = "chkNascondiPrezzoSuDisplayTotale"
        Me.chkNascondiPrezzoSuDisplayTotale.Size = New System.Drawing.Size(241, 17)
        Me.chkNascondiPrezzoSuDisplayTotale.TabIndex = 642
        Me.chkNascondiPrezzoSuDisplayTotale.Text = "Nascondi importo totale sul display Touch"
        Me.chkNascondiPrezzoSuDisplayTotale.UseVisualStyleBackColor = True
        '
        'chkNascondiPrezzoSuDisplayDettagli
        '
        Me.chkNascondiPrezzoSuDisplayDettagli.AutoSize = True
        Me.chkNascondiPrezzoSuDisplayDettagli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkNascondiPrezzoSuDisplayDettagli.Location = New System.Drawing.Point(415, 41)
        Me.chkNascondiPrezzoSuDisplayDettagli.Name = "chkNascondiPrezzoSuDisplayDettagli"
        Me.chkNascondiPrezzoSuDisplayDettagli.Size = New System.Drawing.Size(251, 17)
        Me.chkNascondiPrezzoSuDisplayDettagli.TabIndex = 641
        Me.chkNascondiPrezzoSuDisplayDettagli.Text = "Nascondi importo dettagli sul display Touch"
        Me.chkNascondiPrezzoSuDisplayDettagli.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(172, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Nascondi / Mostra colonne"
        '
        'dgElenco
        '
        Me.dgElenco.AllowUserToAddRows = False
        Me.dgElenco.AllowUserToDeleteRows = False
        Me.dgElenco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgElenco.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgElenco.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElenco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_NomeColonna, Me.col_Abilita})
        Me.dgElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElenco.Location = New System.Drawing.Point(18, 32)
        Me.dgElenco.MultiSelect = False
        Me.dgElenco.Name = "dgElenco"
        Me.dgElenco.ReadOnly = True
        Me.dgElenco.RowHeadersVisible = False
        Me.dgElenco.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgElenco.RowTemplate.Height = 30
        Me.dgElenco.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgElenco.Size = New System.Drawing.Size(365, 530)
        Me.dgElenco.TabIndex = 634
        '
        'col_NomeColonna
        '
        Me.col_NomeColonna.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_NomeColonna.HeaderText = "Colonna"
        Me.col_NomeColonna.Name = "col_NomeColonna"
        Me.col_NomeColonna.ReadOnly = True
        '
        'col_Abilita
        '
        Me.col_Abilita.HeaderText = "Abilita"
        Me.col_Abilita.Name = "col_Abilita"
        Me.col_Abilita.ReadOnly = True
        Me.col_Abilita.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Abilita.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Abilita.Width = 80
        '
        'TabConfigurazione
        '
        Me.TabConfigurazione.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabConfigurazione.Controls.Add(Me.TabColonne)
        Me.TabConfigurazione.Controls.Add(Me.TabPulsanti)
        Me.TabConfigurazione.Controls.Add(Me.TabRepartiIva)
        Me.TabConfigurazione.Controls.Add(Me.TabRegCassa)
        Me.TabConfigurazione.Controls.Add(Me.TabPageReportStampa)
        Me.TabConfigurazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabConfigurazione.ItemSize = New System.Drawing.Size(120, 28)
        Me.TabConfigurazione.Location = New System.Drawing.Point(6, 63)
        Me.TabConfigurazione.Name = "TabConfigurazione"
        Me.TabConfigurazione.SelectedIndex = 0
        Me.TabConfigurazione.Size = New System.Drawing.Size(727, 640)
        Me.TabConfigurazione.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabConfigurazione.TabIndex = 729
        '
        'TabRegCassa
        '
        Me.TabRegCassa.BackColor = System.Drawing.Color.GhostWhite
        Me.TabRegCassa.Controls.Add(Me.Label183)
        Me.TabRegCassa.Controls.Add(Me.txtIDCassa)
        Me.TabRegCassa.Controls.Add(Me.btnPathFileScontrino)
        Me.TabRegCassa.Controls.Add(Me.txtPercorsoECR)
        Me.TabRegCassa.Controls.Add(Me.Label28)
        Me.TabRegCassa.Controls.Add(Me.Label29)
        Me.TabRegCassa.Controls.Add(Me.txtCodAttivazioneECR)
        Me.TabRegCassa.Controls.Add(Me.Label181)
        Me.TabRegCassa.Controls.Add(Me.cmbPortaCom)
        Me.TabRegCassa.Controls.Add(Me.cmbModRegCassa)
        Me.TabRegCassa.Controls.Add(Me.Label182)
        Me.TabRegCassa.Location = New System.Drawing.Point(4, 32)
        Me.TabRegCassa.Name = "TabRegCassa"
        Me.TabRegCassa.Padding = New System.Windows.Forms.Padding(3)
        Me.TabRegCassa.Size = New System.Drawing.Size(719, 604)
        Me.TabRegCassa.TabIndex = 3
        Me.TabRegCassa.Text = "Reg. di Cassa"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(371, 118)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(106, 13)
        Me.Label183.TabIndex = 932
        Me.Label183.Text = "Identificativo Cassa"
        '
        'txtIDCassa
        '
        Me.txtIDCassa.Location = New System.Drawing.Point(368, 134)
        Me.txtIDCassa.Name = "txtIDCassa"
        Me.txtIDCassa.Size = New System.Drawing.Size(246, 22)
        Me.txtIDCassa.TabIndex = 931
        '
        'btnPathFileScontrino
        '
        Me.btnPathFileScontrino.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPathFileScontrino.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPathFileScontrino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPathFileScontrino.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPathFileScontrino.Image = My.Resources.Resources.w10_search_25px
        Me.btnPathFileScontrino.Location = New System.Drawing.Point(620, 223)
        Me.btnPathFileScontrino.Name = "btnPathFileScontrino"
        Me.btnPathFileScontrino.Size = New System.Drawing.Size(30, 30)
        Me.btnPathFileScontrino.TabIndex = 930
        Me.btnPathFileScontrino.UseVisualStyleBackColor = False
        '
        'txtPercorsoECR
        '
        Me.txtPercorsoECR.Location = New System.Drawing.Point(14, 228)
        Me.txtPercorsoECR.Name = "txtPercorsoECR"
        Me.txtPercorsoECR.Size = New System.Drawing.Size(600, 22)
        Me.txtPercorsoECR.TabIndex = 927
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(16, 207)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(227, 13)
        Me.Label28.TabIndex = 929
        Me.Label28.Text = "Imposta il percorso del file dello scontrino:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(17, 118)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(247, 13)
        Me.Label29.TabIndex = 926
        Me.Label29.Text = "Codice di Attivazione relativo al N° di Matricola"
        '
        'txtCodAttivazioneECR
        '
        Me.txtCodAttivazioneECR.Location = New System.Drawing.Point(14, 134)
        Me.txtCodAttivazioneECR.Name = "txtCodAttivazioneECR"
        Me.txtCodAttivazioneECR.Size = New System.Drawing.Size(332, 22)
        Me.txtCodAttivazioneECR.TabIndex = 925
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(475, 38)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(63, 13)
        Me.Label181.TabIndex = 924
        Me.Label181.Text = "Porta COM"
        '
        'cmbPortaCom
        '
        Me.cmbPortaCom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPortaCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPortaCom.FormattingEnabled = True
        Me.cmbPortaCom.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.cmbPortaCom.Location = New System.Drawing.Point(477, 55)
        Me.cmbPortaCom.Name = "cmbPortaCom"
        Me.cmbPortaCom.Size = New System.Drawing.Size(85, 21)
        Me.cmbPortaCom.TabIndex = 923
        '
        'cmbModRegCassa
        '
        Me.cmbModRegCassa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbModRegCassa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModRegCassa.FormattingEnabled = True
        Me.cmbModRegCassa.Items.AddRange(New Object() {"", "CUSTOM", "DITRON", "EPSON", "OLIVETTI"})
        Me.cmbModRegCassa.Location = New System.Drawing.Point(14, 55)
        Me.cmbModRegCassa.Name = "cmbModRegCassa"
        Me.cmbModRegCassa.Size = New System.Drawing.Size(432, 21)
        Me.cmbModRegCassa.TabIndex = 921
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(16, 38)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(326, 13)
        Me.Label182.TabIndex = 922
        Me.Label182.Text = "Modelli Reg.Cassa (per Specifiche obbligatorie file di scambio)"
        '
        'TabPageReportStampa
        '
        Me.TabPageReportStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageReportStampa.Controls.Add(Me.chkNonVisTotIvatiInStampa)
        Me.TabPageReportStampa.Controls.Add(Me.chkVisIntestazioneAzienda)
        Me.TabPageReportStampa.Controls.Add(Me.chkMostraSoloTotDoc)
        Me.TabPageReportStampa.Location = New System.Drawing.Point(4, 32)
        Me.TabPageReportStampa.Name = "TabPageReportStampa"
        Me.TabPageReportStampa.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageReportStampa.Size = New System.Drawing.Size(719, 604)
        Me.TabPageReportStampa.TabIndex = 4
        Me.TabPageReportStampa.Text = "Report Stampa"
        '
        'btnRegCassa
        '
        Me.btnRegCassa.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnRegCassa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRegCassa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegCassa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegCassa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegCassa.ForeColor = System.Drawing.Color.White
        Me.btnRegCassa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegCassa.Location = New System.Drawing.Point(303, 7)
        Me.btnRegCassa.Name = "btnRegCassa"
        Me.btnRegCassa.Size = New System.Drawing.Size(93, 50)
        Me.btnRegCassa.TabIndex = 4
        Me.btnRegCassa.Text = "Registratore di Cassa"
        Me.btnRegCassa.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(300, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 50)
        Me.Button1.TabIndex = 908
        Me.Button1.Text = "Reg di Cassa"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btnReportStampa
        '
        Me.btnReportStampa.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnReportStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReportStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReportStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReportStampa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReportStampa.ForeColor = System.Drawing.Color.White
        Me.btnReportStampa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReportStampa.Location = New System.Drawing.Point(400, 8)
        Me.btnReportStampa.Name = "btnReportStampa"
        Me.btnReportStampa.Size = New System.Drawing.Size(93, 50)
        Me.btnReportStampa.TabIndex = 5
        Me.btnReportStampa.Text = "Rerport Stampa"
        Me.btnReportStampa.UseVisualStyleBackColor = False
        '
        'chkMostraSoloTotDoc
        '
        Me.chkMostraSoloTotDoc.AutoSize = True
        Me.chkMostraSoloTotDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMostraSoloTotDoc.Location = New System.Drawing.Point(26, 31)
        Me.chkMostraSoloTotDoc.Name = "chkMostraSoloTotDoc"
        Me.chkMostraSoloTotDoc.Size = New System.Drawing.Size(179, 17)
        Me.chkMostraSoloTotDoc.TabIndex = 643
        Me.chkMostraSoloTotDoc.Text = "Mostra solo totali documento"
        Me.chkMostraSoloTotDoc.UseVisualStyleBackColor = True
        '
        'chkNonVisTotIvatiInStampa
        '
        Me.chkNonVisTotIvatiInStampa.AutoSize = True
        Me.chkNonVisTotIvatiInStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkNonVisTotIvatiInStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkNonVisTotIvatiInStampa.Location = New System.Drawing.Point(26, 91)
        Me.chkNonVisTotIvatiInStampa.Name = "chkNonVisTotIvatiInStampa"
        Me.chkNonVisTotIvatiInStampa.Size = New System.Drawing.Size(196, 17)
        Me.chkNonVisTotIvatiInStampa.TabIndex = 645
        Me.chkNonVisTotIvatiInStampa.Text = "Nascondi Totali Ivati nella stampa"
        Me.chkNonVisTotIvatiInStampa.UseVisualStyleBackColor = True
        '
        'chkVisIntestazioneAzienda
        '
        Me.chkVisIntestazioneAzienda.AutoSize = True
        Me.chkVisIntestazioneAzienda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkVisIntestazioneAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkVisIntestazioneAzienda.Location = New System.Drawing.Point(26, 61)
        Me.chkVisIntestazioneAzienda.Name = "chkVisIntestazioneAzienda"
        Me.chkVisIntestazioneAzienda.Size = New System.Drawing.Size(252, 17)
        Me.chkVisIntestazioneAzienda.TabIndex = 644
        Me.chkVisIntestazioneAzienda.Text = "Nascondi intestazione Azienda nella stampa"
        Me.chkVisIntestazioneAzienda.UseVisualStyleBackColor = True
        '
        'frmConfigVBTouch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(739, 706)
        Me.Controls.Add(Me.btnReportStampa)
        Me.Controls.Add(Me.btnRegCassa)
        Me.Controls.Add(Me.btnPulsanti)
        Me.Controls.Add(Me.btnRepartiIva)
        Me.Controls.Add(Me.btnColonne)
        Me.Controls.Add(Me.TabConfigurazione)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfigVBTouch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impostazioni"
        Me.TabRepartiIva.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.dgReparti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPulsanti.ResumeLayout(False)
        Me.TabPulsanti.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabColonne.ResumeLayout(False)
        Me.TabColonne.PerformLayout()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabConfigurazione.ResumeLayout(False)
        Me.TabRegCassa.ResumeLayout(False)
        Me.TabRegCassa.PerformLayout()
        Me.TabPageReportStampa.ResumeLayout(False)
        Me.TabPageReportStampa.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
