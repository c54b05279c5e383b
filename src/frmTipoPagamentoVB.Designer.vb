<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTipoPagamentoVB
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTipoPagamentoVB))
    Me.lblTipoPagamento = New System.Windows.Forms.Label()
    Me.btnPagRapido4 = New System.Windows.Forms.Button()
    Me.btnPagRapido3 = New System.Windows.Forms.Button()
    Me.btnPagRapido2 = New System.Windows.Forms.Button()
    Me.btnPagRapido1 = New System.Windows.Forms.Button()
    Me.SuspendLayout()
    '
    'lblTipoPagamento
    '
    Me.lblTipoPagamento.AutoSize = True
    Me.lblTipoPagamento.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTipoPagamento.ForeColor = System.Drawing.Color.Black
    Me.lblTipoPagamento.Location = New System.Drawing.Point(1, 9)
    Me.lblTipoPagamento.Name = "lblTipoPagamento"
    Me.lblTipoPagamento.Size = New System.Drawing.Size(153, 20)
    Me.lblTipoPagamento.TabIndex = 712
    Me.lblTipoPagamento.Text = "Pagamento corrente:"
    '
    'btnPagRapido4
    '
    Me.btnPagRapido4.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
    Me.btnPagRapido4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btnPagRapido4.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnPagRapido4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnPagRapido4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
    Me.btnPagRapido4.ForeColor = System.Drawing.Color.White
    Me.btnPagRapido4.Location = New System.Drawing.Point(389, 46)
    Me.btnPagRapido4.Name = "btnPagRapido4"
    Me.btnPagRapido4.Size = New System.Drawing.Size(123, 50)
    Me.btnPagRapido4.TabIndex = 707
    Me.btnPagRapido4.Text = ". . . ."
    Me.btnPagRapido4.UseVisualStyleBackColor = False
    '
    'btnPagRapido3
    '
    Me.btnPagRapido3.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
    Me.btnPagRapido3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btnPagRapido3.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnPagRapido3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnPagRapido3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
    Me.btnPagRapido3.ForeColor = System.Drawing.Color.White
    Me.btnPagRapido3.Location = New System.Drawing.Point(266, 46)
    Me.btnPagRapido3.Name = "btnPagRapido3"
    Me.btnPagRapido3.Size = New System.Drawing.Size(123, 50)
    Me.btnPagRapido3.TabIndex = 706
    Me.btnPagRapido3.Text = ". . . ."
    Me.btnPagRapido3.UseVisualStyleBackColor = False
    '
    'btnPagRapido2
    '
    Me.btnPagRapido2.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
    Me.btnPagRapido2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btnPagRapido2.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnPagRapido2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnPagRapido2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
    Me.btnPagRapido2.ForeColor = System.Drawing.Color.White
    Me.btnPagRapido2.Location = New System.Drawing.Point(143, 46)
    Me.btnPagRapido2.Name = "btnPagRapido2"
    Me.btnPagRapido2.Size = New System.Drawing.Size(123, 50)
    Me.btnPagRapido2.TabIndex = 705
    Me.btnPagRapido2.Text = ". . . ."
    Me.btnPagRapido2.UseVisualStyleBackColor = False
    '
    'btnPagRapido1
    '
    Me.btnPagRapido1.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
    Me.btnPagRapido1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btnPagRapido1.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnPagRapido1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnPagRapido1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
    Me.btnPagRapido1.ForeColor = System.Drawing.Color.White
    Me.btnPagRapido1.Location = New System.Drawing.Point(20, 46)
    Me.btnPagRapido1.Name = "btnPagRapido1"
    Me.btnPagRapido1.Size = New System.Drawing.Size(123, 50)
    Me.btnPagRapido1.TabIndex = 704
    Me.btnPagRapido1.Text = ". . . ."
    Me.btnPagRapido1.UseVisualStyleBackColor = False
    '
    'frmTipoPagamentoVB
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.GhostWhite
    Me.ClientSize = New System.Drawing.Size(529, 112)
    Me.Controls.Add(Me.btnPagRapido4)
    Me.Controls.Add(Me.btnPagRapido3)
    Me.Controls.Add(Me.lblTipoPagamento)
    Me.Controls.Add(Me.btnPagRapido1)
    Me.Controls.Add(Me.btnPagRapido2)
    Me.Cursor = System.Windows.Forms.Cursors.Help
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmTipoPagamentoVB"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Tipo Pagamento"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents lblTipoPagamento As System.Windows.Forms.Label
  Friend WithEvents btnPagRapido4 As System.Windows.Forms.Button
  Friend WithEvents btnPagRapido3 As System.Windows.Forms.Button
  Friend WithEvents btnPagRapido2 As System.Windows.Forms.Button
  Friend WithEvents btnPagRapido1 As System.Windows.Forms.Button
End Class
