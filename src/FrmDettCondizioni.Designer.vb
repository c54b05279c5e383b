<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDettCondizioni
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDettCondizioni))
        Me.dgGrid = New System.Windows.Forms.DataGridView()
        Me.col_IDDettCateg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodCateg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CalcoloProvvSu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TipoCalcolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CondizioneProvvig = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ValTotImportoCondiz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ValScontoRigaCondiz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PercProvvigDaApplicare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDCategoriaArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Abilita = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnCategProvv = New System.Windows.Forms.Button()
        Me.txtDescrCategProvv = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtCodCategProvv = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.opzCalcSuRigaDocumento = New System.Windows.Forms.RadioButton()
        Me.opzCalcSuInteroDocumento = New System.Windows.Forms.RadioButton()
        Me.txtPercProvvigDaApplicare = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblTipoInfoCalcolo = New System.Windows.Forms.Label()
        Me.lblInfoTipoCalcolo = New System.Windows.Forms.Label()
        Me.cmbTipoDiCalcolo = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pan_SelTotImporto = New System.Windows.Forms.Panel()
        Me.txtTotImportoDoc = New System.Windows.Forms.TextBox()
        Me.lblTotImporto = New System.Windows.Forms.Label()
        Me.pan_SelScInRIga = New System.Windows.Forms.Panel()
        Me.lblScontoRiga = New System.Windows.Forms.Label()
        Me.txtScontoRiga = New System.Windows.Forms.TextBox()
        Me.cmbCondizCalcoloProvv = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pan_SelCategMerce = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.btnAssocia = New System.Windows.Forms.Button()
        Me.panPulsanti = New System.Windows.Forms.Panel()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnAggiungiCondizione = New System.Windows.Forms.Button()
        CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pan_SelTotImporto.SuspendLayout()
        Me.pan_SelScInRIga.SuspendLayout()
        Me.pan_SelCategMerce.SuspendLayout()
        Me.panPulsanti.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgGrid
        '
        Me.dgGrid.AllowUserToAddRows = False
        Me.dgGrid.AllowUserToDeleteRows = False
        Me.dgGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDDettCateg, Me.CodCateg, Me.col_CalcoloProvvSu, Me.col_TipoCalcolo, Me.col_CondizioneProvvig, Me.col_Categoria, Me.col_ValTotImportoCondiz, Me.col_ValScontoRigaCondiz, Me.col_PercProvvigDaApplicare, Me.col_IDCategoriaArt, Me.col_Abilita})
        Me.dgGrid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgGrid.Location = New System.Drawing.Point(5, 198)
        Me.dgGrid.Name = "dgGrid"
        Me.dgGrid.ReadOnly = True
        Me.dgGrid.RowHeadersVisible = False
        Me.dgGrid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgGrid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgGrid.Size = New System.Drawing.Size(878, 225)
        Me.dgGrid.TabIndex = 0
        '
        'col_IDDettCateg
        '
        Me.col_IDDettCateg.DataPropertyName = "IDDettCateg"
        Me.col_IDDettCateg.HeaderText = "IDDettCateg"
        Me.col_IDDettCateg.Name = "col_IDDettCateg"
        Me.col_IDDettCateg.ReadOnly = True
        Me.col_IDDettCateg.Visible = False
        Me.col_IDDettCateg.Width = 80
        '
        'CodCateg
        '
        Me.CodCateg.DataPropertyName = "CodCateg"
        Me.CodCateg.HeaderText = "Cod. Categ"
        Me.CodCateg.Name = "CodCateg"
        Me.CodCateg.ReadOnly = True
        Me.CodCateg.Visible = False
        '
        'col_CalcoloProvvSu
        '
        Me.col_CalcoloProvvSu.DataPropertyName = "CalcoloProvvSu"
        Me.col_CalcoloProvvSu.HeaderText = "Calcolo Provvigione Su"
        Me.col_CalcoloProvvSu.Name = "col_CalcoloProvvSu"
        Me.col_CalcoloProvvSu.ReadOnly = True
        Me.col_CalcoloProvvSu.Width = 120
        '
        'col_TipoCalcolo
        '
        Me.col_TipoCalcolo.DataPropertyName = "TipoCalcolo"
        Me.col_TipoCalcolo.HeaderText = "Tipo Calcolo"
        Me.col_TipoCalcolo.Name = "col_TipoCalcolo"
        Me.col_TipoCalcolo.ReadOnly = True
        '
        'col_CondizioneProvvig
        '
        Me.col_CondizioneProvvig.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_CondizioneProvvig.DataPropertyName = "CondizioneProvvig"
        Me.col_CondizioneProvvig.HeaderText = "Condizione Provvigione"
        Me.col_CondizioneProvvig.MinimumWidth = 150
        Me.col_CondizioneProvvig.Name = "col_CondizioneProvvig"
        Me.col_CondizioneProvvig.ReadOnly = True
        '
        'col_Categoria
        '
        Me.col_Categoria.DataPropertyName = "Categoria"
        Me.col_Categoria.HeaderText = "Categoria"
        Me.col_Categoria.Name = "col_Categoria"
        Me.col_Categoria.ReadOnly = True
        Me.col_Categoria.Width = 130
        '
        'col_ValTotImportoCondiz
        '
        Me.col_ValTotImportoCondiz.DataPropertyName = "ValTotImportoCondiz"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = "0"
        Me.col_ValTotImportoCondiz.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_ValTotImportoCondiz.HeaderText = "Tot. Importo Doc."
        Me.col_ValTotImportoCondiz.Name = "col_ValTotImportoCondiz"
        Me.col_ValTotImportoCondiz.ReadOnly = True
        '
        'col_ValScontoRigaCondiz
        '
        Me.col_ValScontoRigaCondiz.DataPropertyName = "ValScontoRigaCondiz"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = "0"
        Me.col_ValScontoRigaCondiz.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_ValScontoRigaCondiz.HeaderText = "% Sconto Riga"
        Me.col_ValScontoRigaCondiz.Name = "col_ValScontoRigaCondiz"
        Me.col_ValScontoRigaCondiz.ReadOnly = True
        Me.col_ValScontoRigaCondiz.Width = 80
        '
        'col_PercProvvigDaApplicare
        '
        Me.col_PercProvvigDaApplicare.DataPropertyName = "PercProvvigDaApplicare"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.col_PercProvvigDaApplicare.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_PercProvvigDaApplicare.HeaderText = "% Provvig. da Applicare"
        Me.col_PercProvvigDaApplicare.Name = "col_PercProvvigDaApplicare"
        Me.col_PercProvvigDaApplicare.ReadOnly = True
        '
        'col_IDCategoriaArt
        '
        Me.col_IDCategoriaArt.DataPropertyName = "IDCategoriaArt"
        DataGridViewCellStyle4.NullValue = "0"
        Me.col_IDCategoriaArt.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_IDCategoriaArt.HeaderText = "IDCategoriaArt"
        Me.col_IDCategoriaArt.Name = "col_IDCategoriaArt"
        Me.col_IDCategoriaArt.ReadOnly = True
        Me.col_IDCategoriaArt.Visible = False
        '
        'col_Abilita
        '
        Me.col_Abilita.DataPropertyName = "Abilitato"
        Me.col_Abilita.HeaderText = "Abilita"
        Me.col_Abilita.MinimumWidth = 50
        Me.col_Abilita.Name = "col_Abilita"
        Me.col_Abilita.ReadOnly = True
        Me.col_Abilita.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Abilita.Width = 50
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.btnCategProvv)
        Me.Panel2.Controls.Add(Me.txtDescrCategProvv)
        Me.Panel2.Controls.Add(Me.Label57)
        Me.Panel2.Controls.Add(Me.Label65)
        Me.Panel2.Controls.Add(Me.txtCodCategProvv)
        Me.Panel2.Location = New System.Drawing.Point(5, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(878, 52)
        Me.Panel2.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Yellow
        Me.Label5.Location = New System.Drawing.Point(386, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 13)
        Me.Label5.TabIndex = 734
        Me.Label5.Text = "Seleziona Categorie"
        '
        'btnCategProvv
        '
        Me.btnCategProvv.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCategProvv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCategProvv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCategProvv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCategProvv.Image = My.Resources.Resources.w10_search_25px
        Me.btnCategProvv.Location = New System.Drawing.Point(498, 20)
        Me.btnCategProvv.Name = "btnCategProvv"
        Me.btnCategProvv.Size = New System.Drawing.Size(30, 30)
        Me.btnCategProvv.TabIndex = 733
        Me.btnCategProvv.UseVisualStyleBackColor = False
        '
        'txtDescrCategProvv
        '
        Me.txtDescrCategProvv.AcceptsReturn = True
        Me.txtDescrCategProvv.AcceptsTab = True
        Me.txtDescrCategProvv.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtDescrCategProvv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrCategProvv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDescrCategProvv.Location = New System.Drawing.Point(99, 24)
        Me.txtDescrCategProvv.MaxLength = 3276700
        Me.txtDescrCategProvv.Name = "txtDescrCategProvv"
        Me.txtDescrCategProvv.ReadOnly = True
        Me.txtDescrCategProvv.Size = New System.Drawing.Size(396, 22)
        Me.txtDescrCategProvv.TabIndex = 702
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(10, 8)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(42, 13)
        Me.Label57.TabIndex = 703
        Me.Label57.Text = "Codice"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(100, 8)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(179, 13)
        Me.Label65.TabIndex = 700
        Me.Label65.Text = "Categoria Provvigioni Selezionata"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCodCategProvv
        '
        Me.txtCodCategProvv.AcceptsReturn = True
        Me.txtCodCategProvv.AcceptsTab = True
        Me.txtCodCategProvv.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCodCategProvv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodCategProvv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCodCategProvv.Location = New System.Drawing.Point(8, 24)
        Me.txtCodCategProvv.MaxLength = 3276700
        Me.txtCodCategProvv.Name = "txtCodCategProvv"
        Me.txtCodCategProvv.ReadOnly = True
        Me.txtCodCategProvv.Size = New System.Drawing.Size(85, 22)
        Me.txtCodCategProvv.TabIndex = 701
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox2.Controls.Add(Me.opzCalcSuRigaDocumento)
        Me.GroupBox2.Controls.Add(Me.opzCalcSuInteroDocumento)
        Me.GroupBox2.Controls.Add(Me.txtPercProvvigDaApplicare)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(431, 58)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(452, 64)
        Me.GroupBox2.TabIndex = 731
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Calcola provvigione su"
        '
        'opzCalcSuRigaDocumento
        '
        Me.opzCalcSuRigaDocumento.AutoSize = True
        Me.opzCalcSuRigaDocumento.Checked = True
        Me.opzCalcSuRigaDocumento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCalcSuRigaDocumento.Location = New System.Drawing.Point(15, 31)
        Me.opzCalcSuRigaDocumento.Name = "opzCalcSuRigaDocumento"
        Me.opzCalcSuRigaDocumento.Size = New System.Drawing.Size(111, 17)
        Me.opzCalcSuRigaDocumento.TabIndex = 729
        Me.opzCalcSuRigaDocumento.TabStop = True
        Me.opzCalcSuRigaDocumento.Text = "Riga Documento"
        Me.opzCalcSuRigaDocumento.UseVisualStyleBackColor = True
        '
        'opzCalcSuInteroDocumento
        '
        Me.opzCalcSuInteroDocumento.AutoSize = True
        Me.opzCalcSuInteroDocumento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCalcSuInteroDocumento.Location = New System.Drawing.Point(126, 31)
        Me.opzCalcSuInteroDocumento.Name = "opzCalcSuInteroDocumento"
        Me.opzCalcSuInteroDocumento.Size = New System.Drawing.Size(119, 17)
        Me.opzCalcSuInteroDocumento.TabIndex = 730
        Me.opzCalcSuInteroDocumento.TabStop = True
        Me.opzCalcSuInteroDocumento.Text = "Intero Documento"
        Me.opzCalcSuInteroDocumento.UseVisualStyleBackColor = True
        '
        'txtPercProvvigDaApplicare
        '
        Me.txtPercProvvigDaApplicare.Location = New System.Drawing.Point(265, 29)
        Me.txtPercProvvigDaApplicare.Name = "txtPercProvvigDaApplicare"
        Me.txtPercProvvigDaApplicare.Size = New System.Drawing.Size(115, 22)
        Me.txtPercProvvigDaApplicare.TabIndex = 709
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(262, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 13)
        Me.Label3.TabIndex = 726
        Me.Label3.Text = "% Provvig. da applicare"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox3.Controls.Add(Me.lblTipoInfoCalcolo)
        Me.GroupBox3.Controls.Add(Me.lblInfoTipoCalcolo)
        Me.GroupBox3.Controls.Add(Me.cmbTipoDiCalcolo)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 58)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(419, 64)
        Me.GroupBox3.TabIndex = 698
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tipo di Calcolo"
        '
        'lblTipoInfoCalcolo
        '
        Me.lblTipoInfoCalcolo.AutoSize = True
        Me.lblTipoInfoCalcolo.BackColor = System.Drawing.SystemColors.Info
        Me.lblTipoInfoCalcolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoInfoCalcolo.ForeColor = System.Drawing.Color.Maroon
        Me.lblTipoInfoCalcolo.Location = New System.Drawing.Point(132, 15)
        Me.lblTipoInfoCalcolo.Name = "lblTipoInfoCalcolo"
        Me.lblTipoInfoCalcolo.Size = New System.Drawing.Size(75, 13)
        Me.lblTipoInfoCalcolo.TabIndex = 2
        Me.lblTipoInfoCalcolo.Text = "Info Calcolo"
        '
        'lblInfoTipoCalcolo
        '
        Me.lblInfoTipoCalcolo.BackColor = System.Drawing.SystemColors.Info
        Me.lblInfoTipoCalcolo.ForeColor = System.Drawing.Color.Maroon
        Me.lblInfoTipoCalcolo.Location = New System.Drawing.Point(132, 15)
        Me.lblInfoTipoCalcolo.Name = "lblInfoTipoCalcolo"
        Me.lblInfoTipoCalcolo.Size = New System.Drawing.Size(280, 43)
        Me.lblInfoTipoCalcolo.TabIndex = 1
        Me.lblInfoTipoCalcolo.Text = "Info Tipo Calcolo"
        '
        'cmbTipoDiCalcolo
        '
        Me.cmbTipoDiCalcolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoDiCalcolo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDiCalcolo.FormattingEnabled = True
        Me.cmbTipoDiCalcolo.Items.AddRange(New Object() {"Percentuale", "Importo Fisso"})
        Me.cmbTipoDiCalcolo.Location = New System.Drawing.Point(6, 24)
        Me.cmbTipoDiCalcolo.Name = "cmbTipoDiCalcolo"
        Me.cmbTipoDiCalcolo.Size = New System.Drawing.Size(115, 21)
        Me.cmbTipoDiCalcolo.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.pan_SelTotImporto)
        Me.GroupBox1.Controls.Add(Me.pan_SelScInRIga)
        Me.GroupBox1.Controls.Add(Me.cmbCondizCalcoloProvv)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.pan_SelCategMerce)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(658, 64)
        Me.GroupBox1.TabIndex = 704
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Condizione Calcolo Provvigione"
        '
        'pan_SelTotImporto
        '
        Me.pan_SelTotImporto.Controls.Add(Me.txtTotImportoDoc)
        Me.pan_SelTotImporto.Controls.Add(Me.lblTotImporto)
        Me.pan_SelTotImporto.Location = New System.Drawing.Point(334, 16)
        Me.pan_SelTotImporto.Name = "pan_SelTotImporto"
        Me.pan_SelTotImporto.Size = New System.Drawing.Size(135, 42)
        Me.pan_SelTotImporto.TabIndex = 723
        '
        'txtTotImportoDoc
        '
        Me.txtTotImportoDoc.Location = New System.Drawing.Point(10, 19)
        Me.txtTotImportoDoc.Name = "txtTotImportoDoc"
        Me.txtTotImportoDoc.Size = New System.Drawing.Size(114, 22)
        Me.txtTotImportoDoc.TabIndex = 707
        '
        'lblTotImporto
        '
        Me.lblTotImporto.AutoSize = True
        Me.lblTotImporto.Location = New System.Drawing.Point(15, 3)
        Me.lblTotImporto.Name = "lblTotImporto"
        Me.lblTotImporto.Size = New System.Drawing.Size(113, 13)
        Me.lblTotImporto.TabIndex = 708
        Me.lblTotImporto.Text = "Se Tot. Importo è >="
        '
        'pan_SelScInRIga
        '
        Me.pan_SelScInRIga.Controls.Add(Me.lblScontoRiga)
        Me.pan_SelScInRIga.Controls.Add(Me.txtScontoRiga)
        Me.pan_SelScInRIga.Location = New System.Drawing.Point(513, 16)
        Me.pan_SelScInRIga.Name = "pan_SelScInRIga"
        Me.pan_SelScInRIga.Size = New System.Drawing.Size(135, 42)
        Me.pan_SelScInRIga.TabIndex = 724
        '
        'lblScontoRiga
        '
        Me.lblScontoRiga.AutoSize = True
        Me.lblScontoRiga.Location = New System.Drawing.Point(9, 3)
        Me.lblScontoRiga.Name = "lblScontoRiga"
        Me.lblScontoRiga.Size = New System.Drawing.Size(124, 13)
        Me.lblScontoRiga.TabIndex = 710
        Me.lblScontoRiga.Text = "Se % Sconto Riga è >="
        '
        'txtScontoRiga
        '
        Me.txtScontoRiga.Location = New System.Drawing.Point(12, 19)
        Me.txtScontoRiga.Name = "txtScontoRiga"
        Me.txtScontoRiga.Size = New System.Drawing.Size(114, 22)
        Me.txtScontoRiga.TabIndex = 709
        '
        'cmbCondizCalcoloProvv
        '
        Me.cmbCondizCalcoloProvv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCondizCalcoloProvv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCondizCalcoloProvv.FormattingEnabled = True
        Me.cmbCondizCalcoloProvv.Items.AddRange(New Object() {"Nessuna Condizione", "Se Importo Tot. Imponibile Documento è Maggiore / Uguale a", "Se Sconto Riga Documento è Maggiore / Uguale a", "Se Categoria Merce è uguale a  "})
        Me.cmbCondizCalcoloProvv.Location = New System.Drawing.Point(6, 37)
        Me.cmbCondizCalcoloProvv.Name = "cmbCondizCalcoloProvv"
        Me.cmbCondizCalcoloProvv.Size = New System.Drawing.Size(319, 21)
        Me.cmbCondizCalcoloProvv.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 13)
        Me.Label4.TabIndex = 728
        Me.Label4.Text = "Seleziona Condizioni"
        '
        'pan_SelCategMerce
        '
        Me.pan_SelCategMerce.BackColor = System.Drawing.Color.GhostWhite
        Me.pan_SelCategMerce.Controls.Add(Me.Label1)
        Me.pan_SelCategMerce.Controls.Add(Me.cmbCategoria)
        Me.pan_SelCategMerce.Location = New System.Drawing.Point(331, 16)
        Me.pan_SelCategMerce.Name = "pan_SelCategMerce"
        Me.pan_SelCategMerce.Size = New System.Drawing.Size(319, 42)
        Me.pan_SelCategMerce.TabIndex = 725
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 13)
        Me.Label1.TabIndex = 716
        Me.Label1.Text = "Se Categoria Merce è ="
        '
        'cmbCategoria
        '
        Me.cmbCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoria.FormattingEnabled = True
        Me.cmbCategoria.Location = New System.Drawing.Point(6, 17)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(310, 21)
        Me.cmbCategoria.TabIndex = 715
        '
        'btnAssocia
        '
        Me.btnAssocia.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAssocia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAssocia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAssocia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAssocia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssocia.ForeColor = System.Drawing.Color.Black
        Me.btnAssocia.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnAssocia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAssocia.Location = New System.Drawing.Point(368, 1)
        Me.btnAssocia.Name = "btnAssocia"
        Me.btnAssocia.Size = New System.Drawing.Size(100, 40)
        Me.btnAssocia.TabIndex = 502
        Me.btnAssocia.Text = "Associa e Chiudi"
        Me.btnAssocia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAssocia.UseVisualStyleBackColor = False
        Me.btnAssocia.Visible = False
        '
        'panPulsanti
        '
        Me.panPulsanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPulsanti.Controls.Add(Me.btnAssocia)
        Me.panPulsanti.Controls.Add(Me.btnHelp)
        Me.panPulsanti.Controls.Add(Me.btnNuovo)
        Me.panPulsanti.Controls.Add(Me.btnAnnulla)
        Me.panPulsanti.Controls.Add(Me.btnInsert)
        Me.panPulsanti.Controls.Add(Me.btnDel)
        Me.panPulsanti.Location = New System.Drawing.Point(6, 429)
        Me.panPulsanti.Name = "panPulsanti"
        Me.panPulsanti.Size = New System.Drawing.Size(878, 45)
        Me.panPulsanti.TabIndex = 763
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.Color.GhostWhite
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnHelp.ForeColor = System.Drawing.Color.Black
        Me.btnHelp.Image = My.Resources.Resources.w10_user_manual_32px
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.Location = New System.Drawing.Point(8, 1)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(77, 40)
        Me.btnHelp.TabIndex = 897
        Me.btnHelp.Text = "Aiuto"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnNuovo
        '
        Me.btnNuovo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovo.ForeColor = System.Drawing.Color.Black
        Me.btnNuovo.Image = My.Resources.Resources.w10_add_32px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(468, 1)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(100, 40)
        Me.btnNuovo.TabIndex = 33
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
        '
        'btnAnnulla
        '
        Me.btnAnnulla.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnnulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.ForeColor = System.Drawing.Color.Black
        Me.btnAnnulla.Image = My.Resources.Resources.win10_exit_32px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(768, 1)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(100, 40)
        Me.btnAnnulla.TabIndex = 47
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnInsert
        '
        Me.btnInsert.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsert.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsert.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsert.ForeColor = System.Drawing.Color.Black
        Me.btnInsert.Image = My.Resources.Resources.w10_edit_property_32px
        Me.btnInsert.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsert.Location = New System.Drawing.Point(568, 1)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(100, 40)
        Me.btnInsert.TabIndex = 44
        Me.btnInsert.Text = "Modifica"
        Me.btnInsert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsert.UseVisualStyleBackColor = False
        '
        'btnDel
        '
        Me.btnDel.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDel.ForeColor = System.Drawing.Color.Black
        Me.btnDel.Image = My.Resources.Resources.w10_cancel_32px
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.Location = New System.Drawing.Point(668, 1)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(100, 40)
        Me.btnDel.TabIndex = 45
        Me.btnDel.Text = "Elimina"
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'btnAggiungiCondizione
        '
        Me.btnAggiungiCondizione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiCondizione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAggiungiCondizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiCondizione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiCondizione.Image = My.Resources.Resources.w10_insert_32px
        Me.btnAggiungiCondizione.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAggiungiCondizione.Location = New System.Drawing.Point(712, 131)
        Me.btnAggiungiCondizione.Name = "btnAggiungiCondizione"
        Me.btnAggiungiCondizione.Size = New System.Drawing.Size(119, 58)
        Me.btnAggiungiCondizione.TabIndex = 765
        Me.btnAggiungiCondizione.Text = "Inserisci condizione"
        Me.btnAggiungiCondizione.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAggiungiCondizione.UseVisualStyleBackColor = False
        '
        'FrmDettCondizioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(890, 478)
        Me.Controls.Add(Me.btnAggiungiCondizione)
        Me.Controls.Add(Me.dgGrid)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.panPulsanti)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDettCondizioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco dettaglio condizioni provvigioni"
        CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pan_SelTotImporto.ResumeLayout(False)
        Me.pan_SelTotImporto.PerformLayout()
        Me.pan_SelScInRIga.ResumeLayout(False)
        Me.pan_SelScInRIga.PerformLayout()
        Me.pan_SelCategMerce.ResumeLayout(False)
        Me.pan_SelCategMerce.PerformLayout()
        Me.panPulsanti.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbTipoDiCalcolo As System.Windows.Forms.ComboBox
    Friend WithEvents txtDescrCategProvv As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtCodCategProvv As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbCondizCalcoloProvv As System.Windows.Forms.ComboBox
    Friend WithEvents txtPercProvvigDaApplicare As System.Windows.Forms.TextBox
    Friend WithEvents pan_SelTotImporto As System.Windows.Forms.Panel
    Friend WithEvents txtTotImportoDoc As System.Windows.Forms.TextBox
    Friend WithEvents lblTotImporto As System.Windows.Forms.Label
    Friend WithEvents pan_SelScInRIga As System.Windows.Forms.Panel
    Friend WithEvents lblScontoRiga As System.Windows.Forms.Label
    Friend WithEvents txtScontoRiga As System.Windows.Forms.TextBox
    Friend WithEvents pan_SelCategMerce As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblInfoTipoCalcolo As System.Windows.Forms.Label
    Friend WithEvents lblTipoInfoCalcolo As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents opzCalcSuInteroDocumento As System.Windows.Forms.RadioButton
    Friend WithEvents opzCalcSuRigaDocumento As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCategProvv As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnAssocia As System.Windows.Forms.Button
    Friend WithEvents col_IDDettCateg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodCateg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CalcoloProvvSu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TipoCalcolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CondizioneProvvig As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Categoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ValTotImportoCondiz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ValScontoRigaCondiz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PercProvvigDaApplicare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDCategoriaArt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Abilita As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents panPulsanti As System.Windows.Forms.Panel
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnAggiungiCondizione As System.Windows.Forms.Button
End Class
