<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmRiscattaPunti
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PanPulsanti = New System.Windows.Forms.Panel()
        Me.txtCreditoRaggiunto = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.txtTotPunti = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblMsg1 = New System.Windows.Forms.Label()
        Me.lblMsg2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.check1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.check3 = New System.Windows.Forms.RadioButton()
        Me.check2 = New System.Windows.Forms.RadioButton()
        Me.PanPulsanti.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanPulsanti
        '
        Me.PanPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.PanPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanPulsanti.Controls.Add(Me.txtCreditoRaggiunto)
        Me.PanPulsanti.Controls.Add(Me.Label3)
        Me.PanPulsanti.Controls.Add(Me.btnConferma)
        Me.PanPulsanti.Controls.Add(Me.btnEsci)
        Me.PanPulsanti.Controls.Add(Me.txtTotPunti)
        Me.PanPulsanti.Controls.Add(Me.Label2)
        Me.PanPulsanti.Location = New System.Drawing.Point(3, 281)
        Me.PanPulsanti.Name = "PanPulsanti"
        Me.PanPulsanti.Size = New System.Drawing.Size(615, 46)
        Me.PanPulsanti.TabIndex = 766
        '
        'txtCreditoRaggiunto
        '
        Me.txtCreditoRaggiunto.AcceptsReturn = True
        Me.txtCreditoRaggiunto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCreditoRaggiunto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCreditoRaggiunto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditoRaggiunto.Location = New System.Drawing.Point(104, 17)
        Me.txtCreditoRaggiunto.MaxLength = 20
        Me.txtCreditoRaggiunto.Name = "txtCreditoRaggiunto"
        Me.txtCreditoRaggiunto.ReadOnly = True
        Me.txtCreditoRaggiunto.Size = New System.Drawing.Size(108, 22)
        Me.txtCreditoRaggiunto.TabIndex = 763
        Me.txtCreditoRaggiunto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(101, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 13)
        Me.Label3.TabIndex = 764
        Me.Label3.Text = "Credito da riscattare"
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(384, 2)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(110, 40)
        Me.btnConferma.TabIndex = 762
        Me.btnConferma.Text = "Conferma"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'btnEsci
        '
        Me.btnEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEsci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsci.ForeColor = System.Drawing.Color.Black
        Me.btnEsci.Image = My.Resources.Resources.w10_return_32px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(495, 2)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(110, 40)
        Me.btnEsci.TabIndex = 11
        Me.btnEsci.Text = "Annulla"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'txtTotPunti
        '
        Me.txtTotPunti.AcceptsReturn = True
        Me.txtTotPunti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotPunti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotPunti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotPunti.Location = New System.Drawing.Point(6, 17)
        Me.txtTotPunti.MaxLength = 20
        Me.txtTotPunti.Name = "txtTotPunti"
        Me.txtTotPunti.ReadOnly = True
        Me.txtTotPunti.Size = New System.Drawing.Size(94, 22)
        Me.txtTotPunti.TabIndex = 760
        Me.txtTotPunti.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 761
        Me.Label2.Text = "Totale Punti"
        '
        'lblMsg1
        '
        Me.lblMsg1.AutoSize = True
        Me.lblMsg1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg1.ForeColor = System.Drawing.Color.Navy
        Me.lblMsg1.Location = New System.Drawing.Point(6, 12)
        Me.lblMsg1.Name = "lblMsg1"
        Me.lblMsg1.Size = New System.Drawing.Size(532, 20)
        Me.lblMsg1.TabIndex = 767
        Me.lblMsg1.Text = "Il cliente con {} punti ha superato i punti necessari {} per ottenere il premio fe" &
    "deltà."
        '
        'lblMsg2
        '
        Me.lblMsg2.AutoSize = True
        Me.lblMsg2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Italic)
        Me.lblMsg2.ForeColor = System.Drawing.Color.Navy
        Me.lblMsg2.Location = New System.Drawing.Point(6, 38)
        Me.lblMsg2.Name = "lblMsg2"
        Me.lblMsg2.Size = New System.Drawing.Size(255, 20)
        Me.lblMsg2.TabIndex = 768
        Me.lblMsg2.Text = "Il premio fedeltà impostato è di euro {}"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Italic)
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(173, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(198, 20)
        Me.Label5.TabIndex = 769
        Me.Label5.Text = "Come si desidera procedere ? "
        '
        'check1
        '
        Me.check1.AutoSize = True
        Me.check1.BackColor = System.Drawing.Color.Transparent
        Me.check1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.check1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.check1.ForeColor = System.Drawing.Color.Navy
        Me.check1.Location = New System.Drawing.Point(6, 82)
        Me.check1.Name = "check1"
        Me.check1.Size = New System.Drawing.Size(551, 38)
        Me.check1.TabIndex = 0
        Me.check1.Text = "Scalare {nPunti} punti e rendere la somma disponibile di {credito} per successivo " &
    "acquisto." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (Buono acquisto di euro {_TotCreditoRaggiunto})" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.check1.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.check3)
        Me.GroupBox1.Controls.Add(Me.check2)
        Me.GroupBox1.Controls.Add(Me.check1)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 99)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(612, 177)
        Me.GroupBox1.TabIndex = 770
        Me.GroupBox1.TabStop = False
        '
        'check3
        '
        Me.check3.AutoSize = True
        Me.check3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.check3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.check3.ForeColor = System.Drawing.Color.Navy
        Me.check3.Location = New System.Drawing.Point(6, 135)
        Me.check3.Name = "check3"
        Me.check3.Size = New System.Drawing.Size(500, 21)
        Me.check3.TabIndex = 2
        Me.check3.Text = "Continuare senza scalare punti e importo rendendoli disponibili successivamente."
        Me.check3.UseVisualStyleBackColor = True
        '
        'check2
        '
        Me.check2.AutoSize = True
        Me.check2.BackColor = System.Drawing.Color.LightCyan
        Me.check2.Checked = True
        Me.check2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.check2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.check2.ForeColor = System.Drawing.Color.Navy
        Me.check2.Location = New System.Drawing.Point(8, 12)
        Me.check2.Name = "check2"
        Me.check2.Size = New System.Drawing.Size(586, 55)
        Me.check2.TabIndex = 1
        Me.check2.TabStop = True
        Me.check2.Text = "Scalare {nPunti} punti e la somma di euro {credito} dall’importo totale della ven" &
    "dita." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se l'importo della vendita è inferiore il resto del credito potrà essere u" &
    "tilizzato successivamente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.check2.UseVisualStyleBackColor = False
        '
        'frmRiscattaPunti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(621, 330)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblMsg2)
        Me.Controls.Add(Me.lblMsg1)
        Me.Controls.Add(Me.PanPulsanti)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRiscattaPunti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Conferma Punti Fedeltà"
        Me.PanPulsanti.ResumeLayout(False)
        Me.PanPulsanti.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanPulsanti As Panel
    Friend WithEvents txtCreditoRaggiunto As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents btnConferma As Button
    Friend WithEvents btnEsci As Button
    Friend WithEvents txtTotPunti As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lblMsg1 As Label
    Friend WithEvents lblMsg2 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents check1 As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents check3 As RadioButton
    Friend WithEvents check2 As RadioButton
End Class
