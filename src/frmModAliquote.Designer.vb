<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModAliquote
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
    'Può essere modificata in esecuzione nell'area di progettazione.
    'Non modificarla all'interno dell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModAliquote))
        Me.dgAliquota = New System.Windows.Forms.DataGridView()
        Me.IDCodiceIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AliquotaIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgAliquota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgAliquota
        '
        Me.dgAliquota.AllowUserToAddRows = False
        Me.dgAliquota.AllowUserToDeleteRows = False
        Me.dgAliquota.AllowUserToResizeColumns = False
        Me.dgAliquota.AllowUserToResizeRows = False
        Me.dgAliquota.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgAliquota.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgAliquota.BackgroundColor = System.Drawing.Color.White
        Me.dgAliquota.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAliquota.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDCodiceIva, Me.CodiceIva, Me.AliquotaIva, Me.Descrizione})
        Me.dgAliquota.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgAliquota.Location = New System.Drawing.Point(0, 0)
        Me.dgAliquota.MultiSelect = False
        Me.dgAliquota.Name = "dgAliquota"
        Me.dgAliquota.ReadOnly = True
        Me.dgAliquota.RowHeadersVisible = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgAliquota.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgAliquota.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgAliquota.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAliquota.Size = New System.Drawing.Size(292, 242)
        Me.dgAliquota.TabIndex = 0
        '
        'IDCodiceIva
        '
        Me.IDCodiceIva.DataPropertyName = "IDCodiceIva"
        Me.IDCodiceIva.HeaderText = "IDCodiceIva"
        Me.IDCodiceIva.Name = "IDCodiceIva"
        Me.IDCodiceIva.ReadOnly = True
        Me.IDCodiceIva.Visible = False
        Me.IDCodiceIva.Width = 72
        '
        'CodiceIva
        '
        Me.CodiceIva.DataPropertyName = "CodiceIva"
        Me.CodiceIva.HeaderText = "Cod.Iva"
        Me.CodiceIva.Name = "CodiceIva"
        Me.CodiceIva.ReadOnly = True
        Me.CodiceIva.Width = 69
        '
        'AliquotaIva
        '
        Me.AliquotaIva.DataPropertyName = "AliquotaIva"
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = "0"
        Me.AliquotaIva.DefaultCellStyle = DataGridViewCellStyle2
        Me.AliquotaIva.FillWeight = 156.25!
        Me.AliquotaIva.HeaderText = "Aliq.Iva"
        Me.AliquotaIva.MinimumWidth = 60
        Me.AliquotaIva.Name = "AliquotaIva"
        Me.AliquotaIva.ReadOnly = True
        Me.AliquotaIva.Width = 67
        '
        'Descrizione
        '
        Me.Descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.FillWeight = 43.75!
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.MinimumWidth = 100
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        '
        'frmModAliquote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 242)
        Me.Controls.Add(Me.dgAliquota)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModAliquote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona Aliquote (doppio click)"
        CType(Me.dgAliquota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgAliquota As System.Windows.Forms.DataGridView
    Friend WithEvents IDCodiceIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AliquotaIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
