<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BarcodeVarianti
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgBarcodeVarianti = New System.Windows.Forms.DataGridView()
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGeneraBarcode = New System.Windows.Forms.DataGridViewImageColumn()
        Me.col_DeleteBarcode = New System.Windows.Forms.DataGridViewImageColumn()
        Me.PrzUnit4dec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PrzVendita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PrzVenditaIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDTaglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDCodIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CodIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtValoreCella = New System.Windows.Forms.TextBox()
        Me.opzInsPrzIvato = New System.Windows.Forms.CheckBox()
        Me.txtPrz4Dec = New System.Windows.Forms.TextBox()
        Me.lblNumrec = New System.Windows.Forms.Label()
        Me.chkVisColoriMOvimentati = New System.Windows.Forms.CheckBox()
        Me.delFiltroBarcode = New System.Windows.Forms.LinkLabel()
        Me.delFiltroTaglia = New System.Windows.Forms.LinkLabel()
        Me.txtFiltroBarcode = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblDescrTaglia = New System.Windows.Forms.Label()
        Me.txtFiltroTaglia = New System.Windows.Forms.TextBox()
        Me.lblDescrArticolo = New System.Windows.Forms.Label()
        Me.txtFiltroColore = New System.Windows.Forms.TextBox()
        Me.delFiltroColore = New System.Windows.Forms.LinkLabel()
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
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopiaCelleSelezionateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.dgBarcodeVarianti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgBarcodeVarianti
        '
        Me.dgBarcodeVarianti.AllowUserToAddRows = False
        Me.dgBarcodeVarianti.AllowUserToDeleteRows = False
        Me.dgBarcodeVarianti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgBarcodeVarianti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgBarcodeVarianti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgBarcodeVarianti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colID, Me.col_IDArticolo, Me.colTaglia, Me.colColore, Me.col_barcode, Me.colGeneraBarcode, Me.col_DeleteBarcode, Me.PrzUnit4dec, Me.col_PrzVendita, Me.col_PrzVenditaIvato, Me.colIDColore, Me.colIDTaglia, Me.col_IDCodIva, Me.col_CodIva})
        Me.dgBarcodeVarianti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgBarcodeVarianti.GridColor = System.Drawing.Color.Gainsboro
        Me.dgBarcodeVarianti.Location = New System.Drawing.Point(2, 76)
        Me.dgBarcodeVarianti.MultiSelect = False
        Me.dgBarcodeVarianti.Name = "dgBarcodeVarianti"
        Me.dgBarcodeVarianti.RowHeadersWidth = 20
        Me.dgBarcodeVarianti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgBarcodeVarianti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgBarcodeVarianti.Size = New System.Drawing.Size(965, 526)
        Me.dgBarcodeVarianti.TabIndex = 2
        '
        'colID
        '
        Me.colID.DataPropertyName = "ID"
        Me.colID.HeaderText = "ID"
        Me.colID.Name = "colID"
        Me.colID.Visible = False
        Me.colID.Width = 50
        '
        'col_IDArticolo
        '
        Me.col_IDArticolo.DataPropertyName = "IDArticolo"
        Me.col_IDArticolo.HeaderText = "IDArticolo"
        Me.col_IDArticolo.Name = "col_IDArticolo"
        Me.col_IDArticolo.ReadOnly = True
        Me.col_IDArticolo.Visible = False
        Me.col_IDArticolo.Width = 70
        '
        'colTaglia
        '
        Me.colTaglia.DataPropertyName = "Taglia"
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.colTaglia.DefaultCellStyle = DataGridViewCellStyle4
        Me.colTaglia.HeaderText = "Taglia"
        Me.colTaglia.Name = "colTaglia"
        Me.colTaglia.ReadOnly = True
        Me.colTaglia.Width = 150
        '
        'colColore
        '
        Me.colColore.DataPropertyName = "Colore"
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.colColore.DefaultCellStyle = DataGridViewCellStyle5
        Me.colColore.HeaderText = "Colore"
        Me.colColore.Name = "colColore"
        Me.colColore.ReadOnly = True
        '
        'col_barcode
        '
        Me.col_barcode.DataPropertyName = "Barcode"
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Info
        Me.col_barcode.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_barcode.HeaderText = "barcode"
        Me.col_barcode.Name = "col_barcode"
        '
        'colGeneraBarcode
        '
        Me.colGeneraBarcode.Description = "Genera Barcode"
        Me.colGeneraBarcode.HeaderText = "Genera Barcode"
        Me.colGeneraBarcode.Image = My.Resources.Resources.w10_settings_22px
        Me.colGeneraBarcode.MinimumWidth = 60
        Me.colGeneraBarcode.Name = "colGeneraBarcode"
        Me.colGeneraBarcode.ToolTipText = "Genera codice a barre per la variante selezionata."
        '
        'col_DeleteBarcode
        '
        Me.col_DeleteBarcode.Description = "Elimina registrazione combinazione Taglia-Colore"
        Me.col_DeleteBarcode.HeaderText = "Elimina"
        Me.col_DeleteBarcode.Image = My.Resources.Resources.w10_trash_22px
        Me.col_DeleteBarcode.MinimumWidth = 60
        Me.col_DeleteBarcode.Name = "col_DeleteBarcode"
        Me.col_DeleteBarcode.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_DeleteBarcode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_DeleteBarcode.ToolTipText = "Elimina registrazione combinazione Taglia-Colore"
        Me.col_DeleteBarcode.Width = 80
        '
        'PrzUnit4dec
        '
        DataGridViewCellStyle7.NullValue = "0"
        Me.PrzUnit4dec.DefaultCellStyle = DataGridViewCellStyle7
        Me.PrzUnit4dec.HeaderText = "Prz. Unit. iva escl.(campo nascosto)"
        Me.PrzUnit4dec.Name = "PrzUnit4dec"
        '
        'col_PrzVendita
        '
        DataGridViewCellStyle1.NullValue = "0"
        Me.col_PrzVendita.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_PrzVendita.HeaderText = "Prz. Vendita"
        Me.col_PrzVendita.Name = "col_PrzVendita"
        Me.col_PrzVendita.Width = 150
        '
        'col_PrzVenditaIvato
        '
        DataGridViewCellStyle2.NullValue = "0"
        Me.col_PrzVenditaIvato.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_PrzVenditaIvato.HeaderText = "Prz. Vendita ivato"
        Me.col_PrzVenditaIvato.Name = "col_PrzVenditaIvato"
        Me.col_PrzVenditaIvato.Width = 150
        '
        'colIDColore
        '
        Me.colIDColore.DataPropertyName = "IDColore"
        Me.colIDColore.HeaderText = "IDColore"
        Me.colIDColore.Name = "colIDColore"
        Me.colIDColore.Width = 60
        '
        'colIDTaglia
        '
        Me.colIDTaglia.DataPropertyName = "IDTaglia"
        Me.colIDTaglia.HeaderText = "IDTaglia"
        Me.colIDTaglia.Name = "colIDTaglia"
        Me.colIDTaglia.Width = 60
        '
        'col_IDCodIva
        '
        Me.col_IDCodIva.HeaderText = "IDCodIva"
        Me.col_IDCodIva.Name = "col_IDCodIva"
        '
        'col_CodIva
        '
        Me.col_CodIva.HeaderText = "Cod.Iva"
        Me.col_CodIva.Name = "col_CodIva"
        Me.col_CodIva.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtValoreCella)
        Me.Panel2.Controls.Add(Me.opzInsPrzIvato)
        Me.Panel2.Controls.Add(Me.txtPrz4Dec)
        Me.Panel2.Controls.Add(Me.lblNumrec)
        Me.Panel2.Controls.Add(Me.chkVisColoriMOvimentati)
        Me.Panel2.Controls.Add(Me.delFiltroBarcode)
        Me.Panel2.Controls.Add(Me.delFiltroTaglia)
        Me.Panel2.Controls.Add(Me.txtFiltroBarcode)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.lblDescrTaglia)
        Me.Panel2.Controls.Add(Me.txtFiltroTaglia)
        Me.Panel2.Controls.Add(Me.lblDescrArticolo)
        Me.Panel2.Controls.Add(Me.txtFiltroColore)
        Me.Panel2.Controls.Add(Me.delFiltroColore)
        Me.Panel2.Location = New System.Drawing.Point(5, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(962, 66)
        Me.Panel2.TabIndex = 726
        '
        'txtValoreCella
        '
        Me.txtValoreCella.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtValoreCella.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoreCella.Location = New System.Drawing.Point(785, 21)
        Me.txtValoreCella.Name = "txtValoreCella"
        Me.txtValoreCella.Size = New System.Drawing.Size(10, 22)
        Me.txtValoreCella.TabIndex = 731
        Me.txtValoreCella.Visible = False
        '
        'opzInsPrzIvato
        '
        Me.opzInsPrzIvato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzInsPrzIvato.AutoSize = True
        Me.opzInsPrzIvato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzInsPrzIvato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.opzInsPrzIvato.ForeColor = System.Drawing.Color.White
        Me.opzInsPrzIvato.Location = New System.Drawing.Point(255, 46)
        Me.opzInsPrzIvato.Name = "opzInsPrzIvato"
        Me.opzInsPrzIvato.Size = New System.Drawing.Size(82, 19)
        Me.opzInsPrzIvato.TabIndex = 730
        Me.opzInsPrzIvato.Text = "Prezzi Ivati"
        Me.opzInsPrzIvato.UseVisualStyleBackColor = True
        '
        'txtPrz4Dec
        '
        Me.txtPrz4Dec.AcceptsReturn = True
        Me.txtPrz4Dec.AcceptsTab = True
        Me.txtPrz4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrz4Dec.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrz4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrz4Dec.Location = New System.Drawing.Point(757, 21)
        Me.txtPrz4Dec.Name = "txtPrz4Dec"
        Me.txtPrz4Dec.Size = New System.Drawing.Size(22, 22)
        Me.txtPrz4Dec.TabIndex = 729
        Me.txtPrz4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrz4Dec.Visible = False
        '
        'lblNumrec
        '
        Me.lblNumrec.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumrec.AutoSize = True
        Me.lblNumrec.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblNumrec.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblNumrec.ForeColor = System.Drawing.Color.White
        Me.lblNumrec.Location = New System.Drawing.Point(855, 5)
        Me.lblNumrec.Name = "lblNumrec"
        Me.lblNumrec.Size = New System.Drawing.Size(78, 13)
        Me.lblNumrec.TabIndex = 728
        Me.lblNumrec.Text = "Num. Record: 0"
        '
        'chkVisColoriMOvimentati
        '
        Me.chkVisColoriMOvimentati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkVisColoriMOvimentati.AutoSize = True
        Me.chkVisColoriMOvimentati.Checked = True
        Me.chkVisColoriMOvimentati.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisColoriMOvimentati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkVisColoriMOvimentati.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.chkVisColoriMOvimentati.ForeColor = System.Drawing.Color.White
        Me.chkVisColoriMOvimentati.Location = New System.Drawing.Point(3, 46)
        Me.chkVisColoriMOvimentati.Name = "chkVisColoriMOvimentati"
        Me.chkVisColoriMOvimentati.Size = New System.Drawing.Size(243, 19)
        Me.chkVisColoriMOvimentati.TabIndex = 727
        Me.chkVisColoriMOvimentati.Text = "Visualizza solo taglie e colori movimentati"
        Me.chkVisColoriMOvimentati.UseVisualStyleBackColor = True
        '
        'delFiltroBarcode
        '
        Me.delFiltroBarcode.AutoSize = True
        Me.delFiltroBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.delFiltroBarcode.LinkColor = System.Drawing.Color.Yellow
        Me.delFiltroBarcode.Location = New System.Drawing.Point(622, 3)
        Me.delFiltroBarcode.Name = "delFiltroBarcode"
        Me.delFiltroBarcode.Size = New System.Drawing.Size(80, 13)
        Me.delFiltroBarcode.TabIndex = 726
        Me.delFiltroBarcode.TabStop = True
        Me.delFiltroBarcode.Text = "Cancella Filtro"
        '
        'delFiltroTaglia
        '
        Me.delFiltroTaglia.AutoSize = True
        Me.delFiltroTaglia.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.delFiltroTaglia.LinkColor = System.Drawing.Color.Yellow
        Me.delFiltroTaglia.Location = New System.Drawing.Point(380, 3)
        Me.delFiltroTaglia.Name = "delFiltroTaglia"
        Me.delFiltroTaglia.Size = New System.Drawing.Size(80, 13)
        Me.delFiltroTaglia.TabIndex = 725
        Me.delFiltroTaglia.TabStop = True
        Me.delFiltroTaglia.Text = "Cancella Filtro"
        '
        'txtFiltroBarcode
        '
        Me.txtFiltroBarcode.AcceptsReturn = True
        Me.txtFiltroBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFiltroBarcode.Location = New System.Drawing.Point(497, 21)
        Me.txtFiltroBarcode.Name = "txtFiltroBarcode"
        Me.txtFiltroBarcode.Size = New System.Drawing.Size(205, 22)
        Me.txtFiltroBarcode.TabIndex = 724
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(502, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 671
        Me.Label3.Text = "Filtro Barcode"
        '
        'lblDescrTaglia
        '
        Me.lblDescrTaglia.AutoSize = True
        Me.lblDescrTaglia.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblDescrTaglia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblDescrTaglia.ForeColor = System.Drawing.Color.White
        Me.lblDescrTaglia.Location = New System.Drawing.Point(252, 3)
        Me.lblDescrTaglia.Name = "lblDescrTaglia"
        Me.lblDescrTaglia.Size = New System.Drawing.Size(67, 13)
        Me.lblDescrTaglia.TabIndex = 670
        Me.lblDescrTaglia.Text = "Filtro Taglia:"
        '
        'txtFiltroTaglia
        '
        Me.txtFiltroTaglia.AcceptsReturn = True
        Me.txtFiltroTaglia.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFiltroTaglia.Location = New System.Drawing.Point(255, 21)
        Me.txtFiltroTaglia.Name = "txtFiltroTaglia"
        Me.txtFiltroTaglia.Size = New System.Drawing.Size(205, 22)
        Me.txtFiltroTaglia.TabIndex = 723
        '
        'lblDescrArticolo
        '
        Me.lblDescrArticolo.AutoSize = True
        Me.lblDescrArticolo.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrArticolo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrArticolo.ForeColor = System.Drawing.Color.White
        Me.lblDescrArticolo.Location = New System.Drawing.Point(7, 3)
        Me.lblDescrArticolo.Name = "lblDescrArticolo"
        Me.lblDescrArticolo.Size = New System.Drawing.Size(69, 15)
        Me.lblDescrArticolo.TabIndex = 580
        Me.lblDescrArticolo.Text = "Filtro Colore"
        Me.lblDescrArticolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFiltroColore
        '
        Me.txtFiltroColore.AcceptsReturn = True
        Me.txtFiltroColore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFiltroColore.Location = New System.Drawing.Point(5, 21)
        Me.txtFiltroColore.Name = "txtFiltroColore"
        Me.txtFiltroColore.Size = New System.Drawing.Size(212, 22)
        Me.txtFiltroColore.TabIndex = 720
        '
        'delFiltroColore
        '
        Me.delFiltroColore.AutoSize = True
        Me.delFiltroColore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.delFiltroColore.LinkColor = System.Drawing.Color.Yellow
        Me.delFiltroColore.Location = New System.Drawing.Point(138, 3)
        Me.delFiltroColore.Name = "delFiltroColore"
        Me.delFiltroColore.Size = New System.Drawing.Size(80, 13)
        Me.delFiltroColore.TabIndex = 721
        Me.delFiltroColore.TabStop = True
        Me.delFiltroColore.Text = "Cancella Filtro"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDArticolo"
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "CodiceArticolo"
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cod.Art."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Descrizione"
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn4.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Taglia"
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn5.HeaderText = "Taglia"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Colore"
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn6.HeaderText = "Colore"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Barcode"
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn7.HeaderText = "barcode"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 60
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "IDTaglia"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn8.HeaderText = "IDTaglia"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "IDColore"
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn9.HeaderText = "IDColore"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "PrezzoUnitario"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn10.HeaderText = "Prezzo Listino"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 60
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Prezzo Listino Ivato"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Cod.Iva"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopiaCelleSelezionateToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(194, 48)
        '
        'CopiaCelleSelezionateToolStripMenuItem
        '
        Me.CopiaCelleSelezionateToolStripMenuItem.Name = "CopiaCelleSelezionateToolStripMenuItem"
        Me.CopiaCelleSelezionateToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.CopiaCelleSelezionateToolStripMenuItem.Text = "Copia celle selezionate"
        '
        'BarcodeVarianti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(969, 605)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.dgBarcodeVarianti)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimizeBox = False
        Me.Name = "BarcodeVarianti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barcode Varianti"
        CType(Me.dgBarcodeVarianti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgBarcodeVarianti As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As Panel
    Friend WithEvents delFiltroBarcode As LinkLabel
    Friend WithEvents delFiltroTaglia As LinkLabel
    Friend WithEvents txtFiltroBarcode As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents lblDescrTaglia As Label
    Friend WithEvents txtFiltroTaglia As TextBox
    Friend WithEvents lblDescrArticolo As Label
    Friend WithEvents txtFiltroColore As TextBox
    Friend WithEvents delFiltroColore As LinkLabel
    Friend WithEvents chkVisColoriMOvimentati As CheckBox
    Friend WithEvents lblNumrec As Label
    Friend WithEvents txtPrz4Dec As TextBox
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents opzInsPrzIvato As CheckBox
    Friend WithEvents txtValoreCella As TextBox
    Friend WithEvents colID As DataGridViewTextBoxColumn
    Friend WithEvents col_IDArticolo As DataGridViewTextBoxColumn
    Friend WithEvents colTaglia As DataGridViewTextBoxColumn
    Friend WithEvents colColore As DataGridViewTextBoxColumn
    Friend WithEvents col_barcode As DataGridViewTextBoxColumn
    Friend WithEvents colGeneraBarcode As DataGridViewImageColumn
    Friend WithEvents col_DeleteBarcode As DataGridViewImageColumn
    Friend WithEvents PrzUnit4dec As DataGridViewTextBoxColumn
    Friend WithEvents col_PrzVendita As DataGridViewTextBoxColumn
    Friend WithEvents col_PrzVenditaIvato As DataGridViewTextBoxColumn
    Friend WithEvents colIDColore As DataGridViewTextBoxColumn
    Friend WithEvents colIDTaglia As DataGridViewTextBoxColumn
    Friend WithEvents col_IDCodIva As DataGridViewTextBoxColumn
    Friend WithEvents col_CodIva As DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents CopiaCelleSelezionateToolStripMenuItem As ToolStripMenuItem
End Class
