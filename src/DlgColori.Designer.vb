<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgColori
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgColori))
        Me.dgGrid = New System.Windows.Forms.DataGridView()
        Me.IDcolore_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCategColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HexColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CategoriaColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAssocia = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colModifica = New System.Windows.Forms.DataGridViewImageColumn()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.btnSaveUpdate = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkAssociati = New System.Windows.Forms.CheckBox()
        Me.lnkNewCategory = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnCategColori = New System.Windows.Forms.Button()
        Me.txtIDCategColore = New System.Windows.Forms.TextBox()
        Me.cmbCategoriaColori = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.delFiltro = New System.Windows.Forms.LinkLabel()
        Me.txtFiltroColore = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgGrid
        '
        Me.dgGrid.AllowUserToAddRows = False
        Me.dgGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDcolore_, Me.IDCategColore, Me.DescrColore, Me.HexColor, Me.CategoriaColore, Me.colAssocia, Me.colModifica})
        Me.dgGrid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgGrid.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgGrid.Location = New System.Drawing.Point(4, 108)
        Me.dgGrid.MultiSelect = False
        Me.dgGrid.Name = "dgGrid"
        Me.dgGrid.ReadOnly = True
        Me.dgGrid.RowHeadersVisible = False
        Me.dgGrid.RowHeadersWidth = 4
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.PaleTurquoise
        Me.dgGrid.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgGrid.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.GhostWhite
        Me.dgGrid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgGrid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgGrid.RowTemplate.Height = 18
        Me.dgGrid.Size = New System.Drawing.Size(572, 394)
        Me.dgGrid.TabIndex = 144
        '
        'IDcolore_
        '
        Me.IDcolore_.DataPropertyName = "IDColore"
        Me.IDcolore_.HeaderText = "ID"
        Me.IDcolore_.MinimumWidth = 50
        Me.IDcolore_.Name = "IDcolore_"
        Me.IDcolore_.ReadOnly = True
        Me.IDcolore_.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IDcolore_.Width = 50
        '
        'IDCategColore
        '
        Me.IDCategColore.DataPropertyName = "IDCategColore"
        Me.IDCategColore.HeaderText = "IDCategColore"
        Me.IDCategColore.Name = "IDCategColore"
        Me.IDCategColore.ReadOnly = True
        Me.IDCategColore.Visible = False
        '
        'DescrColore
        '
        Me.DescrColore.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DescrColore.DataPropertyName = "DescrizioneColore"
        Me.DescrColore.HeaderText = "Colore"
        Me.DescrColore.Name = "DescrColore"
        Me.DescrColore.ReadOnly = True
        '
        'HexColor
        '
        Me.HexColor.DataPropertyName = "HexColor"
        Me.HexColor.HeaderText = "Cod. Colore"
        Me.HexColor.Name = "HexColor"
        Me.HexColor.ReadOnly = True
        Me.HexColor.Width = 80
        '
        'CategoriaColore
        '
        Me.CategoriaColore.DataPropertyName = "CategoriaColore"
        Me.CategoriaColore.HeaderText = "Categoria"
        Me.CategoriaColore.Name = "CategoriaColore"
        Me.CategoriaColore.ReadOnly = True
        Me.CategoriaColore.Width = 150
        '
        'colAssocia
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.NullValue = False
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(25, 0, 0, 0)
        Me.colAssocia.DefaultCellStyle = DataGridViewCellStyle6
        Me.colAssocia.HeaderText = "Associa alla Taglia"
        Me.colAssocia.MinimumWidth = 80
        Me.colAssocia.Name = "colAssocia"
        Me.colAssocia.ReadOnly = True
        Me.colAssocia.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colAssocia.ToolTipText = "Associa alla Taglia"
        Me.colAssocia.Width = 80
        '
        'colModifica
        '
        Me.colModifica.HeaderText = "Modifica"
        Me.colModifica.Image = My.Resources.Resources.img_ConfigInDg
        Me.colModifica.MinimumWidth = 60
        Me.colModifica.Name = "colModifica"
        Me.colModifica.ReadOnly = True
        Me.colModifica.Width = 60
        '
        'txtID
        '
        Me.txtID.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtID.Location = New System.Drawing.Point(91, 11)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(21, 22)
        Me.txtID.TabIndex = 147
        Me.txtID.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnNuovo)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.btnDel)
        Me.Panel1.Controls.Add(Me.txtID)
        Me.Panel1.Controls.Add(Me.btnEsci)
        Me.Panel1.Controls.Add(Me.btnSaveUpdate)
        Me.Panel1.Location = New System.Drawing.Point(4, 508)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(572, 41)
        Me.Panel1.TabIndex = 588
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
        Me.btnNuovo.Image = My.Resources.Resources.w10_add_22px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(238, 5)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(81, 30)
        Me.btnNuovo.TabIndex = 8
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.GhostWhite
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(4, 5)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(81, 30)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "Scegli"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = False
        Me.btnOK.Visible = False
        '
        'btnDel
        '
        Me.btnDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDel.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDel.ForeColor = System.Drawing.Color.Black
        Me.btnDel.Image = My.Resources.Resources.w10_trash_22px
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.Location = New System.Drawing.Point(400, 5)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(81, 30)
        Me.btnDel.TabIndex = 3
        Me.btnDel.Text = "Elimina"
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'btnEsci
        '
        Me.btnEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEsci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsci.ForeColor = System.Drawing.Color.Black
        Me.btnEsci.Image = My.Resources.Resources.w10_exit_22px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(481, 5)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(81, 30)
        Me.btnEsci.TabIndex = 1
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'btnSaveUpdate
        '
        Me.btnSaveUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveUpdate.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSaveUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSaveUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveUpdate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveUpdate.ForeColor = System.Drawing.Color.Black
        Me.btnSaveUpdate.Image = My.Resources.Resources.w10_save_22px
        Me.btnSaveUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveUpdate.Location = New System.Drawing.Point(319, 5)
        Me.btnSaveUpdate.Name = "btnSaveUpdate"
        Me.btnSaveUpdate.Size = New System.Drawing.Size(81, 30)
        Me.btnSaveUpdate.TabIndex = 2
        Me.btnSaveUpdate.Text = "Salva"
        Me.btnSaveUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveUpdate.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.chkAssociati)
        Me.Panel2.Controls.Add(Me.lnkNewCategory)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.btnCategColori)
        Me.Panel2.Controls.Add(Me.txtIDCategColore)
        Me.Panel2.Controls.Add(Me.cmbCategoriaColori)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.delFiltro)
        Me.Panel2.Controls.Add(Me.txtFiltroColore)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(572, 97)
        Me.Panel2.TabIndex = 589
        '
        'chkAssociati
        '
        Me.chkAssociati.AutoSize = True
        Me.chkAssociati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAssociati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAssociati.Location = New System.Drawing.Point(481, 60)
        Me.chkAssociati.Name = "chkAssociati"
        Me.chkAssociati.Size = New System.Drawing.Size(71, 30)
        Me.chkAssociati.TabIndex = 1601
        Me.chkAssociati.Text = "Colori " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Associati"
        Me.chkAssociati.UseVisualStyleBackColor = True
        '
        'lnkNewCategory
        '
        Me.lnkNewCategory.AutoSize = True
        Me.lnkNewCategory.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkNewCategory.LinkColor = System.Drawing.Color.Blue
        Me.lnkNewCategory.Location = New System.Drawing.Point(306, 8)
        Me.lnkNewCategory.Name = "lnkNewCategory"
        Me.lnkNewCategory.Size = New System.Drawing.Size(93, 13)
        Me.lnkNewCategory.TabIndex = 1600
        Me.lnkNewCategory.TabStop = True
        Me.lnkNewCategory.Text = "Nuova Categoria"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(404, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 1599
        Me.Label3.Text = "ID Categoria"
        '
        'btnCategColori
        '
        Me.btnCategColori.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCategColori.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCategColori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCategColori.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCategColori.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategColori.Image = My.Resources.Resources.w10_search_25px
        Me.btnCategColori.Location = New System.Drawing.Point(479, 19)
        Me.btnCategColori.Name = "btnCategColori"
        Me.btnCategColori.Size = New System.Drawing.Size(30, 30)
        Me.btnCategColori.TabIndex = 1598
        Me.btnCategColori.TabStop = False
        Me.btnCategColori.UseVisualStyleBackColor = False
        '
        'txtIDCategColore
        '
        Me.txtIDCategColore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDCategColore.Location = New System.Drawing.Point(407, 24)
        Me.txtIDCategColore.Name = "txtIDCategColore"
        Me.txtIDCategColore.ReadOnly = True
        Me.txtIDCategColore.Size = New System.Drawing.Size(68, 22)
        Me.txtIDCategColore.TabIndex = 1597
        Me.txtIDCategColore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDCategColore.WordWrap = False
        '
        'cmbCategoriaColori
        '
        Me.cmbCategoriaColori.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCategoriaColori.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCategoriaColori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCategoriaColori.DisplayMember = "SocietàF"
        Me.cmbCategoriaColori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoriaColori.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCategoriaColori.FormattingEnabled = True
        Me.cmbCategoriaColori.Location = New System.Drawing.Point(8, 24)
        Me.cmbCategoriaColori.Name = "cmbCategoriaColori"
        Me.cmbCategoriaColori.Size = New System.Drawing.Size(394, 21)
        Me.cmbCategoriaColori.TabIndex = 720
        Me.cmbCategoriaColori.ValueMember = "IDFornitore"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(8, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 13)
        Me.Label2.TabIndex = 719
        Me.Label2.Text = "Filtra per Categoria"
        '
        'delFiltro
        '
        Me.delFiltro.AutoSize = True
        Me.delFiltro.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.delFiltro.LinkColor = System.Drawing.Color.Blue
        Me.delFiltro.Location = New System.Drawing.Point(395, 52)
        Me.delFiltro.Name = "delFiltro"
        Me.delFiltro.Size = New System.Drawing.Size(80, 13)
        Me.delFiltro.TabIndex = 718
        Me.delFiltro.TabStop = True
        Me.delFiltro.Text = "Cancella Filtro"
        '
        'txtFiltroColore
        '
        Me.txtFiltroColore.AcceptsReturn = True
        Me.txtFiltroColore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFiltroColore.Location = New System.Drawing.Point(8, 68)
        Me.txtFiltroColore.Name = "txtFiltroColore"
        Me.txtFiltroColore.Size = New System.Drawing.Size(467, 22)
        Me.txtFiltroColore.TabIndex = 151
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(7, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 150
        Me.Label1.Text = "Filtra per Colore"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDColore"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDcolore"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "DescrizioneColore"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Colore"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "DescrizioneColore"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Associa alla Taglia"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 80
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.ToolTipText = "Associa alla Taglia"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "HexColor"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Codice Colore"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "CategoriaColore"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Categoria"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DlgColori
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(579, 551)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dgGrid)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgColori"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Colori"
        CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IDcategorieDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CategoriaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgGrid As System.Windows.Forms.DataGridView
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents btnSaveUpdate As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtFiltroColore As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents delFiltro As System.Windows.Forms.LinkLabel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmbCategoriaColori As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtIDCategColore As System.Windows.Forms.TextBox
    Friend WithEvents btnCategColori As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lnkNewCategory As System.Windows.Forms.LinkLabel
    Friend WithEvents IDcolore_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDCategColore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescrColore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HexColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CategoriaColore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAssocia As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colModifica As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents chkAssociati As System.Windows.Forms.CheckBox
End Class
