<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaMemo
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
        Me.panComandi = New System.Windows.Forms.Panel()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.ppcMemo = New System.Windows.Forms.PrintPreviewControl()
        Me.panComandi.SuspendLayout()
        Me.SuspendLayout()
        '
        'panComandi
        '
        Me.panComandi.Controls.Add(Me.btnChiudi)
        Me.panComandi.Controls.Add(Me.btnStampa)
        Me.panComandi.Dock = System.Windows.Forms.DockStyle.Top
        Me.panComandi.Location = New System.Drawing.Point(0, 0)
        Me.panComandi.Name = "panComandi"
        Me.panComandi.Size = New System.Drawing.Size(700, 36)
        '
        'btnStampa
        '
        Me.btnStampa.Location = New System.Drawing.Point(6, 5)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(88, 26)
        Me.btnStampa.UseVisualStyleBackColor = True
        Me.btnStampa.Text = "Stampa"
        '
        'btnChiudi
        '
        Me.btnChiudi.Location = New System.Drawing.Point(98, 5)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(88, 26)
        Me.btnChiudi.UseVisualStyleBackColor = True
        Me.btnChiudi.Text = "Chiudi"
        '
        'ppcMemo
        '
        Me.ppcMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ppcMemo.Name = "ppcMemo"
        Me.ppcMemo.Zoom = 1.0R
        '
        'StampaMemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 760)
        Me.Controls.Add(Me.ppcMemo)
        Me.Controls.Add(Me.panComandi)
        Me.Name = "StampaMemo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Promemoria"
        Me.panComandi.ResumeLayout(False)
        Me.panComandi.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents panComandi As System.Windows.Forms.Panel
    Friend WithEvents btnStampa As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents ppcMemo As System.Windows.Forms.PrintPreviewControl
End Class
