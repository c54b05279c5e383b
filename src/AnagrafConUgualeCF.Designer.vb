<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnagrafConUgualeCF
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AnagrafConUgualeCF))
        Me.dgNominativi = New System.Windows.Forms.DataGridView()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceFiscale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Piva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanPulsanti = New System.Windows.Forms.Panel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        CType(Me.dgNominativi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanPulsanti.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgNominativi
        '
        Me.dgNominativi.AllowUserToAddRows = False
        Me.dgNominativi.AllowUserToDeleteRows = False
        Me.dgNominativi.AllowUserToResizeColumns = False
        Me.dgNominativi.AllowUserToResizeRows = False
        Me.dgNominativi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgNominativi.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgNominativi.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgNominativi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgNominativi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDAnagrafica, Me.DescrizioneNominativo, Me.CodiceFiscale, Me.Piva})
        Me.dgNominativi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgNominativi.Location = New System.Drawing.Point(0, 0)
        Me.dgNominativi.MultiSelect = False
        Me.dgNominativi.Name = "dgNominativi"
        Me.dgNominativi.ReadOnly = True
        Me.dgNominativi.RowHeadersVisible = False
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgNominativi.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgNominativi.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgNominativi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgNominativi.Size = New System.Drawing.Size(396, 153)
        Me.dgNominativi.TabIndex = 0
        '
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.ReadOnly = True
        Me.IDAnagrafica.Visible = False
        Me.IDAnagrafica.Width = 75
        '
        'DescrizioneNominativo
        '
        Me.DescrizioneNominativo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DescrizioneNominativo.DataPropertyName = "DescrizioneNominativo"
        Me.DescrizioneNominativo.HeaderText = "Nominativo"
        Me.DescrizioneNominativo.Name = "DescrizioneNominativo"
        Me.DescrizioneNominativo.ReadOnly = True
        '
        'CodiceFiscale
        '
        Me.CodiceFiscale.DataPropertyName = "CodiceFiscale"
        Me.CodiceFiscale.HeaderText = "Cod.Fiscale"
        Me.CodiceFiscale.Name = "CodiceFiscale"
        Me.CodiceFiscale.ReadOnly = True
        '
        'Piva
        '
        Me.Piva.DataPropertyName = "Piva"
        Me.Piva.HeaderText = "P.Iva"
        Me.Piva.Name = "Piva"
        Me.Piva.ReadOnly = True
        '
        'PanPulsanti
        '
        Me.PanPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPulsanti.BackColor = System.Drawing.SystemColors.Info
        Me.PanPulsanti.Controls.Add(Me.LinkLabel2)
        Me.PanPulsanti.Controls.Add(Me.LinkLabel1)
        Me.PanPulsanti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanPulsanti.Location = New System.Drawing.Point(0, 152)
        Me.PanPulsanti.Name = "PanPulsanti"
        Me.PanPulsanti.Size = New System.Drawing.Size(396, 22)
        Me.PanPulsanti.TabIndex = 1
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.LinkLabel2.Location = New System.Drawing.Point(343, 4)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(47, 13)
        Me.LinkLabel2.TabIndex = 1
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Annulla"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.LinkLabel1.Location = New System.Drawing.Point(3, 4)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(185, 13)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Carica dati Nominativo selezionato"
        '
        'AnagrafConUgualeCF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 176)
        Me.Controls.Add(Me.PanPulsanti)
        Me.Controls.Add(Me.dgNominativi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AnagrafConUgualeCF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anagrafiche Registrate con uguale codice fiscale / partita iva "
        CType(Me.dgNominativi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanPulsanti.ResumeLayout(False)
        Me.PanPulsanti.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgNominativi As DataGridView
    Friend WithEvents IDAnagrafica As DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneNominativo As DataGridViewTextBoxColumn
    Friend WithEvents CodiceFiscale As DataGridViewTextBoxColumn
    Friend WithEvents Piva As DataGridViewTextBoxColumn
    Friend WithEvents PanPulsanti As Panel
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents LinkLabel1 As LinkLabel
End Class
