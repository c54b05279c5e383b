<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModFornRif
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
        Dim dgvcsRows As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModFornRif))
        Me.dgFornitori = New System.Windows.Forms.DataGridView()
        Me.col_IdFornitoreRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNomeFornitoreRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtCercaXRagSociale = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.visAllFornitori = New System.Windows.Forms.RadioButton()
        Me.visFornitoriArt = New System.Windows.Forms.RadioButton()
        CType(Me.dgFornitori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgFornitori
        '
        Me.dgFornitori.AllowUserToAddRows = False
        Me.dgFornitori.AllowUserToDeleteRows = False
        Me.dgFornitori.AllowUserToResizeColumns = False
        Me.dgFornitori.AllowUserToResizeRows = False
        Me.dgFornitori.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgFornitori.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgFornitori.BackgroundColor = System.Drawing.Color.White
        Me.dgFornitori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFornitori.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IdFornitoreRiferimento, Me.colNomeFornitoreRiferimento})
        Me.dgFornitori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgFornitori.Location = New System.Drawing.Point(0, 28)
        Me.dgFornitori.MultiSelect = False
        Me.dgFornitori.Name = "dgFornitori"
        Me.dgFornitori.ReadOnly = True
        Me.dgFornitori.RowHeadersVisible = False
        dgvcsRows.SelectionBackColor = System.Drawing.Color.Yellow
        dgvcsRows.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgFornitori.RowsDefaultCellStyle = dgvcsRows
        Me.dgFornitori.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgFornitori.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgFornitori.Size = New System.Drawing.Size(394, 315)
        Me.dgFornitori.TabIndex = 1
        '
        'col_IdFornitoreRiferimento
        '
        Me.col_IdFornitoreRiferimento.DataPropertyName = "IdFornitoreRiferimento"
        Me.col_IdFornitoreRiferimento.HeaderText = "IdFornitoreRiferimento"
        Me.col_IdFornitoreRiferimento.Name = "col_IdFornitoreRiferimento"
        Me.col_IdFornitoreRiferimento.ReadOnly = True
        Me.col_IdFornitoreRiferimento.Visible = False
        Me.col_IdFornitoreRiferimento.Width = 116
        '
        'colNomeFornitoreRiferimento
        '
        Me.colNomeFornitoreRiferimento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colNomeFornitoreRiferimento.DataPropertyName = "NomeFornitoreRiferimento"
        Me.colNomeFornitoreRiferimento.FillWeight = 43.75!
        Me.colNomeFornitoreRiferimento.HeaderText = "Fornitore di Riferimento"
        Me.colNomeFornitoreRiferimento.MinimumWidth = 100
        Me.colNomeFornitoreRiferimento.Name = "colNomeFornitoreRiferimento"
        Me.colNomeFornitoreRiferimento.ReadOnly = True
        '
        'txtCercaXRagSociale
        '
        Me.txtCercaXRagSociale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCercaXRagSociale.BackColor = System.Drawing.SystemColors.Info
        Me.txtCercaXRagSociale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXRagSociale.Location = New System.Drawing.Point(35, 3)
        Me.txtCercaXRagSociale.Name = "txtCercaXRagSociale"
        Me.txtCercaXRagSociale.Size = New System.Drawing.Size(359, 22)
        Me.txtCercaXRagSociale.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IdFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IdFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 116
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "NomeFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn2.FillWeight = 43.75!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Fornitore di Riferimento"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(0, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Cerca"
        '
        'visAllFornitori
        '
        Me.visAllFornitori.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.visAllFornitori.AutoSize = True
        Me.visAllFornitori.BackColor = System.Drawing.Color.Transparent
        Me.visAllFornitori.Location = New System.Drawing.Point(240, 349)
        Me.visAllFornitori.Name = "visAllFornitori"
        Me.visAllFornitori.Size = New System.Drawing.Size(152, 17)
        Me.visAllFornitori.TabIndex = 4
        Me.visAllFornitori.Text = "Visualizza tutti i fornitori"
        Me.visAllFornitori.UseVisualStyleBackColor = False
        '
        'visFornitoriArt
        '
        Me.visFornitoriArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.visFornitoriArt.AutoSize = True
        Me.visFornitoriArt.BackColor = System.Drawing.Color.Transparent
        Me.visFornitoriArt.Checked = True
        Me.visFornitoriArt.Location = New System.Drawing.Point(3, 349)
        Me.visFornitoriArt.Name = "visFornitoriArt"
        Me.visFornitoriArt.Size = New System.Drawing.Size(231, 17)
        Me.visFornitoriArt.TabIndex = 5
        Me.visFornitoriArt.TabStop = True
        Me.visFornitoriArt.Text = "Visualizza i fornitori associati all'articolo"
        Me.visFornitoriArt.UseVisualStyleBackColor = False
        '
        'frmModFornRif
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 371)
        Me.Controls.Add(Me.visFornitoriArt)
        Me.Controls.Add(Me.visAllFornitori)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCercaXRagSociale)
        Me.Controls.Add(Me.dgFornitori)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModFornRif"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona Fornitore (doppio click)"
        CType(Me.dgFornitori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgFornitori As DataGridView
    Friend WithEvents col_IdFornitoreRiferimento As DataGridViewTextBoxColumn
    Friend WithEvents colNomeFornitoreRiferimento As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents txtCercaXRagSociale As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents visAllFornitori As RadioButton
    Friend WithEvents visFornitoriArt As RadioButton
End Class
