<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPulsantiPagamVB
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgPulsantiPagamVB))
        Me.txtDescrBtn2ModPagVB = New System.Windows.Forms.TextBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.txtIDModPag4 = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.txtIDModPag3 = New System.Windows.Forms.TextBox()
        Me.txtDescrBtn1ModPagVB = New System.Windows.Forms.TextBox()
        Me.txtIDModPag2 = New System.Windows.Forms.TextBox()
        Me.txtIDModPag1 = New System.Windows.Forms.TextBox()
        Me.txtDescrBtn4ModPagVB = New System.Windows.Forms.TextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.txtDescrBtn3ModPagVB = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Del4 = New System.Windows.Forms.Button()
        Me.Del3 = New System.Windows.Forms.Button()
        Me.Del2 = New System.Windows.Forms.Button()
        Me.Del1 = New System.Windows.Forms.Button()
        Me.btnModPagPredef1 = New System.Windows.Forms.Button()
        Me.btnModPagPredef2 = New System.Windows.Forms.Button()
        Me.btnModPagPredef3 = New System.Windows.Forms.Button()
        Me.btnModPagPredef4 = New System.Windows.Forms.Button()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtDescrBtn2ModPagVB
        '
        Me.txtDescrBtn2ModPagVB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDescrBtn2ModPagVB.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrBtn2ModPagVB.Location = New System.Drawing.Point(21, 83)
        Me.txtDescrBtn2ModPagVB.MaxLength = 18
        Me.txtDescrBtn2ModPagVB.Name = "txtDescrBtn2ModPagVB"
        Me.txtDescrBtn2ModPagVB.ReadOnly = True
        Me.txtDescrBtn2ModPagVB.Size = New System.Drawing.Size(291, 22)
        Me.txtDescrBtn2ModPagVB.TabIndex = 707
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(18, 14)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(129, 13)
        Me.Label127.TabIndex = 705
        Me.Label127.Text = "Pulsante 1 - Descrizione"
        '
        'txtIDModPag4
        '
        Me.txtIDModPag4.AcceptsReturn = True
        Me.txtIDModPag4.AcceptsTab = True
        Me.txtIDModPag4.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDModPag4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDModPag4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDModPag4.Location = New System.Drawing.Point(226, 165)
        Me.txtIDModPag4.MaxLength = 3276700
        Me.txtIDModPag4.Name = "txtIDModPag4"
        Me.txtIDModPag4.ReadOnly = True
        Me.txtIDModPag4.Size = New System.Drawing.Size(50, 22)
        Me.txtIDModPag4.TabIndex = 719
        Me.txtIDModPag4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDModPag4.Visible = False
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(18, 66)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(129, 13)
        Me.Label126.TabIndex = 708
        Me.Label126.Text = "Pulsante 2 - Descrizione"
        '
        'txtIDModPag3
        '
        Me.txtIDModPag3.AcceptsReturn = True
        Me.txtIDModPag3.AcceptsTab = True
        Me.txtIDModPag3.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDModPag3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDModPag3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDModPag3.Location = New System.Drawing.Point(226, 111)
        Me.txtIDModPag3.MaxLength = 3276700
        Me.txtIDModPag3.Name = "txtIDModPag3"
        Me.txtIDModPag3.ReadOnly = True
        Me.txtIDModPag3.Size = New System.Drawing.Size(50, 22)
        Me.txtIDModPag3.TabIndex = 718
        Me.txtIDModPag3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDModPag3.Visible = False
        '
        'txtDescrBtn1ModPagVB
        '
        Me.txtDescrBtn1ModPagVB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDescrBtn1ModPagVB.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrBtn1ModPagVB.Location = New System.Drawing.Point(21, 31)
        Me.txtDescrBtn1ModPagVB.MaxLength = 18
        Me.txtDescrBtn1ModPagVB.Name = "txtDescrBtn1ModPagVB"
        Me.txtDescrBtn1ModPagVB.ReadOnly = True
        Me.txtDescrBtn1ModPagVB.Size = New System.Drawing.Size(291, 22)
        Me.txtDescrBtn1ModPagVB.TabIndex = 704
        '
        'txtIDModPag2
        '
        Me.txtIDModPag2.AcceptsReturn = True
        Me.txtIDModPag2.AcceptsTab = True
        Me.txtIDModPag2.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDModPag2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDModPag2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDModPag2.Location = New System.Drawing.Point(226, 61)
        Me.txtIDModPag2.MaxLength = 3276700
        Me.txtIDModPag2.Name = "txtIDModPag2"
        Me.txtIDModPag2.ReadOnly = True
        Me.txtIDModPag2.Size = New System.Drawing.Size(50, 22)
        Me.txtIDModPag2.TabIndex = 717
        Me.txtIDModPag2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDModPag2.Visible = False
        '
        'txtIDModPag1
        '
        Me.txtIDModPag1.AcceptsReturn = True
        Me.txtIDModPag1.AcceptsTab = True
        Me.txtIDModPag1.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDModPag1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDModPag1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDModPag1.Location = New System.Drawing.Point(226, 9)
        Me.txtIDModPag1.MaxLength = 3276700
        Me.txtIDModPag1.Name = "txtIDModPag1"
        Me.txtIDModPag1.ReadOnly = True
        Me.txtIDModPag1.Size = New System.Drawing.Size(50, 22)
        Me.txtIDModPag1.TabIndex = 716
        Me.txtIDModPag1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDModPag1.Visible = False
        '
        'txtDescrBtn4ModPagVB
        '
        Me.txtDescrBtn4ModPagVB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDescrBtn4ModPagVB.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrBtn4ModPagVB.Location = New System.Drawing.Point(21, 187)
        Me.txtDescrBtn4ModPagVB.MaxLength = 18
        Me.txtDescrBtn4ModPagVB.Name = "txtDescrBtn4ModPagVB"
        Me.txtDescrBtn4ModPagVB.ReadOnly = True
        Me.txtDescrBtn4ModPagVB.Size = New System.Drawing.Size(291, 22)
        Me.txtDescrBtn4ModPagVB.TabIndex = 713
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(18, 118)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(129, 13)
        Me.Label129.TabIndex = 711
        Me.Label129.Text = "Pulsante 3 - Descrizione"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(18, 170)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(129, 13)
        Me.Label128.TabIndex = 714
        Me.Label128.Text = "Pulsante 4 - Descrizione"
        '
        'txtDescrBtn3ModPagVB
        '
        Me.txtDescrBtn3ModPagVB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDescrBtn3ModPagVB.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrBtn3ModPagVB.Location = New System.Drawing.Point(21, 135)
        Me.txtDescrBtn3ModPagVB.MaxLength = 18
        Me.txtDescrBtn3ModPagVB.Name = "txtDescrBtn3ModPagVB"
        Me.txtDescrBtn3ModPagVB.ReadOnly = True
        Me.txtDescrBtn3ModPagVB.Size = New System.Drawing.Size(291, 22)
        Me.txtDescrBtn3ModPagVB.TabIndex = 710
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Cancel_Button)
        Me.Panel4.Location = New System.Drawing.Point(5, 235)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(389, 44)
        Me.Panel4.TabIndex = 726
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Cancel_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.Image = Global.GalsaNor.My.Resources.Resources.win10_exit_32px
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(282, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(100, 36)
        Me.Cancel_Button.TabIndex = 722
        Me.Cancel_Button.Text = "Chiudi"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'Del4
        '
        Me.Del4.BackColor = System.Drawing.Color.GhostWhite
        Me.Del4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Del4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Del4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Del4.Image = Global.GalsaNor.My.Resources.Resources.w10_delete_25px
        Me.Del4.Location = New System.Drawing.Point(352, 183)
        Me.Del4.Name = "Del4"
        Me.Del4.Size = New System.Drawing.Size(30, 30)
        Me.Del4.TabIndex = 723
        Me.Del4.TabStop = False
        Me.Del4.UseVisualStyleBackColor = False
        '
        'Del3
        '
        Me.Del3.BackColor = System.Drawing.Color.GhostWhite
        Me.Del3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Del3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Del3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Del3.Image = Global.GalsaNor.My.Resources.Resources.w10_delete_25px
        Me.Del3.Location = New System.Drawing.Point(352, 131)
        Me.Del3.Name = "Del3"
        Me.Del3.Size = New System.Drawing.Size(30, 30)
        Me.Del3.TabIndex = 722
        Me.Del3.TabStop = False
        Me.Del3.UseVisualStyleBackColor = False
        '
        'Del2
        '
        Me.Del2.BackColor = System.Drawing.Color.GhostWhite
        Me.Del2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Del2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Del2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Del2.Image = Global.GalsaNor.My.Resources.Resources.w10_delete_25px
        Me.Del2.Location = New System.Drawing.Point(352, 79)
        Me.Del2.Name = "Del2"
        Me.Del2.Size = New System.Drawing.Size(30, 30)
        Me.Del2.TabIndex = 721
        Me.Del2.TabStop = False
        Me.Del2.UseVisualStyleBackColor = False
        '
        'Del1
        '
        Me.Del1.BackColor = System.Drawing.Color.GhostWhite
        Me.Del1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Del1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Del1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Del1.Image = Global.GalsaNor.My.Resources.Resources.w10_delete_25px
        Me.Del1.Location = New System.Drawing.Point(352, 27)
        Me.Del1.Name = "Del1"
        Me.Del1.Size = New System.Drawing.Size(30, 30)
        Me.Del1.TabIndex = 720
        Me.Del1.TabStop = False
        Me.Del1.UseVisualStyleBackColor = False
        '
        'btnModPagPredef1
        '
        Me.btnModPagPredef1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModPagPredef1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModPagPredef1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModPagPredef1.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnModPagPredef1.Location = New System.Drawing.Point(318, 27)
        Me.btnModPagPredef1.Name = "btnModPagPredef1"
        Me.btnModPagPredef1.Size = New System.Drawing.Size(30, 30)
        Me.btnModPagPredef1.TabIndex = 706
        Me.btnModPagPredef1.TabStop = False
        Me.btnModPagPredef1.UseVisualStyleBackColor = True
        '
        'btnModPagPredef2
        '
        Me.btnModPagPredef2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModPagPredef2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModPagPredef2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModPagPredef2.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnModPagPredef2.Location = New System.Drawing.Point(318, 79)
        Me.btnModPagPredef2.Name = "btnModPagPredef2"
        Me.btnModPagPredef2.Size = New System.Drawing.Size(30, 30)
        Me.btnModPagPredef2.TabIndex = 709
        Me.btnModPagPredef2.TabStop = False
        Me.btnModPagPredef2.UseVisualStyleBackColor = True
        '
        'btnModPagPredef3
        '
        Me.btnModPagPredef3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModPagPredef3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModPagPredef3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModPagPredef3.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnModPagPredef3.Location = New System.Drawing.Point(318, 131)
        Me.btnModPagPredef3.Name = "btnModPagPredef3"
        Me.btnModPagPredef3.Size = New System.Drawing.Size(30, 30)
        Me.btnModPagPredef3.TabIndex = 712
        Me.btnModPagPredef3.TabStop = False
        Me.btnModPagPredef3.UseVisualStyleBackColor = True
        '
        'btnModPagPredef4
        '
        Me.btnModPagPredef4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModPagPredef4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModPagPredef4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModPagPredef4.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnModPagPredef4.Location = New System.Drawing.Point(318, 183)
        Me.btnModPagPredef4.Name = "btnModPagPredef4"
        Me.btnModPagPredef4.Size = New System.Drawing.Size(30, 30)
        Me.btnModPagPredef4.TabIndex = 715
        Me.btnModPagPredef4.TabStop = False
        Me.btnModPagPredef4.UseVisualStyleBackColor = True
        '
        'dlgPulsantiPagamVB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(400, 284)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Del4)
        Me.Controls.Add(Me.Del3)
        Me.Controls.Add(Me.Del2)
        Me.Controls.Add(Me.Del1)
        Me.Controls.Add(Me.txtDescrBtn2ModPagVB)
        Me.Controls.Add(Me.btnModPagPredef1)
        Me.Controls.Add(Me.Label127)
        Me.Controls.Add(Me.txtIDModPag4)
        Me.Controls.Add(Me.Label126)
        Me.Controls.Add(Me.txtIDModPag3)
        Me.Controls.Add(Me.txtDescrBtn1ModPagVB)
        Me.Controls.Add(Me.txtIDModPag2)
        Me.Controls.Add(Me.btnModPagPredef2)
        Me.Controls.Add(Me.txtIDModPag1)
        Me.Controls.Add(Me.btnModPagPredef3)
        Me.Controls.Add(Me.txtDescrBtn4ModPagVB)
        Me.Controls.Add(Me.Label129)
        Me.Controls.Add(Me.btnModPagPredef4)
        Me.Controls.Add(Me.Label128)
        Me.Controls.Add(Me.txtDescrBtn3ModPagVB)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgPulsantiPagamVB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impostazione pagamenti predefiniti"
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Del4 As System.Windows.Forms.Button
    Friend WithEvents Del3 As System.Windows.Forms.Button
    Friend WithEvents Del2 As System.Windows.Forms.Button
    Friend WithEvents Del1 As System.Windows.Forms.Button
    Friend WithEvents txtDescrBtn2ModPagVB As System.Windows.Forms.TextBox
    Friend WithEvents btnModPagPredef1 As System.Windows.Forms.Button
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents txtIDModPag4 As System.Windows.Forms.TextBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents txtIDModPag3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDescrBtn1ModPagVB As System.Windows.Forms.TextBox
    Friend WithEvents txtIDModPag2 As System.Windows.Forms.TextBox
    Friend WithEvents btnModPagPredef2 As System.Windows.Forms.Button
    Friend WithEvents txtIDModPag1 As System.Windows.Forms.TextBox
    Friend WithEvents btnModPagPredef3 As System.Windows.Forms.Button
    Friend WithEvents txtDescrBtn4ModPagVB As System.Windows.Forms.TextBox
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents btnModPagPredef4 As System.Windows.Forms.Button
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents txtDescrBtn3ModPagVB As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
