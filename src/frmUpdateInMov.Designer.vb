<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdateInMov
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
        Me.lblStato = New System.Windows.Forms.Label()
        Me.lblConta = New System.Windows.Forms.Label()
        Me.prgAggiorna = New System.Windows.Forms.ProgressBar()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblStato
        '
        Me.lblStato.Location = New System.Drawing.Point(10, 12)
        Me.lblStato.Name = "lblStato"
        Me.lblStato.AutoSize = True
        Me.lblStato.Text = "Aggiornamento dei codici articolo nei movimenti del backup..."
        '
        'lblConta
        '
        Me.lblConta.Location = New System.Drawing.Point(10, 36)
        Me.lblConta.Name = "lblConta"
        Me.lblConta.AutoSize = True
        Me.lblConta.Text = "0 / 0"
        '
        'prgAggiorna
        '
        Me.prgAggiorna.Location = New System.Drawing.Point(10, 56)
        Me.prgAggiorna.Name = "prgAggiorna"
        Me.prgAggiorna.Size = New System.Drawing.Size(374, 20)
        '
        'btnChiudi
        '
        Me.btnChiudi.Location = New System.Drawing.Point(296, 84)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(88, 28)
        Me.btnChiudi.UseVisualStyleBackColor = True
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.Enabled = False
        '
        'frmUpdateInMov
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 120)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.prgAggiorna)
        Me.Controls.Add(Me.lblConta)
        Me.Controls.Add(Me.lblStato)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ControlBox = False
        Me.Name = "frmUpdateInMov"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiornamento movimenti"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblStato As System.Windows.Forms.Label
    Friend WithEvents lblConta As System.Windows.Forms.Label
    Friend WithEvents prgAggiorna As System.Windows.Forms.ProgressBar
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
End Class
