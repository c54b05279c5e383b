<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MovimPerMag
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgMovimenti = New System.Windows.Forms.DataGridView()
        Me.dgTotali = New System.Windows.Forms.DataGridView()
        Me.PanPulsanti = New System.Windows.Forms.Panel()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgTotali, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanPulsanti.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgMovimenti
        '
        Me.dgMovimenti.AllowUserToAddRows = False
        Me.dgMovimenti.AllowUserToDeleteRows = False
        Me.dgMovimenti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgMovimenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMovimenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMovimenti.Location = New System.Drawing.Point(0, 0)
        Me.dgMovimenti.Name = "dgMovimenti"
        Me.dgMovimenti.ReadOnly = True
        Me.dgMovimenti.RowHeadersVisible = False
        Me.dgMovimenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMovimenti.Size = New System.Drawing.Size(984, 411)
        Me.dgMovimenti.TabIndex = 0
        '
        'dgTotali
        '
        Me.dgTotali.AllowUserToAddRows = False
        Me.dgTotali.AllowUserToDeleteRows = False
        Me.dgTotali.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgTotali.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTotali.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgTotali.Location = New System.Drawing.Point(0, 411)
        Me.dgTotali.Name = "dgTotali"
        Me.dgTotali.ReadOnly = True
        Me.dgTotali.RowHeadersVisible = False
        Me.dgTotali.Size = New System.Drawing.Size(984, 60)
        Me.dgTotali.TabIndex = 1
        '
        'PanPulsanti
        '
        Me.PanPulsanti.Controls.Add(Me.btnStampa)
        Me.PanPulsanti.Controls.Add(Me.btnChiudi)
        Me.PanPulsanti.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanPulsanti.Location = New System.Drawing.Point(0, 471)
        Me.PanPulsanti.Name = "PanPulsanti"
        Me.PanPulsanti.Size = New System.Drawing.Size(984, 40)
        Me.PanPulsanti.TabIndex = 2
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.Location = New System.Drawing.Point(796, 8)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(85, 25)
        Me.btnStampa.TabIndex = 0
        Me.btnStampa.Text = "Stampa"
        Me.btnStampa.UseVisualStyleBackColor = True
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.Location = New System.Drawing.Point(887, 8)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(85, 25)
        Me.btnChiudi.TabIndex = 1
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.UseVisualStyleBackColor = True
        '
        'MovimPerMag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(984, 511)
        Me.Controls.Add(Me.dgMovimenti)
        Me.Controls.Add(Me.dgTotali)
        Me.Controls.Add(Me.PanPulsanti)
        Me.Name = "MovimPerMag"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Movimenti per magazzino"
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgTotali, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanPulsanti.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgMovimenti As System.Windows.Forms.DataGridView
    Friend WithEvents dgTotali As System.Windows.Forms.DataGridView
    Friend WithEvents PanPulsanti As System.Windows.Forms.Panel
    Friend WithEvents btnStampa As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
End Class
