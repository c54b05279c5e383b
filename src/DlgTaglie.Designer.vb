<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgTaglie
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgTaglie))
        Me.dgGrid = New System.Windows.Forms.DataGridView()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.panPulsanti = New System.Windows.Forms.Panel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.panFiltroAbilitati = New System.Windows.Forms.Panel()
        Me.opzMostraTutte = New System.Windows.Forms.RadioButton()
        Me.opzAbilitati = New System.Windows.Forms.RadioButton()
        Me.delFiltro = New System.Windows.Forms.LinkLabel()
        Me.txtFiltroDescrizioneTaglia = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.IDTaglia_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDescrizioneTaglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia1_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia2_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia3_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia4_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia5_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia6_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia7_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia8_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia9_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia10_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia11_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia12_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia13_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia14_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia15_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia16_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia17_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia18_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia19_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia20_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colVisibile = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panPulsanti.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panFiltroAbilitati.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgGrid
        '
        Me.dgGrid.AllowUserToAddRows = False
        Me.dgGrid.AllowUserToDeleteRows = False
        Me.dgGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgGrid.BackgroundColor = System.Drawing.Color.White
        Me.dgGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDTaglia_, Me.colDescrizioneTaglia, Me.Taglia1_, Me.Taglia2_, Me.Taglia3_, Me.Taglia4_, Me.Taglia5_, Me.Taglia6_, Me.Taglia7_, Me.Taglia8_, Me.Taglia9_, Me.Taglia10_, Me.Taglia11_, Me.Taglia12_, Me.Taglia13_, Me.Taglia14_, Me.Taglia15_, Me.Taglia16_, Me.Taglia17_, Me.Taglia18_, Me.Taglia19_, Me.Taglia20_, Me.colVisibile})
        Me.dgGrid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgGrid.GridColor = System.Drawing.Color.Maroon
        Me.dgGrid.Location = New System.Drawing.Point(4, 54)
        Me.dgGrid.MultiSelect = False
        Me.dgGrid.Name = "dgGrid"
        Me.dgGrid.RowHeadersVisible = False
        Me.dgGrid.RowHeadersWidth = 4
        Me.dgGrid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgGrid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgGrid.Size = New System.Drawing.Size(1267, 450)
        Me.dgGrid.TabIndex = 144
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(777, 21)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(48, 20)
        Me.txtID.TabIndex = 147
        Me.txtID.Visible = False
        '
        'panPulsanti
        '
        Me.panPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPulsanti.Controls.Add(Me.btnOK)
        Me.panPulsanti.Controls.Add(Me.btnNuovo)
        Me.panPulsanti.Controls.Add(Me.txtID)
        Me.panPulsanti.Controls.Add(Me.btnEsci)
        Me.panPulsanti.Controls.Add(Me.btnDel)
        Me.panPulsanti.Location = New System.Drawing.Point(4, 507)
        Me.panPulsanti.Name = "panPulsanti"
        Me.panPulsanti.Size = New System.Drawing.Size(1267, 50)
        Me.panPulsanti.TabIndex = 764
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.GhostWhite
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(858, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 40)
        Me.btnOK.TabIndex = 502
        Me.btnOK.Text = "Scegli"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = False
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
        Me.btnNuovo.Image = My.Resources.Resources.w10_add_32px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(958, 4)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(100, 40)
        Me.btnNuovo.TabIndex = 33
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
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
        Me.btnEsci.Image = My.Resources.Resources.win10_exit_32px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(1158, 4)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(100, 40)
        Me.btnEsci.TabIndex = 47
        Me.btnEsci.Text = "Chiudi"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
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
        Me.btnDel.Image = My.Resources.Resources.w10_cancel_32px
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.Location = New System.Drawing.Point(1058, 4)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(100, 40)
        Me.btnDel.TabIndex = 45
        Me.btnDel.Text = "Elimina"
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.panFiltroAbilitati)
        Me.Panel2.Controls.Add(Me.delFiltro)
        Me.Panel2.Controls.Add(Me.txtFiltroDescrizioneTaglia)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(4, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1267, 50)
        Me.Panel2.TabIndex = 765
        '
        'panFiltroAbilitati
        '
        Me.panFiltroAbilitati.Controls.Add(Me.opzMostraTutte)
        Me.panFiltroAbilitati.Controls.Add(Me.opzAbilitati)
        Me.panFiltroAbilitati.Location = New System.Drawing.Point(410, 10)
        Me.panFiltroAbilitati.Name = "panFiltroAbilitati"
        Me.panFiltroAbilitati.Size = New System.Drawing.Size(263, 34)
        Me.panFiltroAbilitati.TabIndex = 720
        '
        'opzMostraTutte
        '
        Me.opzMostraTutte.AutoSize = True
        Me.opzMostraTutte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMostraTutte.Location = New System.Drawing.Point(130, 13)
        Me.opzMostraTutte.Name = "opzMostraTutte"
        Me.opzMostraTutte.Size = New System.Drawing.Size(89, 17)
        Me.opzMostraTutte.TabIndex = 1
        Me.opzMostraTutte.Text = "Mostra tutte"
        Me.opzMostraTutte.UseVisualStyleBackColor = True
        '
        'opzAbilitati
        '
        Me.opzAbilitati.AutoSize = True
        Me.opzAbilitati.Checked = True
        Me.opzAbilitati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAbilitati.Location = New System.Drawing.Point(4, 13)
        Me.opzAbilitati.Name = "opzAbilitati"
        Me.opzAbilitati.Size = New System.Drawing.Size(100, 17)
        Me.opzAbilitati.TabIndex = 0
        Me.opzAbilitati.TabStop = True
        Me.opzAbilitati.Text = "Taglie abilitate"
        Me.opzAbilitati.UseVisualStyleBackColor = True
        '
        'delFiltro
        '
        Me.delFiltro.AutoSize = True
        Me.delFiltro.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.delFiltro.LinkColor = System.Drawing.Color.Blue
        Me.delFiltro.Location = New System.Drawing.Point(283, 6)
        Me.delFiltro.Name = "delFiltro"
        Me.delFiltro.Size = New System.Drawing.Size(80, 13)
        Me.delFiltro.TabIndex = 719
        Me.delFiltro.TabStop = True
        Me.delFiltro.Text = "Cancella Filtro"
        '
        'txtFiltroDescrizioneTaglia
        '
        Me.txtFiltroDescrizioneTaglia.AcceptsReturn = True
        Me.txtFiltroDescrizioneTaglia.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFiltroDescrizioneTaglia.Location = New System.Drawing.Point(4, 23)
        Me.txtFiltroDescrizioneTaglia.Name = "txtFiltroDescrizioneTaglia"
        Me.txtFiltroDescrizioneTaglia.Size = New System.Drawing.Size(361, 22)
        Me.txtFiltroDescrizioneTaglia.TabIndex = 151
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 13)
        Me.Label1.TabIndex = 150
        Me.Label1.Text = "Filtra per Descrizione Taglia"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDTaglia"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDTaglia"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "DescrizioneTaglia"
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Maroon
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "Descrizione Taglia"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Taglia1"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Taglia1"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Taglia2"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Taglia2"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Taglia3"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Taglia3"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Taglia4"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Taglia4"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Taglia5"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Taglia5"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Taglia6"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Taglia6"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Taglia7"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Taglia7"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Taglia8"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Taglia8"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Taglia9"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Taglia9"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 50
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Taglia10"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Taglia10"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 50
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Taglia11"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Taglia11"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 50
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Taglia12"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Taglia12"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 50
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Taglia13"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Taglia13"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 50
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Taglia14"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Taglia14"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 50
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Taglia15"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Taglia15"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 50
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Taglia16"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Taglia16"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 50
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Taglia17"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Taglia17"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 50
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Taglia18"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Taglia18"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 50
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Taglia19"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Taglia19"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 50
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Taglia20"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Taglia20"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Width = 50
        '
        'IDTaglia_
        '
        Me.IDTaglia_.DataPropertyName = "IDTaglia"
        Me.IDTaglia_.HeaderText = "IDTaglia"
        Me.IDTaglia_.MinimumWidth = 30
        Me.IDTaglia_.Name = "IDTaglia_"
        Me.IDTaglia_.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IDTaglia_.Visible = False
        Me.IDTaglia_.Width = 50
        '
        'colDescrizioneTaglia
        '
        Me.colDescrizioneTaglia.DataPropertyName = "DescrizioneTaglia"
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Maroon
        Me.colDescrizioneTaglia.DefaultCellStyle = DataGridViewCellStyle5
        Me.colDescrizioneTaglia.HeaderText = "Descrizione Taglia"
        Me.colDescrizioneTaglia.Name = "colDescrizioneTaglia"
        Me.colDescrizioneTaglia.Width = 200
        '
        'Taglia1_
        '
        Me.Taglia1_.DataPropertyName = "Taglia1"
        Me.Taglia1_.HeaderText = "Taglia1"
        Me.Taglia1_.Name = "Taglia1_"
        Me.Taglia1_.Width = 50
        '
        'Taglia2_
        '
        Me.Taglia2_.DataPropertyName = "Taglia2"
        Me.Taglia2_.HeaderText = "Taglia2"
        Me.Taglia2_.Name = "Taglia2_"
        Me.Taglia2_.Width = 50
        '
        'Taglia3_
        '
        Me.Taglia3_.DataPropertyName = "Taglia3"
        Me.Taglia3_.HeaderText = "Taglia3"
        Me.Taglia3_.Name = "Taglia3_"
        Me.Taglia3_.Width = 50
        '
        'Taglia4_
        '
        Me.Taglia4_.DataPropertyName = "Taglia4"
        Me.Taglia4_.HeaderText = "Taglia4"
        Me.Taglia4_.Name = "Taglia4_"
        Me.Taglia4_.Width = 50
        '
        'Taglia5_
        '
        Me.Taglia5_.DataPropertyName = "Taglia5"
        Me.Taglia5_.HeaderText = "Taglia5"
        Me.Taglia5_.Name = "Taglia5_"
        Me.Taglia5_.Width = 50
        '
        'Taglia6_
        '
        Me.Taglia6_.DataPropertyName = "Taglia6"
        Me.Taglia6_.HeaderText = "Taglia6"
        Me.Taglia6_.Name = "Taglia6_"
        Me.Taglia6_.Width = 50
        '
        'Taglia7_
        '
        Me.Taglia7_.DataPropertyName = "Taglia7"
        Me.Taglia7_.HeaderText = "Taglia7"
        Me.Taglia7_.Name = "Taglia7_"
        Me.Taglia7_.Width = 50
        '
        'Taglia8_
        '
        Me.Taglia8_.DataPropertyName = "Taglia8"
        Me.Taglia8_.HeaderText = "Taglia8"
        Me.Taglia8_.Name = "Taglia8_"
        Me.Taglia8_.Width = 50
        '
        'Taglia9_
        '
        Me.Taglia9_.DataPropertyName = "Taglia9"
        Me.Taglia9_.HeaderText = "Taglia9"
        Me.Taglia9_.Name = "Taglia9_"
        Me.Taglia9_.Width = 50
        '
        'Taglia10_
        '
        Me.Taglia10_.DataPropertyName = "Taglia10"
        Me.Taglia10_.HeaderText = "Taglia10"
        Me.Taglia10_.Name = "Taglia10_"
        Me.Taglia10_.Width = 50
        '
        'Taglia11_
        '
        Me.Taglia11_.DataPropertyName = "Taglia11"
        Me.Taglia11_.HeaderText = "Taglia11"
        Me.Taglia11_.Name = "Taglia11_"
        Me.Taglia11_.Width = 50
        '
        'Taglia12_
        '
        Me.Taglia12_.DataPropertyName = "Taglia12"
        Me.Taglia12_.HeaderText = "Taglia12"
        Me.Taglia12_.Name = "Taglia12_"
        Me.Taglia12_.Width = 50
        '
        'Taglia13_
        '
        Me.Taglia13_.DataPropertyName = "Taglia13"
        Me.Taglia13_.HeaderText = "Taglia13"
        Me.Taglia13_.Name = "Taglia13_"
        Me.Taglia13_.Width = 50
        '
        'Taglia14_
        '
        Me.Taglia14_.DataPropertyName = "Taglia14"
        Me.Taglia14_.HeaderText = "Taglia14"
        Me.Taglia14_.Name = "Taglia14_"
        Me.Taglia14_.Width = 50
        '
        'Taglia15_
        '
        Me.Taglia15_.DataPropertyName = "Taglia15"
        Me.Taglia15_.HeaderText = "Taglia15"
        Me.Taglia15_.Name = "Taglia15_"
        Me.Taglia15_.Width = 50
        '
        'Taglia16_
        '
        Me.Taglia16_.DataPropertyName = "Taglia16"
        Me.Taglia16_.HeaderText = "Taglia16"
        Me.Taglia16_.Name = "Taglia16_"
        Me.Taglia16_.Width = 50
        '
        'Taglia17_
        '
        Me.Taglia17_.DataPropertyName = "Taglia17"
        Me.Taglia17_.HeaderText = "Taglia17"
        Me.Taglia17_.Name = "Taglia17_"
        Me.Taglia17_.Width = 50
        '
        'Taglia18_
        '
        Me.Taglia18_.DataPropertyName = "Taglia18"
        Me.Taglia18_.HeaderText = "Taglia18"
        Me.Taglia18_.Name = "Taglia18_"
        Me.Taglia18_.Width = 50
        '
        'Taglia19_
        '
        Me.Taglia19_.DataPropertyName = "Taglia19"
        Me.Taglia19_.HeaderText = "Taglia19"
        Me.Taglia19_.Name = "Taglia19_"
        Me.Taglia19_.Width = 50
        '
        'Taglia20_
        '
        Me.Taglia20_.DataPropertyName = "Taglia20"
        Me.Taglia20_.HeaderText = "Taglia20"
        Me.Taglia20_.Name = "Taglia20_"
        Me.Taglia20_.Width = 50
        '
        'colVisibile
        '
        Me.colVisibile.DataPropertyName = "Visibile"
        Me.colVisibile.FalseValue = False
        Me.colVisibile.HeaderText = "Visibile"
        Me.colVisibile.IndeterminateValue = Nothing
        Me.colVisibile.Name = "colVisibile"
        Me.colVisibile.TrueValue = True
        Me.colVisibile.Width = 60
        '
        'DlgTaglie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1275, 561)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.dgGrid)
        Me.Controls.Add(Me.panPulsanti)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "DlgTaglie"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Taglie"
        CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panPulsanti.ResumeLayout(False)
        Me.panPulsanti.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.panFiltroAbilitati.ResumeLayout(False)
        Me.panFiltroAbilitati.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IDcategorieDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CategoriaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgGrid As System.Windows.Forms.DataGridView
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents panPulsanti As System.Windows.Forms.Panel
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtFiltroDescrizioneTaglia As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents delFiltro As System.Windows.Forms.LinkLabel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents panFiltroAbilitati As Panel
    Friend WithEvents opzMostraTutte As RadioButton
    Friend WithEvents opzAbilitati As RadioButton
    Friend WithEvents IDTaglia_ As DataGridViewTextBoxColumn
    Friend WithEvents colDescrizioneTaglia As DataGridViewTextBoxColumn
    Friend WithEvents Taglia1_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia2_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia3_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia4_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia5_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia6_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia7_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia8_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia9_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia10_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia11_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia12_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia13_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia14_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia15_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia16_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia17_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia18_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia19_ As DataGridViewTextBoxColumn
    Friend WithEvents Taglia20_ As DataGridViewTextBoxColumn
    Friend WithEvents colVisibile As DataGridViewCheckBoxColumn
End Class
