<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Valuta_Versioni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Valuta_Versioni))
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lblSmart3 = New System.Windows.Forms.Label()
        Me.lblSmart2 = New System.Windows.Forms.Label()
        Me.lblSmart1 = New System.Windows.Forms.Label()
        Me.btnVerSmart = New System.Windows.Forms.Panel()
        Me.lblFull3 = New System.Windows.Forms.Label()
        Me.lblFull1 = New System.Windows.Forms.Label()
        Me.lblFull2 = New System.Windows.Forms.Label()
        Me.btnVerFull = New System.Windows.Forms.Panel()
        Me.lblEnterprise3 = New System.Windows.Forms.Label()
        Me.lblEnterprise2 = New System.Windows.Forms.Label()
        Me.lblEnterprise1 = New System.Windows.Forms.Label()
        Me.btnVerEnterprise = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnVerSmart.SuspendLayout()
        Me.btnVerFull.SuspendLayout()
        Me.btnVerEnterprise.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(272, 36)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(256, 410)
        Me.Button2.TabIndex = 26
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lblSmart3
        '
        Me.lblSmart3.BackColor = System.Drawing.Color.Transparent
        Me.lblSmart3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSmart3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblSmart3.Location = New System.Drawing.Point(3, 74)
        Me.lblSmart3.Name = "lblSmart3"
        Me.lblSmart3.Size = New System.Drawing.Size(222, 246)
        Me.lblSmart3.TabIndex = 12
        Me.lblSmart3.Text = resources.GetString("lblSmart3.Text")
        '
        'lblSmart2
        '
        Me.lblSmart2.AutoSize = True
        Me.lblSmart2.BackColor = System.Drawing.Color.Transparent
        Me.lblSmart2.Font = New System.Drawing.Font("Segoe UI", 9.75!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.lblSmart2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblSmart2.Location = New System.Drawing.Point(13, 37)
        Me.lblSmart2.Name = "lblSmart2"
        Me.lblSmart2.Size = New System.Drawing.Size(202, 17)
        Me.lblSmart2.TabIndex = 11
        Me.lblSmart2.Text = "Soluzione ideale per piccole attività"
        '
        'lblSmart1
        '
        Me.lblSmart1.AutoSize = True
        Me.lblSmart1.BackColor = System.Drawing.Color.Transparent
        Me.lblSmart1.Font = New System.Drawing.Font("Segoe UI Semibold", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblSmart1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblSmart1.Location = New System.Drawing.Point(70, 1)
        Me.lblSmart1.Name = "lblSmart1"
        Me.lblSmart1.Size = New System.Drawing.Size(89, 37)
        Me.lblSmart1.TabIndex = 10
        Me.lblSmart1.Text = "Smart"
        '
        'btnVerSmart
        '
        Me.btnVerSmart.BackColor = System.Drawing.Color.White
        Me.btnVerSmart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnVerSmart.Controls.Add(Me.lblSmart1)
        Me.btnVerSmart.Controls.Add(Me.lblSmart2)
        Me.btnVerSmart.Controls.Add(Me.lblSmart3)
        Me.btnVerSmart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVerSmart.Location = New System.Drawing.Point(11, 89)
        Me.btnVerSmart.Name = "btnVerSmart"
        Me.btnVerSmart.Size = New System.Drawing.Size(230, 408)
        Me.btnVerSmart.TabIndex = 23
        '
        'lblFull3
        '
        Me.lblFull3.BackColor = System.Drawing.Color.Transparent
        Me.lblFull3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFull3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblFull3.Location = New System.Drawing.Point(3, 74)
        Me.lblFull3.Name = "lblFull3"
        Me.lblFull3.Size = New System.Drawing.Size(222, 225)
        Me.lblFull3.TabIndex = 16
        Me.lblFull3.Text = resources.GetString("lblFull3.Text")
        '
        'lblFull1
        '
        Me.lblFull1.AutoSize = True
        Me.lblFull1.BackColor = System.Drawing.Color.Transparent
        Me.lblFull1.Font = New System.Drawing.Font("Segoe UI Semibold", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblFull1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblFull1.Location = New System.Drawing.Point(83, 1)
        Me.lblFull1.Name = "lblFull1"
        Me.lblFull1.Size = New System.Drawing.Size(63, 37)
        Me.lblFull1.TabIndex = 14
        Me.lblFull1.Text = "Full"
        '
        'lblFull2
        '
        Me.lblFull2.AutoSize = True
        Me.lblFull2.BackColor = System.Drawing.Color.Transparent
        Me.lblFull2.Font = New System.Drawing.Font("Segoe UI", 9.75!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.lblFull2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblFull2.Location = New System.Drawing.Point(5, 37)
        Me.lblFull2.Name = "lblFull2"
        Me.lblFull2.Size = New System.Drawing.Size(218, 17)
        Me.lblFull2.TabIndex = 15
        Me.lblFull2.Text = "Soluzione ideale per Imprese e Negozi"
        '
        'btnVerFull
        '
        Me.btnVerFull.BackColor = System.Drawing.Color.White
        Me.btnVerFull.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnVerFull.Controls.Add(Me.lblFull2)
        Me.btnVerFull.Controls.Add(Me.lblFull1)
        Me.btnVerFull.Controls.Add(Me.lblFull3)
        Me.btnVerFull.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVerFull.Location = New System.Drawing.Point(246, 89)
        Me.btnVerFull.Name = "btnVerFull"
        Me.btnVerFull.Size = New System.Drawing.Size(230, 408)
        Me.btnVerFull.TabIndex = 24
        '
        'lblEnterprise3
        '
        Me.lblEnterprise3.BackColor = System.Drawing.Color.Transparent
        Me.lblEnterprise3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblEnterprise3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnterprise3.Location = New System.Drawing.Point(3, 74)
        Me.lblEnterprise3.Name = "lblEnterprise3"
        Me.lblEnterprise3.Size = New System.Drawing.Size(222, 123)
        Me.lblEnterprise3.TabIndex = 20
        Me.lblEnterprise3.Text = "Tutte le caratteristiche della Full " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ed in più: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Modulo Vendita a banco con " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "grafica touch screen " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Modulo Planning Appuntamenti o " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Attività" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Modulo Statistiche vendita"
        '
        'lblEnterprise2
        '
        Me.lblEnterprise2.AutoSize = True
        Me.lblEnterprise2.BackColor = System.Drawing.Color.Transparent
        Me.lblEnterprise2.Font = New System.Drawing.Font("Segoe UI", 9.75!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.lblEnterprise2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblEnterprise2.Location = New System.Drawing.Point(7, 37)
        Me.lblEnterprise2.Name = "lblEnterprise2"
        Me.lblEnterprise2.Size = New System.Drawing.Size(214, 17)
        Me.lblEnterprise2.TabIndex = 19
        Me.lblEnterprise2.Text = "Soluzione completa con tutti i moduli"
        '
        'lblEnterprise1
        '
        Me.lblEnterprise1.AutoSize = True
        Me.lblEnterprise1.BackColor = System.Drawing.Color.Transparent
        Me.lblEnterprise1.Font = New System.Drawing.Font("Segoe UI Semibold", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblEnterprise1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblEnterprise1.Location = New System.Drawing.Point(45, 1)
        Me.lblEnterprise1.Name = "lblEnterprise1"
        Me.lblEnterprise1.Size = New System.Drawing.Size(138, 37)
        Me.lblEnterprise1.TabIndex = 18
        Me.lblEnterprise1.Text = "Enterprise"
        '
        'btnVerEnterprise
        '
        Me.btnVerEnterprise.BackColor = System.Drawing.Color.White
        Me.btnVerEnterprise.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnVerEnterprise.Controls.Add(Me.lblEnterprise1)
        Me.btnVerEnterprise.Controls.Add(Me.lblEnterprise2)
        Me.btnVerEnterprise.Controls.Add(Me.lblEnterprise3)
        Me.btnVerEnterprise.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVerEnterprise.Location = New System.Drawing.Point(481, 89)
        Me.btnVerEnterprise.Name = "btnVerEnterprise"
        Me.btnVerEnterprise.Size = New System.Drawing.Size(230, 408)
        Me.btnVerEnterprise.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(357, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(351, 30)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Scegli la versione demo da valutare"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.logowall2
        Me.PictureBox1.Location = New System.Drawing.Point(6, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(350, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 732
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Info
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 506)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(717, 34)
        Me.Label3.TabIndex = 734
        Me.Label3.Text = "Nota: I Moduli Vendita a Banco, Statistiche e Planning già presenti nella versione" &
    " Enterprise, possono essere acquistati separatamente anche per le altre versioni."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Image = My.Resources.Resources.footer_GalsaNor
        Me.PictureBox2.Location = New System.Drawing.Point(-3, 526)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(720, 60)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 733
        Me.PictureBox2.TabStop = False
        '
        'Valuta_Versioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(722, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnVerEnterprise)
        Me.Controls.Add(Me.btnVerFull)
        Me.Controls.Add(Me.btnVerSmart)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Valuta_Versioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.btnVerSmart.ResumeLayout(False)
        Me.btnVerSmart.PerformLayout()
        Me.btnVerFull.ResumeLayout(False)
        Me.btnVerFull.PerformLayout()
        Me.btnVerEnterprise.ResumeLayout(False)
        Me.btnVerEnterprise.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button2 As Button
    Friend WithEvents lblSmart3 As Label
    Friend WithEvents lblSmart2 As Label
    Friend WithEvents lblSmart1 As Label
    Friend WithEvents btnVerSmart As Panel
    Friend WithEvents lblFull3 As Label
    Friend WithEvents lblFull1 As Label
    Friend WithEvents lblFull2 As Label
    Friend WithEvents btnVerFull As Panel
    Friend WithEvents lblEnterprise3 As Label
    Friend WithEvents lblEnterprise2 As Label
    Friend WithEvents lblEnterprise1 As Label
    Friend WithEvents btnVerEnterprise As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label3 As Label
    Friend WithEvents PictureBox2 As PictureBox
End Class
