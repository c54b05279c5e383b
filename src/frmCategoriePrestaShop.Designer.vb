<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCategoriePrestaShop
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txtIDCategDefault = New System.Windows.Forms.TextBox()
        Me.lblIDarticolo = New System.Windows.Forms.Label()
        Me.cmgCategDefault = New System.Windows.Forms.ComboBox()
        Me.txtIDArticolo = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.label1 = New System.Windows.Forms.Label()
        Me.dgCategorie = New System.Windows.Forms.DataGridView()
        Me.id_category = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCategSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colDelete = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.lblFiltroAttributi = New System.Windows.Forms.Label()
        Me.txtFiltraPerCategoria = New System.Windows.Forms.TextBox()
        Me.btnAddCategoria = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.lnkDeselezionaTutti = New System.Windows.Forms.LinkLabel()
        Me.lnkSelectAll = New System.Windows.Forms.LinkLabel()
        Me.panel1.SuspendLayout()
        Me.panel2.SuspendLayout()
        CType(Me.dgCategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel1
        '
        Me.panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel1.BackColor = System.Drawing.SystemColors.Info
        Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel1.Controls.Add(Me.label2)
        Me.panel1.Controls.Add(Me.txtIDCategDefault)
        Me.panel1.Controls.Add(Me.lblIDarticolo)
        Me.panel1.Controls.Add(Me.cmgCategDefault)
        Me.panel1.Controls.Add(Me.txtIDArticolo)
        Me.panel1.Controls.Add(Me.label3)
        Me.panel1.Location = New System.Drawing.Point(3, 5)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(473, 67)
        Me.panel1.TabIndex = 1538
        '
        'label2
        '
        Me.label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label2.AutoSize = True
        Me.label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.label2.Location = New System.Drawing.Point(322, 18)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(66, 13)
        Me.label2.TabIndex = 1539
        Me.label2.Text = "id_category"
        '
        'txtIDCategDefault
        '
        Me.txtIDCategDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDCategDefault.Location = New System.Drawing.Point(321, 34)
        Me.txtIDCategDefault.Name = "txtIDCategDefault"
        Me.txtIDCategDefault.ReadOnly = True
        Me.txtIDCategDefault.Size = New System.Drawing.Size(70, 22)
        Me.txtIDCategDefault.TabIndex = 1537
        Me.txtIDCategDefault.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblIDarticolo
        '
        Me.lblIDarticolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblIDarticolo.AutoSize = True
        Me.lblIDarticolo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblIDarticolo.Location = New System.Drawing.Point(400, 18)
        Me.lblIDarticolo.Name = "lblIDarticolo"
        Me.lblIDarticolo.Size = New System.Drawing.Size(58, 13)
        Me.lblIDarticolo.TabIndex = 1528
        Me.lblIDarticolo.Text = "IDArticolo"
        '
        'cmgCategDefault
        '
        Me.cmgCategDefault.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmgCategDefault.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmgCategDefault.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmgCategDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmgCategDefault.FormattingEnabled = True
        Me.cmgCategDefault.Location = New System.Drawing.Point(8, 30)
        Me.cmgCategDefault.Name = "cmgCategDefault"
        Me.cmgCategDefault.Size = New System.Drawing.Size(301, 24)
        Me.cmgCategDefault.TabIndex = 1533
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIDArticolo.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDArticolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtIDArticolo.ForeColor = System.Drawing.Color.Blue
        Me.txtIDArticolo.Location = New System.Drawing.Point(395, 34)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.ReadOnly = True
        Me.txtIDArticolo.Size = New System.Drawing.Size(70, 22)
        Me.txtIDArticolo.TabIndex = 1527
        Me.txtIDArticolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'label3
        '
        Me.label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Segoe UI", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.label3.Location = New System.Drawing.Point(4, 3)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(293, 20)
        Me.label3.TabIndex = 1536
        Me.label3.Text = "SELEZIONA LA CATEGORIA PRINCIPALE"
        '
        'panel2
        '
        Me.panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel2.BackColor = System.Drawing.SystemColors.Info
        Me.panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel2.Controls.Add(Me.lnkDeselezionaTutti)
        Me.panel2.Controls.Add(Me.lnkSelectAll)
        Me.panel2.Controls.Add(Me.label1)
        Me.panel2.Controls.Add(Me.dgCategorie)
        Me.panel2.Controls.Add(Me.lblFiltroAttributi)
        Me.panel2.Controls.Add(Me.txtFiltraPerCategoria)
        Me.panel2.Location = New System.Drawing.Point(3, 76)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(473, 439)
        Me.panel2.TabIndex = 1539
        '
        'label1
        '
        Me.label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Segoe UI", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.label1.Location = New System.Drawing.Point(4, 9)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(210, 20)
        Me.label1.TabIndex = 1537
        Me.label1.Text = "ASSOCIA ALTRE CATEGORIE"
        '
        'dgCategorie
        '
        Me.dgCategorie.AllowUserToAddRows = False
        Me.dgCategorie.AllowUserToDeleteRows = False
        Me.dgCategorie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgCategorie.BackgroundColor = System.Drawing.Color.GhostWhite
        Me.dgCategorie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCategorie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_category, Me.name, Me.colCategSelect, Me.colDelete})
        Me.dgCategorie.Location = New System.Drawing.Point(5, 77)
        Me.dgCategorie.MultiSelect = False
        Me.dgCategorie.Name = "dgCategorie"
        Me.dgCategorie.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgCategorie.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgCategorie.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgCategorie.Size = New System.Drawing.Size(460, 339)
        Me.dgCategorie.TabIndex = 1529
        '
        'id_category
        '
        Me.id_category.DataPropertyName = "id"
        Me.id_category.HeaderText = "id_category"
        Me.id_category.Name = "id_category"
        Me.id_category.ReadOnly = True
        Me.id_category.Width = 80
        '
        'name
        '
        Me.name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.name.DataPropertyName = "name"
        Me.name.HeaderText = "Nome Categoria"
        Me.name.Name = "name"
        Me.name.ReadOnly = True
        '
        'colCategSelect
        '
        Me.colCategSelect.HeaderText = "Associa"
        Me.colCategSelect.Name = "colCategSelect"
        Me.colCategSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colCategSelect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'colDelete
        '
        Me.colDelete.HeaderText = "Elimina"
        Me.colDelete.Name = "colDelete"
        Me.colDelete.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colDelete.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colDelete.Text = "Elimina"
        Me.colDelete.ToolTipText = "Elimina la categoria sul sito e commerce"
        Me.colDelete.UseColumnTextForLinkValue = True
        Me.colDelete.Width = 80
        '
        'lblFiltroAttributi
        '
        Me.lblFiltroAttributi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFiltroAttributi.AutoSize = True
        Me.lblFiltroAttributi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFiltroAttributi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFiltroAttributi.Location = New System.Drawing.Point(8, 35)
        Me.lblFiltroAttributi.Name = "lblFiltroAttributi"
        Me.lblFiltroAttributi.Size = New System.Drawing.Size(139, 13)
        Me.lblFiltroAttributi.TabIndex = 1532
        Me.lblFiltroAttributi.Text = "Filtra per Nome Categoria"
        '
        'txtFiltraPerCategoria
        '
        Me.txtFiltraPerCategoria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFiltraPerCategoria.Location = New System.Drawing.Point(3, 51)
        Me.txtFiltraPerCategoria.Name = "txtFiltraPerCategoria"
        Me.txtFiltraPerCategoria.Size = New System.Drawing.Size(433, 22)
        Me.txtFiltraPerCategoria.TabIndex = 1531
        '
        'btnAddCategoria
        '
        Me.btnAddCategoria.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddCategoria.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnAddCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddCategoria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddCategoria.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCategoria.ForeColor = System.Drawing.Color.White
        Me.btnAddCategoria.Location = New System.Drawing.Point(35, 521)
        Me.btnAddCategoria.Name = "btnAddCategoria"
        Me.btnAddCategoria.Size = New System.Drawing.Size(133, 38)
        Me.btnAddCategoria.TabIndex = 1542
        Me.btnAddCategoria.Text = "Nuova categoria"
        Me.btnAddCategoria.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.DarkRed
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(336, 521)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(133, 38)
        Me.btnClose.TabIndex = 1541
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.White
        Me.btnConferma.Location = New System.Drawing.Point(169, 521)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(167, 38)
        Me.btnConferma.TabIndex = 1540
        Me.btnConferma.Text = "Conferma"
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'lnkDeselezionaTutti
        '
        Me.lnkDeselezionaTutti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkDeselezionaTutti.AutoSize = True
        Me.lnkDeselezionaTutti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkDeselezionaTutti.Location = New System.Drawing.Point(282, 419)
        Me.lnkDeselezionaTutti.Name = "lnkDeselezionaTutti"
        Me.lnkDeselezionaTutti.Size = New System.Drawing.Size(94, 13)
        Me.lnkDeselezionaTutti.TabIndex = 1542
        Me.lnkDeselezionaTutti.TabStop = True
        Me.lnkDeselezionaTutti.Text = "Deseleziona tutti"
        '
        'lnkSelectAll
        '
        Me.lnkSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkSelectAll.AutoSize = True
        Me.lnkSelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkSelectAll.Location = New System.Drawing.Point(384, 419)
        Me.lnkSelectAll.Name = "lnkSelectAll"
        Me.lnkSelectAll.Size = New System.Drawing.Size(81, 13)
        Me.lnkSelectAll.TabIndex = 1541
        Me.lnkSelectAll.TabStop = True
        Me.lnkSelectAll.Text = "Seleziona tutti"
        '
        'frmCategoriePrestaShop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(479, 568)
        Me.Controls.Add(Me.btnAddCategoria)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnConferma)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Categorie PrestaShop"
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.dgCategorie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents panel1 As Panel
    Private WithEvents label2 As Label
    Private WithEvents txtIDCategDefault As TextBox
    Private WithEvents lblIDarticolo As Label
    Private WithEvents cmgCategDefault As ComboBox
    Private WithEvents txtIDArticolo As TextBox
    Private WithEvents label3 As Label
    Private WithEvents panel2 As Panel
    Private WithEvents label1 As Label
    Private WithEvents dgCategorie As DataGridView
    Private WithEvents id_category As DataGridViewTextBoxColumn
    Private WithEvents name As DataGridViewTextBoxColumn
    Private WithEvents colCategSelect As DataGridViewCheckBoxColumn
    Private WithEvents colDelete As DataGridViewLinkColumn
    Private WithEvents lblFiltroAttributi As Label
    Private WithEvents txtFiltraPerCategoria As TextBox
    Private WithEvents btnAddCategoria As Button
    Private WithEvents btnClose As Button
    Private WithEvents btnConferma As Button
    Private WithEvents lnkDeselezionaTutti As LinkLabel
    Private WithEvents lnkSelectAll As LinkLabel
End Class
