<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestIvaRepartiCassa
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestIvaRepartiCassa))
        Me.dgReparti = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumReparto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCodiceIva = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TabellaCodiciIvaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Aliquota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Elimina = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.cmbCodiceIVA = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnAggiungiAlDoc = New System.Windows.Forms.Button()
        Me.btnDescIVA = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtValoreCella = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnEsci = New System.Windows.Forms.Button()
        CType(Me.dgReparti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabellaCodiciIvaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgReparti
        '
        Me.dgReparti.AllowUserToAddRows = False
        Me.dgReparti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgReparti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgReparti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.NumReparto, Me.Descrizione, Me.IDCodiceIva, Me.Aliquota, Me.Elimina})
        Me.dgReparti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgReparti.Location = New System.Drawing.Point(4, 92)
        Me.dgReparti.MultiSelect = False
        Me.dgReparti.Name = "dgReparti"
        Me.dgReparti.RowHeadersWidth = 30
        Me.dgReparti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgReparti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgReparti.Size = New System.Drawing.Size(550, 224)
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
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumReparto.DefaultCellStyle = DataGridViewCellStyle5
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
        Me.IDCodiceIva.DataSource = Me.TabellaCodiciIvaBindingSource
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
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.Aliquota.DefaultCellStyle = DataGridViewCellStyle6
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
        'cmbCodiceIVA
        '
        Me.cmbCodiceIVA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCodiceIVA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCodiceIVA.BackColor = System.Drawing.Color.Lavender
        Me.cmbCodiceIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodiceIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiceIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCodiceIVA.FormattingEnabled = True
        Me.cmbCodiceIVA.Location = New System.Drawing.Point(11, 23)
        Me.cmbCodiceIVA.Name = "cmbCodiceIVA"
        Me.cmbCodiceIVA.Size = New System.Drawing.Size(191, 21)
        Me.cmbCodiceIVA.TabIndex = 535
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(11, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 536
        Me.Label5.Text = "Aliq. IVA (%)"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnAggiungiAlDoc)
        Me.Panel5.Controls.Add(Me.btnDescIVA)
        Me.Panel5.Controls.Add(Me.Label53)
        Me.Panel5.Controls.Add(Me.cmbCodiceIVA)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Location = New System.Drawing.Point(4, 31)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(550, 57)
        Me.Panel5.TabIndex = 618
        '
        'btnAggiungiAlDoc
        '
        Me.btnAggiungiAlDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiAlDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAggiungiAlDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiAlDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiAlDoc.Image = My.Resources.Resources.w10_insert_32px
        Me.btnAggiungiAlDoc.Location = New System.Drawing.Point(249, 18)
        Me.btnAggiungiAlDoc.Name = "btnAggiungiAlDoc"
        Me.btnAggiungiAlDoc.Size = New System.Drawing.Size(43, 30)
        Me.btnAggiungiAlDoc.TabIndex = 614
        Me.btnAggiungiAlDoc.UseVisualStyleBackColor = False
        '
        'btnDescIVA
        '
        Me.btnDescIVA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDescIVA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDescIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDescIVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDescIVA.Image = My.Resources.Resources.w10_search_25px
        Me.btnDescIVA.Location = New System.Drawing.Point(208, 18)
        Me.btnDescIVA.Name = "btnDescIVA"
        Me.btnDescIVA.Size = New System.Drawing.Size(30, 30)
        Me.btnDescIVA.TabIndex = 613
        Me.btnDescIVA.UseVisualStyleBackColor = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label53.Location = New System.Drawing.Point(299, 27)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(99, 13)
        Me.Label53.TabIndex = 612
        Me.Label53.Text = "Aggiungi Reparto"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(7, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(331, 17)
        Me.Label1.TabIndex = 619
        Me.Label1.Text = "Un codice iva può essere associato ad un solo reparto."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(4, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(550, 25)
        Me.Label2.TabIndex = 620
        Me.Label2.Text = "Associazione Reparti alle varie Aliquote Iva"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValoreCella
        '
        Me.txtValoreCella.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtValoreCella.Location = New System.Drawing.Point(377, 15)
        Me.txtValoreCella.Name = "txtValoreCella"
        Me.txtValoreCella.Size = New System.Drawing.Size(21, 22)
        Me.txtValoreCella.TabIndex = 703
        Me.txtValoreCella.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnEsci)
        Me.Panel2.Controls.Add(Me.txtValoreCella)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(4, 320)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(550, 49)
        Me.Panel2.TabIndex = 730
        '
        'btnEsci
        '
        Me.btnEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEsci.BackColor = System.Drawing.Color.White
        Me.btnEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsci.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.btnEsci.Image = My.Resources.Resources.win10_exit_32px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(434, 3)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(110, 40)
        Me.btnEsci.TabIndex = 729
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'GestIvaRepartiCassa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(559, 373)
        Me.Controls.Add(Me.dgReparti)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel5)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GestIvaRepartiCassa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione Iva Reparti di Vendita"
        CType(Me.dgReparti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabellaCodiciIvaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgReparti As DataGridView
    Friend WithEvents cmbCodiceIVA As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label53 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TabellaCodiciIvaBindingSource As BindingSource
    Friend WithEvents txtValoreCella As TextBox
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents NumReparto As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As DataGridViewTextBoxColumn
    Friend WithEvents IDCodiceIva As DataGridViewComboBoxColumn
    Friend WithEvents Aliquota As DataGridViewTextBoxColumn
    Friend WithEvents Elimina As DataGridViewLinkColumn
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnEsci As Button
    Friend WithEvents btnDescIVA As Button
    Friend WithEvents btnAggiungiAlDoc As Button
End Class
