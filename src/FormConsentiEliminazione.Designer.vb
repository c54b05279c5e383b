<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConsentiEliminazione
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSi = New System.Windows.Forms.Button()
        Me.btnNo = New System.Windows.Forms.Button()
        Me.btnNonChiedere = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Text = ""
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(460, 230)
        Me.Label1.Text = ""
        '
        'btnSi
        '
        Me.btnSi.Location = New System.Drawing.Point(112, 274)
        Me.btnSi.Name = "btnSi"
        Me.btnSi.Size = New System.Drawing.Size(110, 28)
        Me.btnSi.UseVisualStyleBackColor = True
        Me.btnSi.TabIndex = 0
        Me.btnSi.Text = "Sì"
        Me.btnSi.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'btnNo
        '
        Me.btnNo.Location = New System.Drawing.Point(228, 274)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(110, 28)
        Me.btnNo.UseVisualStyleBackColor = True
        Me.btnNo.TabIndex = 1
        Me.btnNo.Text = "No"
        Me.btnNo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'btnNonChiedere
        '
        Me.btnNonChiedere.Location = New System.Drawing.Point(344, 274)
        Me.btnNonChiedere.Name = "btnNonChiedere"
        Me.btnNonChiedere.Size = New System.Drawing.Size(128, 28)
        Me.btnNonChiedere.UseVisualStyleBackColor = True
        Me.btnNonChiedere.TabIndex = 2
        Me.btnNonChiedere.Text = "Non chiedere più"
        Me.btnNonChiedere.DialogResult = System.Windows.Forms.DialogResult.Ignore
        '
        'FormConsentiEliminazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 310)
        Me.Controls.Add(Me.btnNonChiedere)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnSi)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.AcceptButton = Me.btnSi
        Me.CancelButton = Me.btnNo
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormConsentiEliminazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Conferma eliminazione"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSi As System.Windows.Forms.Button
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnNonChiedere As System.Windows.Forms.Button
End Class
