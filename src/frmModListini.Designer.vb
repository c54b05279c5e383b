<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModListini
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModListini))
        Me.dgListini = New System.Windows.Forms.DataGridView()
        Me.IDListino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prezzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgListini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgListini
        '
        Me.dgListini.AllowUserToAddRows = False
        Me.dgListini.AllowUserToDeleteRows = False
        Me.dgListini.AllowUserToResizeColumns = False
        Me.dgListini.AllowUserToResizeRows = False
        Me.dgListini.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgListini.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgListini.BackgroundColor = System.Drawing.Color.White
        Me.dgListini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgListini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDListino, Me.IDArticolo, Me.Descrizione, Me.Prezzo, Me.PrezzoIvato})
        Me.dgListini.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgListini.Location = New System.Drawing.Point(0, 0)
        Me.dgListini.MultiSelect = False
        Me.dgListini.Name = "dgListini"
        Me.dgListini.ReadOnly = True
        Me.dgListini.RowHeadersVisible = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgListini.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgListini.RowTemplate.Height = 30
        Me.dgListini.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgListini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgListini.Size = New System.Drawing.Size(292, 242)
        Me.dgListini.TabIndex = 0
        '
        'IDListino
        '
        Me.IDListino.DataPropertyName = "IDListino"
        Me.IDListino.HeaderText = "IDListino"
        Me.IDListino.Name = "IDListino"
        Me.IDListino.ReadOnly = True
        Me.IDListino.Visible = False
        '
        'IDArticolo
        '
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.HeaderText = "IDArticolo"
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.ReadOnly = True
        Me.IDArticolo.Visible = False
        '
        'Descrizione
        '
        Me.Descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        '
        'Prezzo
        '
        Me.Prezzo.DataPropertyName = "Prezzo"
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = "0"
        Me.Prezzo.DefaultCellStyle = DataGridViewCellStyle2
        Me.Prezzo.HeaderText = "Prezzo"
        Me.Prezzo.Name = "Prezzo"
        Me.Prezzo.ReadOnly = True
        Me.Prezzo.Width = 64
        '
        'PrezzoIvato
        '
        Me.PrezzoIvato.DataPropertyName = "PrezzoIvato"
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.PrezzoIvato.DefaultCellStyle = DataGridViewCellStyle3
        Me.PrezzoIvato.HeaderText = "Prz. Ivato"
        Me.PrezzoIvato.Name = "PrezzoIvato"
        Me.PrezzoIvato.ReadOnly = True
        Me.PrezzoIvato.Width = 77
        '
        'frmModListini
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 242)
        Me.Controls.Add(Me.dgListini)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModListini"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona Listino (doppio click)"
        CType(Me.dgListini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgListini As DataGridView
    Friend WithEvents IDListino As DataGridViewTextBoxColumn
    Friend WithEvents IDArticolo As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As DataGridViewTextBoxColumn
    Friend WithEvents Prezzo As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoIvato As DataGridViewTextBoxColumn
End Class
