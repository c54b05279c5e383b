<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmtestiPerEmailvb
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmtestiPerEmailvb))
        Me.btntestoRinnovo = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTestoEmailRinnovo = New System.Windows.Forms.TextBox()
        Me.txtTestoEmailPropostaAcquisto = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnTestoAcquisto = New System.Windows.Forms.Button()
        Me.txtTestoEmailInvioFattura = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnTestoFattura = New System.Windows.Forms.Button()
        Me.btnInvia1 = New System.Windows.Forms.Button()
        Me.btnInvia2 = New System.Windows.Forms.Button()
        Me.btnInvia3 = New System.Windows.Forms.Button()
        Me.panScelta = New System.Windows.Forms.Panel()
        Me.btnInviaEmail = New System.Windows.Forms.Button()
        Me.btnCloseCL = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.panScelta.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'btntestoRinnovo
        '
        Me.btntestoRinnovo.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btntestoRinnovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btntestoRinnovo.ForeColor = System.Drawing.Color.White
        Me.btntestoRinnovo.Location = New System.Drawing.Point(558, 167)
        Me.btntestoRinnovo.Name = "btntestoRinnovo"
        Me.btntestoRinnovo.Size = New System.Drawing.Size(75, 23)
        Me.btntestoRinnovo.TabIndex = 0
        Me.btntestoRinnovo.Text = "Aggiorna"
        Me.btntestoRinnovo.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(49, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Proposta di Rinnovo"
        '
        'txtTestoEmailRinnovo
        '
        Me.txtTestoEmailRinnovo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTestoEmailRinnovo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestoEmailRinnovo.Location = New System.Drawing.Point(52, 24)
        Me.txtTestoEmailRinnovo.Multiline = True
        Me.txtTestoEmailRinnovo.Name = "txtTestoEmailRinnovo"
        Me.txtTestoEmailRinnovo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTestoEmailRinnovo.Size = New System.Drawing.Size(581, 137)
        Me.txtTestoEmailRinnovo.TabIndex = 2
        '
        'txtTestoEmailPropostaAcquisto
        '
        Me.txtTestoEmailPropostaAcquisto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTestoEmailPropostaAcquisto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestoEmailPropostaAcquisto.Location = New System.Drawing.Point(52, 208)
        Me.txtTestoEmailPropostaAcquisto.Multiline = True
        Me.txtTestoEmailPropostaAcquisto.Name = "txtTestoEmailPropostaAcquisto"
        Me.txtTestoEmailPropostaAcquisto.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTestoEmailPropostaAcquisto.Size = New System.Drawing.Size(581, 137)
        Me.txtTestoEmailPropostaAcquisto.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(53, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Proposta di acquisto"
        '
        'btnTestoAcquisto
        '
        Me.btnTestoAcquisto.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnTestoAcquisto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTestoAcquisto.ForeColor = System.Drawing.Color.White
        Me.btnTestoAcquisto.Location = New System.Drawing.Point(558, 351)
        Me.btnTestoAcquisto.Name = "btnTestoAcquisto"
        Me.btnTestoAcquisto.Size = New System.Drawing.Size(75, 23)
        Me.btnTestoAcquisto.TabIndex = 3
        Me.btnTestoAcquisto.Text = "Aggiorna"
        Me.btnTestoAcquisto.UseVisualStyleBackColor = False
        '
        'txtTestoEmailInvioFattura
        '
        Me.txtTestoEmailInvioFattura.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTestoEmailInvioFattura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestoEmailInvioFattura.Location = New System.Drawing.Point(52, 391)
        Me.txtTestoEmailInvioFattura.Multiline = True
        Me.txtTestoEmailInvioFattura.Name = "txtTestoEmailInvioFattura"
        Me.txtTestoEmailInvioFattura.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTestoEmailInvioFattura.Size = New System.Drawing.Size(581, 137)
        Me.txtTestoEmailInvioFattura.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(53, 375)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Invio Fattura Pagamento"
        '
        'btnTestoFattura
        '
        Me.btnTestoFattura.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnTestoFattura.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTestoFattura.ForeColor = System.Drawing.Color.White
        Me.btnTestoFattura.Location = New System.Drawing.Point(558, 534)
        Me.btnTestoFattura.Name = "btnTestoFattura"
        Me.btnTestoFattura.Size = New System.Drawing.Size(75, 23)
        Me.btnTestoFattura.TabIndex = 6
        Me.btnTestoFattura.Text = "Aggiorna"
        Me.btnTestoFattura.UseVisualStyleBackColor = False
        '
        'btnInvia1
        '
        Me.btnInvia1.BackColor = System.Drawing.Color.White
        Me.btnInvia1.BackgroundImage = My.Resources.Resources.img_SelectFalse
        Me.btnInvia1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnInvia1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInvia1.Location = New System.Drawing.Point(2, 52)
        Me.btnInvia1.Name = "btnInvia1"
        Me.btnInvia1.Size = New System.Drawing.Size(42, 39)
        Me.btnInvia1.TabIndex = 704
        Me.btnInvia1.UseVisualStyleBackColor = False
        '
        'btnInvia2
        '
        Me.btnInvia2.BackColor = System.Drawing.Color.White
        Me.btnInvia2.BackgroundImage = My.Resources.Resources.img_SelectFalse
        Me.btnInvia2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnInvia2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInvia2.Location = New System.Drawing.Point(2, 240)
        Me.btnInvia2.Name = "btnInvia2"
        Me.btnInvia2.Size = New System.Drawing.Size(42, 39)
        Me.btnInvia2.TabIndex = 705
        Me.btnInvia2.UseVisualStyleBackColor = False
        '
        'btnInvia3
        '
        Me.btnInvia3.BackColor = System.Drawing.Color.White
        Me.btnInvia3.BackgroundImage = My.Resources.Resources.img_SelectFalse
        Me.btnInvia3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnInvia3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInvia3.Location = New System.Drawing.Point(2, 428)
        Me.btnInvia3.Name = "btnInvia3"
        Me.btnInvia3.Size = New System.Drawing.Size(42, 39)
        Me.btnInvia3.TabIndex = 706
        Me.btnInvia3.UseVisualStyleBackColor = False
        '
        'panScelta
        '
        Me.panScelta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panScelta.Controls.Add(Me.btnInvia2)
        Me.panScelta.Controls.Add(Me.btnInvia1)
        Me.panScelta.Controls.Add(Me.btnInvia3)
        Me.panScelta.Location = New System.Drawing.Point(5, 24)
        Me.panScelta.Name = "panScelta"
        Me.panScelta.Size = New System.Drawing.Size(45, 504)
        Me.panScelta.TabIndex = 903
        '
        'btnInviaEmail
        '
        Me.btnInviaEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInviaEmail.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInviaEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInviaEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInviaEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInviaEmail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInviaEmail.ForeColor = System.Drawing.Color.Black
        Me.btnInviaEmail.Image = My.Resources.Resources.w10_send_email_32px
        Me.btnInviaEmail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInviaEmail.Location = New System.Drawing.Point(419, 2)
        Me.btnInviaEmail.Name = "btnInviaEmail"
        Me.btnInviaEmail.Size = New System.Drawing.Size(100, 40)
        Me.btnInviaEmail.TabIndex = 906
        Me.btnInviaEmail.Text = "Invia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Email"
        Me.btnInviaEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInviaEmail.UseVisualStyleBackColor = False
        '
        'btnCloseCL
        '
        Me.btnCloseCL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseCL.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCloseCL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCloseCL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCloseCL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseCL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseCL.ForeColor = System.Drawing.Color.Black
        Me.btnCloseCL.Image = My.Resources.Resources.win10_exit_32px
        Me.btnCloseCL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseCL.Location = New System.Drawing.Point(519, 2)
        Me.btnCloseCL.Name = "btnCloseCL"
        Me.btnCloseCL.Size = New System.Drawing.Size(100, 40)
        Me.btnCloseCL.TabIndex = 905
        Me.btnCloseCL.Text = "Chiudi"
        Me.btnCloseCL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCloseCL.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.btnCloseCL)
        Me.Panel4.Controls.Add(Me.btnInviaEmail)
        Me.Panel4.Location = New System.Drawing.Point(5, 576)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(628, 45)
        Me.Panel4.TabIndex = 907
        '
        'frmtestiPerEmailvb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(638, 626)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.panScelta)
        Me.Controls.Add(Me.txtTestoEmailInvioFattura)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnTestoFattura)
        Me.Controls.Add(Me.txtTestoEmailPropostaAcquisto)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnTestoAcquisto)
        Me.Controls.Add(Me.txtTestoEmailRinnovo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btntestoRinnovo)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmtestiPerEmailvb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Testi per Email"
        Me.panScelta.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btntestoRinnovo As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTestoEmailRinnovo As System.Windows.Forms.TextBox
    Friend WithEvents txtTestoEmailPropostaAcquisto As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnTestoAcquisto As System.Windows.Forms.Button
    Friend WithEvents txtTestoEmailInvioFattura As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnTestoFattura As System.Windows.Forms.Button
    Private WithEvents btnInvia1 As Button
    Private WithEvents btnInvia2 As Button
    Private WithEvents btnInvia3 As Button
    Friend WithEvents panScelta As Panel
    Friend WithEvents btnInviaEmail As Button
    Friend WithEvents btnCloseCL As Button
    Friend WithEvents Panel4 As Panel
End Class
