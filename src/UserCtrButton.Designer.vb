<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserCtrButton
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblDescrArt = New System.Windows.Forms.Label()
        Me.lblPrzArt = New System.Windows.Forms.Label()
        Me.lblConfigArt = New System.Windows.Forms.Label()
        Me.imgArt = New System.Windows.Forms.PictureBox()
        Me.txtIDArticolo = New System.Windows.Forms.TextBox()
        Me.txtIDCateg = New System.Windows.Forms.TextBox()
        Me.txtIDpulsante = New System.Windows.Forms.TextBox()
        CType(Me.imgArt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDescrArt
        '
        Me.lblDescrArt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDescrArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDescrArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrArt.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblDescrArt.Location = New System.Drawing.Point(0, 60)
        Me.lblDescrArt.Name = "lblDescrArt"
        Me.lblDescrArt.Size = New System.Drawing.Size(150, 41)
        Me.lblDescrArt.TabIndex = 763
        Me.lblDescrArt.Tag = "1"
        Me.lblDescrArt.Text = "-----------------------"
        Me.lblDescrArt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPrzArt
        '
        Me.lblPrzArt.AutoSize = True
        Me.lblPrzArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrzArt.Location = New System.Drawing.Point(49, 104)
        Me.lblPrzArt.Name = "lblPrzArt"
        Me.lblPrzArt.Size = New System.Drawing.Size(54, 18)
        Me.lblPrzArt.TabIndex = 762
        Me.lblPrzArt.Text = "€ 0.00"
        '
        'lblConfigArt
        '
        Me.lblConfigArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblConfigArt.Image = My.Resources.Resources.w10_settings_32px
        Me.lblConfigArt.Location = New System.Drawing.Point(115, 2)
        Me.lblConfigArt.Name = "lblConfigArt"
        Me.lblConfigArt.Size = New System.Drawing.Size(33, 55)
        Me.lblConfigArt.TabIndex = 764
        Me.lblConfigArt.Tag = "1"
        Me.lblConfigArt.Visible = False
        '
        'imgArt
        '
        Me.imgArt.Location = New System.Drawing.Point(35, 2)
        Me.imgArt.Name = "imgArt"
        Me.imgArt.Size = New System.Drawing.Size(80, 58)
        Me.imgArt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgArt.TabIndex = 761
        Me.imgArt.TabStop = False
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.Location = New System.Drawing.Point(3, 102)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.Size = New System.Drawing.Size(40, 20)
        Me.txtIDArticolo.TabIndex = 765
        Me.txtIDArticolo.Visible = False
        '
        'txtIDCateg
        '
        Me.txtIDCateg.Location = New System.Drawing.Point(3, 37)
        Me.txtIDCateg.Name = "txtIDCateg"
        Me.txtIDCateg.Size = New System.Drawing.Size(26, 20)
        Me.txtIDCateg.TabIndex = 766
        Me.txtIDCateg.Visible = False
        '
        'txtIDpulsante
        '
        Me.txtIDpulsante.BackColor = System.Drawing.Color.White
        Me.txtIDpulsante.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIDpulsante.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDpulsante.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.txtIDpulsante.Location = New System.Drawing.Point(0, 2)
        Me.txtIDpulsante.Name = "txtIDpulsante"
        Me.txtIDpulsante.ReadOnly = True
        Me.txtIDpulsante.Size = New System.Drawing.Size(30, 15)
        Me.txtIDpulsante.TabIndex = 767
        Me.txtIDpulsante.Text = "1"
        Me.txtIDpulsante.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UserCtrButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.txtIDpulsante)
        Me.Controls.Add(Me.txtIDCateg)
        Me.Controls.Add(Me.txtIDArticolo)
        Me.Controls.Add(Me.lblConfigArt)
        Me.Controls.Add(Me.lblDescrArt)
        Me.Controls.Add(Me.lblPrzArt)
        Me.Controls.Add(Me.imgArt)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Name = "UserCtrButton"
        Me.Size = New System.Drawing.Size(150, 125)
        CType(Me.imgArt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblConfigArt As Label
    Friend WithEvents lblDescrArt As Label
    Friend WithEvents lblPrzArt As Label
    Friend WithEvents imgArt As PictureBox
    Friend WithEvents txtIDArticolo As TextBox
    Friend WithEvents txtIDCateg As TextBox
    Friend WithEvents txtIDpulsante As TextBox
End Class
