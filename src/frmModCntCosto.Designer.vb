<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModCntCosto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModCntCosto))
        Me.dgCentriCosto = New System.Windows.Forms.DataGridView()
        Me.IDcategoriaCliente_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgCentriCosto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgCentriCosto
        '
        Me.dgCentriCosto.AllowUserToAddRows = False
        Me.dgCentriCosto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgCentriCosto.BackgroundColor = System.Drawing.SystemColors.HighlightText
        Me.dgCentriCosto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgCentriCosto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCentriCosto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDcategoriaCliente_, Me.Codice, Me.Descrizione})
        Me.dgCentriCosto.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgCentriCosto.Location = New System.Drawing.Point(0, 0)
        Me.dgCentriCosto.MultiSelect = False
        Me.dgCentriCosto.Name = "dgCentriCosto"
        Me.dgCentriCosto.ReadOnly = True
        Me.dgCentriCosto.RowHeadersVisible = False
        Me.dgCentriCosto.RowHeadersWidth = 4
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.dgCentriCosto.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgCentriCosto.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.GhostWhite
        Me.dgCentriCosto.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgCentriCosto.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgCentriCosto.RowTemplate.Height = 18
        Me.dgCentriCosto.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgCentriCosto.Size = New System.Drawing.Size(292, 242)
        Me.dgCentriCosto.TabIndex = 1
        '
        'IDcategoriaCliente_
        '
        Me.IDcategoriaCliente_.DataPropertyName = "ID"
        Me.IDcategoriaCliente_.HeaderText = "ID"
        Me.IDcategoriaCliente_.MinimumWidth = 100
        Me.IDcategoriaCliente_.Name = "IDcategoriaCliente_"
        Me.IDcategoriaCliente_.ReadOnly = True
        Me.IDcategoriaCliente_.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IDcategoriaCliente_.Visible = False
        '
        'Codice
        '
        Me.Codice.DataPropertyName = "Codice"
        Me.Codice.HeaderText = "Codice"
        Me.Codice.Name = "Codice"
        Me.Codice.ReadOnly = True
        '
        'Descrizione
        '
        Me.Descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        '
        'frmModCntCosto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 242)
        Me.Controls.Add(Me.dgCentriCosto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModCntCosto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona Centri di costo (doppio click)"
        CType(Me.dgCentriCosto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgCentriCosto As System.Windows.Forms.DataGridView
    Friend WithEvents IDcategoriaCliente_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Codice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
