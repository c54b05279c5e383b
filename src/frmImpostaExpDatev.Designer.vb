<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpostaExpDatev
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.txtCodRegIvaCessCompens = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtCodRegIVA = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtCodCausale = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.lnkreimpostaesportatoANo = New System.Windows.Forms.LinkLabel()
        Me.lnkreimpostaesportatoASI = New System.Windows.Forms.LinkLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.opzIvaPerCassa = New System.Windows.Forms.CheckBox()
        Me.btnSalvaCodCausali = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCodCausaleNCSosp = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCodCausalefattSosp = New System.Windows.Forms.TextBox()
        Me.txtCodCausaleregNC = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodCausaleNC = New System.Windows.Forms.TextBox()
        Me.txtCodCausalefatt = New System.Windows.Forms.TextBox()
        Me.txtCodCausalefRegFatt = New System.Windows.Forms.TextBox()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnOK)
        Me.GroupBox1.Controls.Add(Me.txtCodRegIvaCessCompens)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.txtCodRegIVA)
        Me.GroupBox1.Controls.Add(Me.Label56)
        Me.GroupBox1.Controls.Add(Me.txtCodCausale)
        Me.GroupBox1.Controls.Add(Me.Label57)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(522, 69)
        Me.GroupBox1.TabIndex = 569
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Configurazione codici esportazione personalizzati settore Oreficerie"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.GhostWhite
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Image = My.Resources.Resources.w10_save_22px
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(206, 30)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(81, 30)
        Me.btnOK.TabIndex = 737
        Me.btnOK.Text = "Salva"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'txtCodRegIvaCessCompens
        '
        Me.txtCodRegIvaCessCompens.Location = New System.Drawing.Point(9, 38)
        Me.txtCodRegIvaCessCompens.Name = "txtCodRegIvaCessCompens"
        Me.txtCodRegIvaCessCompens.Size = New System.Drawing.Size(184, 22)
        Me.txtCodRegIvaCessCompens.TabIndex = 7
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Lavender
        Me.Label58.Location = New System.Drawing.Point(9, 22)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(192, 13)
        Me.Label58.TabIndex = 543
        Me.Label58.Text = "Codice Registro IVA Cessione Comp."
        '
        'txtCodRegIVA
        '
        Me.txtCodRegIVA.Location = New System.Drawing.Point(410, 38)
        Me.txtCodRegIVA.Name = "txtCodRegIVA"
        Me.txtCodRegIVA.Size = New System.Drawing.Size(100, 22)
        Me.txtCodRegIVA.TabIndex = 6
        Me.txtCodRegIVA.Visible = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Lavender
        Me.Label56.Location = New System.Drawing.Point(413, 22)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(107, 13)
        Me.Label56.TabIndex = 541
        Me.Label56.Text = "Codice Registro IVA"
        Me.Label56.Visible = False
        '
        'txtCodCausale
        '
        Me.txtCodCausale.Location = New System.Drawing.Point(295, 38)
        Me.txtCodCausale.Name = "txtCodCausale"
        Me.txtCodCausale.Size = New System.Drawing.Size(100, 22)
        Me.txtCodCausale.TabIndex = 5
        Me.txtCodCausale.Visible = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Lavender
        Me.Label57.Location = New System.Drawing.Point(298, 22)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(93, 13)
        Me.Label57.TabIndex = 539
        Me.Label57.Text = "Codice Causale *"
        Me.Label57.Visible = False
        '
        'lnkreimpostaesportatoANo
        '
        Me.lnkreimpostaesportatoANo.AutoSize = True
        Me.lnkreimpostaesportatoANo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkreimpostaesportatoANo.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lnkreimpostaesportatoANo.Location = New System.Drawing.Point(12, 289)
        Me.lnkreimpostaesportatoANo.Name = "lnkreimpostaesportatoANo"
        Me.lnkreimpostaesportatoANo.Size = New System.Drawing.Size(167, 13)
        Me.lnkreimpostaesportatoANo.TabIndex = 732
        Me.lnkreimpostaesportatoANo.TabStop = True
        Me.lnkreimpostaesportatoANo.Text = "REIMPOSTA ESPORTATO = NO"
        '
        'lnkreimpostaesportatoASI
        '
        Me.lnkreimpostaesportatoASI.AutoSize = True
        Me.lnkreimpostaesportatoASI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkreimpostaesportatoASI.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lnkreimpostaesportatoASI.Location = New System.Drawing.Point(12, 320)
        Me.lnkreimpostaesportatoASI.Name = "lnkreimpostaesportatoASI"
        Me.lnkreimpostaesportatoASI.Size = New System.Drawing.Size(161, 13)
        Me.lnkreimpostaesportatoASI.TabIndex = 733
        Me.lnkreimpostaesportatoASI.TabStop = True
        Me.lnkreimpostaesportatoASI.Text = "REIMPOSTA ESPORTATO = SI"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.opzIvaPerCassa)
        Me.GroupBox2.Controls.Add(Me.btnSalvaCodCausali)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtCodCausaleNCSosp)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtCodCausalefattSosp)
        Me.GroupBox2.Controls.Add(Me.txtCodCausaleregNC)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtCodCausaleNC)
        Me.GroupBox2.Controls.Add(Me.txtCodCausalefatt)
        Me.GroupBox2.Controls.Add(Me.txtCodCausalefRegFatt)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(522, 191)
        Me.GroupBox2.TabIndex = 734
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Configurazione codici causali documenti"
        '
        'opzIvaPerCassa
        '
        Me.opzIvaPerCassa.AutoSize = True
        Me.opzIvaPerCassa.BackColor = System.Drawing.Color.Lavender
        Me.opzIvaPerCassa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzIvaPerCassa.Location = New System.Drawing.Point(23, 168)
        Me.opzIvaPerCassa.Name = "opzIvaPerCassa"
        Me.opzIvaPerCassa.Size = New System.Drawing.Size(400, 17)
        Me.opzIvaPerCassa.TabIndex = 735
        Me.opzIvaPerCassa.Text = "Iva Per Cassa (Il documento IVA è soggetto ad esigibilità differita dell'IVA)"
        Me.opzIvaPerCassa.UseVisualStyleBackColor = False
        '
        'btnSalvaCodCausali
        '
        Me.btnSalvaCodCausali.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalvaCodCausali.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalvaCodCausali.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalvaCodCausali.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalvaCodCausali.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalvaCodCausali.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvaCodCausali.ForeColor = System.Drawing.Color.Black
        Me.btnSalvaCodCausali.Image = My.Resources.Resources.w10_save_22px
        Me.btnSalvaCodCausali.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalvaCodCausali.Location = New System.Drawing.Point(431, 160)
        Me.btnSalvaCodCausali.Name = "btnSalvaCodCausali"
        Me.btnSalvaCodCausali.Size = New System.Drawing.Size(81, 30)
        Me.btnSalvaCodCausali.TabIndex = 736
        Me.btnSalvaCodCausali.Text = "Salva"
        Me.btnSalvaCodCausali.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalvaCodCausali.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Lavender
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(250, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(167, 15)
        Me.Label6.TabIndex = 734
        Me.Label6.Text = "Nota di credito  Sospesa Enti "
        '
        'txtCodCausaleNCSosp
        '
        Me.txtCodCausaleNCSosp.Location = New System.Drawing.Point(253, 84)
        Me.txtCodCausaleNCSosp.Name = "txtCodCausaleNCSosp"
        Me.txtCodCausaleNCSosp.Size = New System.Drawing.Size(153, 22)
        Me.txtCodCausaleNCSosp.TabIndex = 733
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Lavender
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(202, 15)
        Me.Label5.TabIndex = 732
        Me.Label5.Text = "Split Payment (Ex iva sospesa Ente)"
        '
        'txtCodCausalefattSosp
        '
        Me.txtCodCausalefattSosp.Location = New System.Drawing.Point(18, 84)
        Me.txtCodCausalefattSosp.Name = "txtCodCausalefattSosp"
        Me.txtCodCausalefattSosp.Size = New System.Drawing.Size(153, 22)
        Me.txtCodCausalefattSosp.TabIndex = 731
        '
        'txtCodCausaleregNC
        '
        Me.txtCodCausaleregNC.Location = New System.Drawing.Point(253, 128)
        Me.txtCodCausaleregNC.Name = "txtCodCausaleregNC"
        Me.txtCodCausaleregNC.Size = New System.Drawing.Size(153, 22)
        Me.txtCodCausaleregNC.TabIndex = 730
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Lavender
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(250, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 15)
        Me.Label4.TabIndex = 729
        Me.Label4.Text = "Note di Credito"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Lavender
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 15)
        Me.Label3.TabIndex = 728
        Me.Label3.Text = "Reg. Fatture Fornitore"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Lavender
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(250, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 15)
        Me.Label2.TabIndex = 727
        Me.Label2.Text = "Reg. Note Credito Fornitore"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Lavender
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 15)
        Me.Label1.TabIndex = 726
        Me.Label1.Text = "Fatture Imm/Acc.:"
        '
        'txtCodCausaleNC
        '
        Me.txtCodCausaleNC.Location = New System.Drawing.Point(253, 43)
        Me.txtCodCausaleNC.Name = "txtCodCausaleNC"
        Me.txtCodCausaleNC.Size = New System.Drawing.Size(153, 22)
        Me.txtCodCausaleNC.TabIndex = 7
        '
        'txtCodCausalefatt
        '
        Me.txtCodCausalefatt.Location = New System.Drawing.Point(18, 43)
        Me.txtCodCausalefatt.Name = "txtCodCausalefatt"
        Me.txtCodCausalefatt.Size = New System.Drawing.Size(153, 22)
        Me.txtCodCausalefatt.TabIndex = 6
        '
        'txtCodCausalefRegFatt
        '
        Me.txtCodCausalefRegFatt.Location = New System.Drawing.Point(18, 128)
        Me.txtCodCausalefRegFatt.Name = "txtCodCausalefRegFatt"
        Me.txtCodCausalefRegFatt.Size = New System.Drawing.Size(153, 22)
        Me.txtCodCausalefRegFatt.TabIndex = 5
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnnulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.ForeColor = System.Drawing.Color.Black
        Me.btnAnnulla.Image = My.Resources.Resources.w10_exit_22px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(435, 7)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(81, 30)
        Me.btnAnnulla.TabIndex = 735
        Me.btnAnnulla.Text = "Esci"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel6.Controls.Add(Me.btnAnnulla)
        Me.Panel6.Location = New System.Drawing.Point(5, 353)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(522, 41)
        Me.Panel6.TabIndex = 1004
        '
        'frmImpostaExpDatev
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(532, 398)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lnkreimpostaesportatoASI)
        Me.Controls.Add(Me.lnkreimpostaesportatoANo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImpostaExpDatev"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impostazione codici esportazione"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtCodRegIvaCessCompens As TextBox
    Friend WithEvents Label58 As Label
    Friend WithEvents txtCodRegIVA As TextBox
    Friend WithEvents Label56 As Label
    Friend WithEvents txtCodCausale As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents lnkreimpostaesportatoANo As LinkLabel
    Friend WithEvents lnkreimpostaesportatoASI As LinkLabel
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtCodCausaleNC As TextBox
    Friend WithEvents txtCodCausalefatt As TextBox
    Friend WithEvents txtCodCausalefRegFatt As TextBox
    Friend WithEvents txtCodCausaleregNC As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtCodCausaleNCSosp As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtCodCausalefattSosp As TextBox
    Friend WithEvents opzIvaPerCassa As CheckBox
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnSalvaCodCausali As Button
    Friend WithEvents Panel6 As Panel
    Friend WithEvents btnOK As Button
End Class
