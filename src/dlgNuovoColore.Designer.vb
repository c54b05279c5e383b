<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgNuovoColore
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescrizioneColore = New System.Windows.Forms.TextBox()
        Me.panColore = New System.Windows.Forms.Panel()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtCodiceColore = New System.Windows.Forms.TextBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.btnCodiceColore = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.cmbCategoriaColore = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnCategColori = New System.Windows.Forms.Button()
        Me.txtIDCategColore = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.panColore.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.txtID)
        Me.Panel1.Controls.Add(Me.btnAnnulla)
        Me.Panel1.Controls.Add(Me.btnSalva)
        Me.Panel1.Location = New System.Drawing.Point(3, 193)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(381, 48)
        Me.Panel1.TabIndex = 674
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(34, 15)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(58, 22)
        Me.txtID.TabIndex = 671
        Me.txtID.Visible = False
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAnnulla.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnnulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.ForeColor = System.Drawing.Color.Black
        Me.btnAnnulla.Image = My.Resources.Resources.w10_return_32px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(262, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 669
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSalva.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalva.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalva.ForeColor = System.Drawing.Color.Black
        Me.btnSalva.Image = My.Resources.Resources.w10_save_32px
        Me.btnSalva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalva.Location = New System.Drawing.Point(152, 4)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(110, 40)
        Me.btnSalva.TabIndex = 670
        Me.btnSalva.Text = "Salva nuovo"
        Me.btnSalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalva.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(11, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 673
        Me.Label1.Text = "Descrizione Colore"
        '
        'txtDescrizioneColore
        '
        Me.txtDescrizioneColore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizioneColore.Location = New System.Drawing.Point(11, 72)
        Me.txtDescrizioneColore.Name = "txtDescrizioneColore"
        Me.txtDescrizioneColore.Size = New System.Drawing.Size(367, 22)
        Me.txtDescrizioneColore.TabIndex = 672
        '
        'panColore
        '
        Me.panColore.BackColor = System.Drawing.SystemColors.Info
        Me.panColore.Controls.Add(Me.pictureBox1)
        Me.panColore.Controls.Add(Me.txtCodiceColore)
        Me.panColore.Controls.Add(Me.label5)
        Me.panColore.Controls.Add(Me.btnCodiceColore)
        Me.panColore.Location = New System.Drawing.Point(11, 111)
        Me.panColore.Name = "panColore"
        Me.panColore.Size = New System.Drawing.Size(360, 72)
        Me.panColore.TabIndex = 1593
        '
        'pictureBox1
        '
        Me.pictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pictureBox1.Location = New System.Drawing.Point(157, 29)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(44, 25)
        Me.pictureBox1.TabIndex = 1593
        Me.pictureBox1.TabStop = False
        '
        'txtCodiceColore
        '
        Me.txtCodiceColore.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodiceColore.Location = New System.Drawing.Point(6, 29)
        Me.txtCodiceColore.Name = "txtCodiceColore"
        Me.txtCodiceColore.Size = New System.Drawing.Size(146, 25)
        Me.txtCodiceColore.TabIndex = 1588
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(10, 13)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(142, 13)
        Me.label5.TabIndex = 1589
        Me.label5.Text = "Codice colore esadecimale"
        '
        'btnCodiceColore
        '
        Me.btnCodiceColore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCodiceColore.Image = My.Resources.Resources.mappaColori20x20
        Me.btnCodiceColore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCodiceColore.Location = New System.Drawing.Point(201, 29)
        Me.btnCodiceColore.Name = "btnCodiceColore"
        Me.btnCodiceColore.Size = New System.Drawing.Size(91, 25)
        Me.btnCodiceColore.TabIndex = 1590
        Me.btnCodiceColore.Text = "Seleziona"
        Me.btnCodiceColore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCodiceColore.UseVisualStyleBackColor = True
        '
        'cmbCategoriaColore
        '
        Me.cmbCategoriaColore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCategoriaColore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoriaColore.FormattingEnabled = True
        Me.cmbCategoriaColore.Location = New System.Drawing.Point(14, 26)
        Me.cmbCategoriaColore.Name = "cmbCategoriaColore"
        Me.cmbCategoriaColore.Size = New System.Drawing.Size(326, 21)
        Me.cmbCategoriaColore.TabIndex = 1594
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(14, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 1595
        Me.Label2.Text = "Categoria Colore"
        '
        'btnCategColori
        '
        Me.btnCategColori.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCategColori.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCategColori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCategColori.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCategColori.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategColori.Image = My.Resources.Resources.w10_search_25px
        Me.btnCategColori.Location = New System.Drawing.Point(346, 20)
        Me.btnCategColori.Name = "btnCategColori"
        Me.btnCategColori.Size = New System.Drawing.Size(30, 30)
        Me.btnCategColori.TabIndex = 1597
        Me.btnCategColori.TabStop = False
        Me.btnCategColori.UseVisualStyleBackColor = False
        '
        'txtIDCategColore
        '
        Me.txtIDCategColore.Location = New System.Drawing.Point(265, 0)
        Me.txtIDCategColore.Name = "txtIDCategColore"
        Me.txtIDCategColore.Size = New System.Drawing.Size(58, 22)
        Me.txtIDCategColore.TabIndex = 1596
        Me.txtIDCategColore.Visible = False
        Me.txtIDCategColore.WordWrap = False
        '
        'dlgNuovoColore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(387, 246)
        Me.Controls.Add(Me.btnCategColori)
        Me.Controls.Add(Me.txtIDCategColore)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbCategoriaColore)
        Me.Controls.Add(Me.panColore)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDescrizioneColore)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgNuovoColore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registrazione Variante Colore"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.panColore.ResumeLayout(False)
        Me.panColore.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnSalva As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents txtDescrizioneColore As TextBox
    Friend WithEvents txtID As TextBox
    Private WithEvents panColore As Panel
    Private WithEvents pictureBox1 As PictureBox
    Private WithEvents txtCodiceColore As TextBox
    Private WithEvents label5 As Label
    Private WithEvents btnCodiceColore As Button
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents cmbCategoriaColore As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents btnCategColori As Button
    Friend WithEvents txtIDCategColore As TextBox
End Class
