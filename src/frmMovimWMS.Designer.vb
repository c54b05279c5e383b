<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMovimWMS
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo per la pulitura della lista dei componenti.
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
        Me.lblDDTVendita = New System.Windows.Forms.Label()
        Me.lblDDTAcquisto = New System.Windows.Forms.Label()
        Me.chkSoloNonSincronizzati = New System.Windows.Forms.CheckBox()
        Me.dgMovimenti = New System.Windows.Forms.DataGridView()
        Me.btnAggiornaDoc = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDDTVendita
        '
        Me.lblDDTVendita.Location = New System.Drawing.Point(8, 10)
        Me.lblDDTVendita.Name = "lblDDTVendita"
        Me.lblDDTVendita.AutoSize = True
        Me.lblDDTVendita.Text = "DDT vendita:"
        '
        'lblDDTAcquisto
        '
        Me.lblDDTAcquisto.Location = New System.Drawing.Point(250, 10)
        Me.lblDDTAcquisto.Name = "lblDDTAcquisto"
        Me.lblDDTAcquisto.AutoSize = True
        Me.lblDDTAcquisto.Text = "DDT acquisto:"
        '
        'chkSoloNonSincronizzati
        '
        Me.chkSoloNonSincronizzati.Location = New System.Drawing.Point(480, 8)
        Me.chkSoloNonSincronizzati.Name = "chkSoloNonSincronizzati"
        Me.chkSoloNonSincronizzati.AutoSize = True
        Me.chkSoloNonSincronizzati.Text = "Solo non sincronizzati"
        Me.chkSoloNonSincronizzati.Checked = True
        Me.chkSoloNonSincronizzati.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'dgMovimenti
        '
        Me.dgMovimenti.AllowUserToAddRows = False
        Me.dgMovimenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMovimenti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgMovimenti.Location = New System.Drawing.Point(8, 34)
        Me.dgMovimenti.Name = "dgMovimenti"
        Me.dgMovimenti.Size = New System.Drawing.Size(684, 330)
        Me.dgMovimenti.ReadOnly = True
        Me.dgMovimenti.RowHeadersVisible = False
        Me.dgMovimenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'btnAggiornaDoc
        '
        Me.btnAggiornaDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiornaDoc.Location = New System.Drawing.Point(488, 372)
        Me.btnAggiornaDoc.Name = "btnAggiornaDoc"
        Me.btnAggiornaDoc.Size = New System.Drawing.Size(110, 28)
        Me.btnAggiornaDoc.UseVisualStyleBackColor = True
        Me.btnAggiornaDoc.Text = "Aggiorna documento"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(604, 372)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 28)
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.Text = "Chiudi"
        '
        'frmMovimWMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 408)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnAggiornaDoc)
        Me.Controls.Add(Me.dgMovimenti)
        Me.Controls.Add(Me.chkSoloNonSincronizzati)
        Me.Controls.Add(Me.lblDDTAcquisto)
        Me.Controls.Add(Me.lblDDTVendita)
        Me.Name = "frmMovimWMS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Movimenti WMS"
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblDDTVendita As System.Windows.Forms.Label
    Friend WithEvents lblDDTAcquisto As System.Windows.Forms.Label
    Friend WithEvents chkSoloNonSincronizzati As System.Windows.Forms.CheckBox
    Friend WithEvents dgMovimenti As System.Windows.Forms.DataGridView
    Friend WithEvents btnAggiornaDoc As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
