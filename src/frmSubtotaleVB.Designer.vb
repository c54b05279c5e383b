<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubtotaleVB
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
        Me.lblTitTotale = New System.Windows.Forms.Label()
        Me.lblTotale = New System.Windows.Forms.Label()
        Me.lblTitContante = New System.Windows.Forms.Label()
        Me.txtContante = New System.Windows.Forms.TextBox()
        Me.lblTitResto = New System.Windows.Forms.Label()
        Me.lblResto = New System.Windows.Forms.Label()
        Me.lblTitPagamento = New System.Windows.Forms.Label()
        Me.lblPagamentoSelezionato = New System.Windows.Forms.Label()
        Me.btnPagRapido1 = New System.Windows.Forms.Button()
        Me.btnPagRapido2 = New System.Windows.Forms.Button()
        Me.btnPagRapido3 = New System.Windows.Forms.Button()
        Me.btnPagRapido4 = New System.Windows.Forms.Button()
        Me.lnkAssociaTasti = New System.Windows.Forms.LinkLabel()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblTitTotale
        '
        Me.lblTitTotale.Location = New System.Drawing.Point(12, 14)
        Me.lblTitTotale.Name = "lblTitTotale"
        Me.lblTitTotale.AutoSize = True
        Me.lblTitTotale.Text = "Totale"
        Me.lblTitTotale.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        '
        'lblTotale
        '
        Me.lblTotale.Location = New System.Drawing.Point(180, 14)
        Me.lblTotale.Name = "lblTotale"
        Me.lblTotale.AutoSize = True
        Me.lblTotale.Text = "0,00"
        Me.lblTotale.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        '
        'lblTitContante
        '
        Me.lblTitContante.Location = New System.Drawing.Point(12, 54)
        Me.lblTitContante.Name = "lblTitContante"
        Me.lblTitContante.AutoSize = True
        Me.lblTitContante.Text = "Contante"
        Me.lblTitContante.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        '
        'txtContante
        '
        Me.txtContante.Location = New System.Drawing.Point(180, 50)
        Me.txtContante.Name = "txtContante"
        Me.txtContante.Size = New System.Drawing.Size(160, 30)
        Me.txtContante.TabIndex = 0
        Me.txtContante.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.txtContante.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTitResto
        '
        Me.lblTitResto.Location = New System.Drawing.Point(12, 94)
        Me.lblTitResto.Name = "lblTitResto"
        Me.lblTitResto.AutoSize = True
        Me.lblTitResto.Text = "Resto"
        Me.lblTitResto.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        '
        'lblResto
        '
        Me.lblResto.Location = New System.Drawing.Point(180, 94)
        Me.lblResto.Name = "lblResto"
        Me.lblResto.AutoSize = True
        Me.lblResto.Text = "0,00"
        Me.lblResto.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        '
        'lblTitPagamento
        '
        Me.lblTitPagamento.Location = New System.Drawing.Point(12, 134)
        Me.lblTitPagamento.Name = "lblTitPagamento"
        Me.lblTitPagamento.AutoSize = True
        Me.lblTitPagamento.Text = "Pagamento"
        '
        'lblPagamentoSelezionato
        '
        Me.lblPagamentoSelezionato.Location = New System.Drawing.Point(180, 134)
        Me.lblPagamentoSelezionato.Name = "lblPagamentoSelezionato"
        Me.lblPagamentoSelezionato.AutoSize = True
        Me.lblPagamentoSelezionato.Text = ""
        '
        'btnPagRapido1
        '
        Me.btnPagRapido1.Location = New System.Drawing.Point(12, 160)
        Me.btnPagRapido1.Name = "btnPagRapido1"
        Me.btnPagRapido1.Size = New System.Drawing.Size(84, 50)
        Me.btnPagRapido1.UseVisualStyleBackColor = True
        Me.btnPagRapido1.TabIndex = 1
        Me.btnPagRapido1.Text = ". . . ."
        '
        'btnPagRapido2
        '
        Me.btnPagRapido2.Location = New System.Drawing.Point(100, 160)
        Me.btnPagRapido2.Name = "btnPagRapido2"
        Me.btnPagRapido2.Size = New System.Drawing.Size(84, 50)
        Me.btnPagRapido2.UseVisualStyleBackColor = True
        Me.btnPagRapido2.TabIndex = 2
        Me.btnPagRapido2.Text = ". . . ."
        '
        'btnPagRapido3
        '
        Me.btnPagRapido3.Location = New System.Drawing.Point(188, 160)
        Me.btnPagRapido3.Name = "btnPagRapido3"
        Me.btnPagRapido3.Size = New System.Drawing.Size(84, 50)
        Me.btnPagRapido3.UseVisualStyleBackColor = True
        Me.btnPagRapido3.TabIndex = 3
        Me.btnPagRapido3.Text = ". . . ."
        '
        'btnPagRapido4
        '
        Me.btnPagRapido4.Location = New System.Drawing.Point(276, 160)
        Me.btnPagRapido4.Name = "btnPagRapido4"
        Me.btnPagRapido4.Size = New System.Drawing.Size(84, 50)
        Me.btnPagRapido4.UseVisualStyleBackColor = True
        Me.btnPagRapido4.TabIndex = 4
        Me.btnPagRapido4.Text = ". . . ."
        '
        'lnkAssociaTasti
        '
        Me.lnkAssociaTasti.Location = New System.Drawing.Point(12, 218)
        Me.lnkAssociaTasti.Name = "lnkAssociaTasti"
        Me.lnkAssociaTasti.AutoSize = True
        Me.lnkAssociaTasti.Text = "Associa tasti pagamento"
        '
        'btnConferma
        '
        Me.btnConferma.Location = New System.Drawing.Point(150, 244)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(100, 40)
        Me.btnConferma.UseVisualStyleBackColor = True
        Me.btnConferma.TabIndex = 6
        Me.btnConferma.Text = "Emetti scontrino"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Location = New System.Drawing.Point(256, 244)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(100, 40)
        Me.btnAnnulla.UseVisualStyleBackColor = True
        Me.btnAnnulla.TabIndex = 7
        Me.btnAnnulla.Text = "Annulla"
        '
        'frmSubtotaleVB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(370, 296)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnConferma)
        Me.Controls.Add(Me.lnkAssociaTasti)
        Me.Controls.Add(Me.btnPagRapido4)
        Me.Controls.Add(Me.btnPagRapido3)
        Me.Controls.Add(Me.btnPagRapido2)
        Me.Controls.Add(Me.btnPagRapido1)
        Me.Controls.Add(Me.lblPagamentoSelezionato)
        Me.Controls.Add(Me.lblTitPagamento)
        Me.Controls.Add(Me.lblResto)
        Me.Controls.Add(Me.lblTitResto)
        Me.Controls.Add(Me.txtContante)
        Me.Controls.Add(Me.lblTitContante)
        Me.Controls.Add(Me.lblTotale)
        Me.Controls.Add(Me.lblTitTotale)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSubtotaleVB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Subtotale"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblTitTotale As System.Windows.Forms.Label
    Friend WithEvents lblTotale As System.Windows.Forms.Label
    Friend WithEvents lblTitContante As System.Windows.Forms.Label
    Friend WithEvents txtContante As System.Windows.Forms.TextBox
    Friend WithEvents lblTitResto As System.Windows.Forms.Label
    Friend WithEvents lblResto As System.Windows.Forms.Label
    Friend WithEvents lblTitPagamento As System.Windows.Forms.Label
    Friend WithEvents lblPagamentoSelezionato As System.Windows.Forms.Label
    Friend WithEvents btnPagRapido1 As System.Windows.Forms.Button
    Friend WithEvents btnPagRapido2 As System.Windows.Forms.Button
    Friend WithEvents btnPagRapido3 As System.Windows.Forms.Button
    Friend WithEvents btnPagRapido4 As System.Windows.Forms.Button
    Friend WithEvents lnkAssociaTasti As System.Windows.Forms.LinkLabel
    Friend WithEvents btnConferma As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
End Class
