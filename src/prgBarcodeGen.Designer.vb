<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class prgBarcodeGen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(prgBarcodeGen))
        Me.lblAvanzamentoVB = New System.Windows.Forms.Label()
        Me.lblCompletatoVB = New System.Windows.Forms.Label()
        Me.ProgressBarVB = New System.Windows.Forms.ProgressBar()
        Me.BackgroundBarcode = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'lblAvanzamentoVB
        '
        Me.lblAvanzamentoVB.AutoSize = True
        Me.lblAvanzamentoVB.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblAvanzamentoVB.Location = New System.Drawing.Point(11, 36)
        Me.lblAvanzamentoVB.Name = "lblAvanzamentoVB"
        Me.lblAvanzamentoVB.Size = New System.Drawing.Size(117, 13)
        Me.lblAvanzamentoVB.TabIndex = 807
        Me.lblAvanzamentoVB.Text = "Stato aggiornamento"
        Me.lblAvanzamentoVB.Visible = False
        '
        'lblCompletatoVB
        '
        Me.lblCompletatoVB.AutoSize = True
        Me.lblCompletatoVB.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCompletatoVB.ForeColor = System.Drawing.Color.Green
        Me.lblCompletatoVB.Location = New System.Drawing.Point(341, 36)
        Me.lblCompletatoVB.Name = "lblCompletatoVB"
        Me.lblCompletatoVB.Size = New System.Drawing.Size(70, 13)
        Me.lblCompletatoVB.TabIndex = 806
        Me.lblCompletatoVB.Text = "Completato!"
        Me.lblCompletatoVB.Visible = False
        '
        'ProgressBarVB
        '
        Me.ProgressBarVB.Location = New System.Drawing.Point(11, 14)
        Me.ProgressBarVB.Name = "ProgressBarVB"
        Me.ProgressBarVB.Size = New System.Drawing.Size(400, 18)
        Me.ProgressBarVB.TabIndex = 805
        Me.ProgressBarVB.Visible = False
        '
        'BackgroundBarcode
        '
        Me.BackgroundBarcode.WorkerReportsProgress = True
        Me.BackgroundBarcode.WorkerSupportsCancellation = True
        '
        'prgBarcodeGen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 63)
        Me.Controls.Add(Me.lblAvanzamentoVB)
        Me.Controls.Add(Me.lblCompletatoVB)
        Me.Controls.Add(Me.ProgressBarVB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "prgBarcodeGen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generazione codici a barre"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblAvanzamentoVB As Label
    Friend WithEvents lblCompletatoVB As Label
    Friend WithEvents ProgressBarVB As ProgressBar
    Friend WithEvents BackgroundBarcode As System.ComponentModel.BackgroundWorker
End Class
