<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RiepilogoDocInclusi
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RiepilogoDocInclusi))
        Me.dgRiepilogoDoc = New System.Windows.Forms.DataGridView()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgRiepilogoDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgRiepilogoDoc
        '
        Me.dgRiepilogoDoc.AllowUserToAddRows = False
        Me.dgRiepilogoDoc.AllowUserToDeleteRows = False
        Me.dgRiepilogoDoc.AllowUserToResizeColumns = False
        Me.dgRiepilogoDoc.AllowUserToResizeRows = False
        Me.dgRiepilogoDoc.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgRiepilogoDoc.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgRiepilogoDoc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgRiepilogoDoc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Descrizione, Me.IDDoc, Me.TipoDoc})
        Me.dgRiepilogoDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgRiepilogoDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgRiepilogoDoc.Location = New System.Drawing.Point(0, 0)
        Me.dgRiepilogoDoc.MultiSelect = False
        Me.dgRiepilogoDoc.Name = "dgRiepilogoDoc"
        Me.dgRiepilogoDoc.ReadOnly = True
        Me.dgRiepilogoDoc.RowHeadersVisible = False
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgRiepilogoDoc.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgRiepilogoDoc.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgRiepilogoDoc.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgRiepilogoDoc.Size = New System.Drawing.Size(386, 242)
        Me.dgRiepilogoDoc.TabIndex = 0
        '
        'Descrizione
        '
        Me.Descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descrizione.DataPropertyName = "DescrizioneDoc"
        Me.Descrizione.HeaderText = "Descrizione Doc"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        '
        'IDDoc
        '
        Me.IDDoc.DataPropertyName = "IDDocumento"
        Me.IDDoc.HeaderText = "IDDoc"
        Me.IDDoc.Name = "IDDoc"
        Me.IDDoc.ReadOnly = True
        Me.IDDoc.Visible = False
        Me.IDDoc.Width = 63
        '
        'TipoDoc
        '
        Me.TipoDoc.DataPropertyName = "IDTipoDocumento"
        Me.TipoDoc.HeaderText = "TipoDoc"
        Me.TipoDoc.Name = "TipoDoc"
        Me.TipoDoc.ReadOnly = True
        Me.TipoDoc.Visible = False
        Me.TipoDoc.Width = 73
        '
        'RiepilogoDocInclusi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(386, 242)
        Me.Controls.Add(Me.dgRiepilogoDoc)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RiepilogoDocInclusi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Riepilogo Documenti"
        CType(Me.dgRiepilogoDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgRiepilogoDoc As DataGridView
    Friend WithEvents Descrizione As DataGridViewTextBoxColumn
    Friend WithEvents IDDoc As DataGridViewTextBoxColumn
    Friend WithEvents TipoDoc As DataGridViewTextBoxColumn
End Class
