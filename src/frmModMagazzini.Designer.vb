<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmModMagazzini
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModMagazzini))
        Me.dgMagazzini = New System.Windows.Forms.DataGridView()
        Me.colIDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgMagazzini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgMagazzini
        '
        Me.dgMagazzini.AllowUserToAddRows = False
        Me.dgMagazzini.AllowUserToDeleteRows = False
        Me.dgMagazzini.AllowUserToResizeColumns = False
        Me.dgMagazzini.AllowUserToResizeRows = False
        Me.dgMagazzini.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgMagazzini.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgMagazzini.BackgroundColor = System.Drawing.Color.White
        Me.dgMagazzini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMagazzini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIDMagazzino, Me.colMagazzino})
        Me.dgMagazzini.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgMagazzini.Location = New System.Drawing.Point(0, 0)
        Me.dgMagazzini.MultiSelect = False
        Me.dgMagazzini.Name = "dgMagazzini"
        Me.dgMagazzini.ReadOnly = True
        Me.dgMagazzini.RowHeadersVisible = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgMagazzini.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMagazzini.RowTemplate.Height = 30
        Me.dgMagazzini.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgMagazzini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMagazzini.Size = New System.Drawing.Size(292, 242)
        Me.dgMagazzini.TabIndex = 0
        '
        'colIDMagazzino
        '
        Me.colIDMagazzino.DataPropertyName = "IDMagazzino"
        Me.colIDMagazzino.HeaderText = "IDCodiceIva"
        Me.colIDMagazzino.Name = "colIDMagazzino"
        Me.colIDMagazzino.ReadOnly = True
        Me.colIDMagazzino.Visible = False
        Me.colIDMagazzino.Width = 72
        '
        'colMagazzino
        '
        Me.colMagazzino.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colMagazzino.DataPropertyName = "Magazzino"
        Me.colMagazzino.FillWeight = 43.75!
        Me.colMagazzino.HeaderText = "Magazzino"
        Me.colMagazzino.MinimumWidth = 100
        Me.colMagazzino.Name = "colMagazzino"
        Me.colMagazzino.ReadOnly = True
        '
        'frmModMagazzini
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 242)
        Me.Controls.Add(Me.dgMagazzini)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModMagazzini"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona Magazzino (doppio click)"
        CType(Me.dgMagazzini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgMagazzini As DataGridView
    Friend WithEvents colIDMagazzino As DataGridViewTextBoxColumn
    Friend WithEvents colMagazzino As DataGridViewTextBoxColumn
End Class
