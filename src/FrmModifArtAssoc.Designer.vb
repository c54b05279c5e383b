<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmModifArtAssoc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmModifArtAssoc))
        Me.txtIDArticoloDaAssociare = New System.Windows.Forms.TextBox()
        Me.txtArticoloDaAssociare = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtPrezzoArtDaAssoc = New System.Windows.Forms.TextBox()
        Me.opzAbilitato = New System.Windows.Forms.CheckBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbIVAArtAssociato = New System.Windows.Forms.ComboBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.cmbMagazzinoArtAssociato = New System.Windows.Forms.ComboBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.txtPrezzoArtDaAssocScontato = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtScontoAssociato2 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtScontoAssociato1 = New System.Windows.Forms.TextBox()
        Me.txtScontoAssociato3 = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnSalvaModifiche = New System.Windows.Forms.Button()
        Me.btnIvaSKArtAssoc = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtIDArticoloDaAssociare
        '
        Me.txtIDArticoloDaAssociare.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDArticoloDaAssociare.Location = New System.Drawing.Point(409, 102)
        Me.txtIDArticoloDaAssociare.Name = "txtIDArticoloDaAssociare"
        Me.txtIDArticoloDaAssociare.Size = New System.Drawing.Size(14, 22)
        Me.txtIDArticoloDaAssociare.TabIndex = 610
        Me.txtIDArticoloDaAssociare.TabStop = False
        Me.txtIDArticoloDaAssociare.Visible = False
        '
        'txtArticoloDaAssociare
        '
        Me.txtArticoloDaAssociare.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtArticoloDaAssociare.Location = New System.Drawing.Point(15, 21)
        Me.txtArticoloDaAssociare.Multiline = True
        Me.txtArticoloDaAssociare.Name = "txtArticoloDaAssociare"
        Me.txtArticoloDaAssociare.Size = New System.Drawing.Size(444, 76)
        Me.txtArticoloDaAssociare.TabIndex = 0
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label38.Location = New System.Drawing.Point(15, 5)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(47, 13)
        Me.Label38.TabIndex = 609
        Me.Label38.Text = "Articolo"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label37.Location = New System.Drawing.Point(15, 175)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(88, 13)
        Me.Label37.TabIndex = 612
        Me.Label37.Text = "Prezzo (iva escl.)"
        '
        'txtPrezzoArtDaAssoc
        '
        Me.txtPrezzoArtDaAssoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrezzoArtDaAssoc.Location = New System.Drawing.Point(15, 193)
        Me.txtPrezzoArtDaAssoc.Name = "txtPrezzoArtDaAssoc"
        Me.txtPrezzoArtDaAssoc.Size = New System.Drawing.Size(108, 22)
        Me.txtPrezzoArtDaAssoc.TabIndex = 2
        Me.txtPrezzoArtDaAssoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'opzAbilitato
        '
        Me.opzAbilitato.AutoSize = True
        Me.opzAbilitato.Location = New System.Drawing.Point(270, 17)
        Me.opzAbilitato.Name = "opzAbilitato"
        Me.opzAbilitato.Size = New System.Drawing.Size(63, 17)
        Me.opzAbilitato.TabIndex = 4
        Me.opzAbilitato.Text = "Abilitato"
        Me.opzAbilitato.UseVisualStyleBackColor = True
        Me.opzAbilitato.Visible = False
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(161, 14)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(66, 20)
        Me.txtID.TabIndex = 620
        Me.txtID.TabStop = False
        Me.txtID.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(385, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 13)
        Me.Label1.TabIndex = 627
        Me.Label1.Text = "ID"
        Me.Label1.Visible = False
        '
        'cmbIVAArtAssociato
        '
        Me.cmbIVAArtAssociato.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbIVAArtAssociato.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbIVAArtAssociato.BackColor = System.Drawing.Color.Lavender
        Me.cmbIVAArtAssociato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbIVAArtAssociato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIVAArtAssociato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbIVAArtAssociato.FormattingEnabled = True
        Me.cmbIVAArtAssociato.Location = New System.Drawing.Point(181, 130)
        Me.cmbIVAArtAssociato.Name = "cmbIVAArtAssociato"
        Me.cmbIVAArtAssociato.Size = New System.Drawing.Size(242, 21)
        Me.cmbIVAArtAssociato.TabIndex = 630
        Me.cmbIVAArtAssociato.TabStop = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label54.Location = New System.Drawing.Point(181, 117)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(67, 13)
        Me.Label54.TabIndex = 631
        Me.Label54.Text = "Aliq. IVA (%)"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(15, 115)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(139, 13)
        Me.Label57.TabIndex = 634
        Me.Label57.Text = "Magazzino di Riferimento"
        '
        'cmbMagazzinoArtAssociato
        '
        Me.cmbMagazzinoArtAssociato.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbMagazzinoArtAssociato.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbMagazzinoArtAssociato.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzinoArtAssociato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzinoArtAssociato.DisplayMember = "categoria"
        Me.cmbMagazzinoArtAssociato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzinoArtAssociato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbMagazzinoArtAssociato.FormattingEnabled = True
        Me.cmbMagazzinoArtAssociato.Location = New System.Drawing.Point(15, 130)
        Me.cmbMagazzinoArtAssociato.Name = "cmbMagazzinoArtAssociato"
        Me.cmbMagazzinoArtAssociato.Size = New System.Drawing.Size(154, 21)
        Me.cmbMagazzinoArtAssociato.TabIndex = 633
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label75.Location = New System.Drawing.Point(326, 175)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(136, 13)
        Me.Label75.TabIndex = 642
        Me.Label75.Text = "Prezzo scontato (iva escl.)"
        '
        'txtPrezzoArtDaAssocScontato
        '
        Me.txtPrezzoArtDaAssocScontato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrezzoArtDaAssocScontato.Location = New System.Drawing.Point(326, 193)
        Me.txtPrezzoArtDaAssocScontato.Name = "txtPrezzoArtDaAssocScontato"
        Me.txtPrezzoArtDaAssocScontato.ReadOnly = True
        Me.txtPrezzoArtDaAssocScontato.Size = New System.Drawing.Size(133, 22)
        Me.txtPrezzoArtDaAssocScontato.TabIndex = 641
        Me.txtPrezzoArtDaAssocScontato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label53.Location = New System.Drawing.Point(260, 175)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(63, 13)
        Me.Label53.TabIndex = 640
        Me.Label53.Text = "% sconto 3"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtScontoAssociato2
        '
        Me.txtScontoAssociato2.BackColor = System.Drawing.Color.White
        Me.txtScontoAssociato2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtScontoAssociato2.Location = New System.Drawing.Point(194, 193)
        Me.txtScontoAssociato2.Name = "txtScontoAssociato2"
        Me.txtScontoAssociato2.Size = New System.Drawing.Size(61, 22)
        Me.txtScontoAssociato2.TabIndex = 636
        Me.txtScontoAssociato2.Text = "0"
        Me.txtScontoAssociato2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label55.Location = New System.Drawing.Point(194, 175)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(63, 13)
        Me.Label55.TabIndex = 639
        Me.Label55.Text = "% sconto 2"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label56.Location = New System.Drawing.Point(128, 175)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(63, 13)
        Me.Label56.TabIndex = 638
        Me.Label56.Text = "% sconto 1"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtScontoAssociato1
        '
        Me.txtScontoAssociato1.BackColor = System.Drawing.Color.White
        Me.txtScontoAssociato1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtScontoAssociato1.Location = New System.Drawing.Point(128, 193)
        Me.txtScontoAssociato1.Name = "txtScontoAssociato1"
        Me.txtScontoAssociato1.Size = New System.Drawing.Size(61, 22)
        Me.txtScontoAssociato1.TabIndex = 635
        Me.txtScontoAssociato1.Text = "0"
        Me.txtScontoAssociato1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtScontoAssociato3
        '
        Me.txtScontoAssociato3.BackColor = System.Drawing.Color.White
        Me.txtScontoAssociato3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtScontoAssociato3.Location = New System.Drawing.Point(260, 193)
        Me.txtScontoAssociato3.Name = "txtScontoAssociato3"
        Me.txtScontoAssociato3.Size = New System.Drawing.Size(61, 22)
        Me.txtScontoAssociato3.TabIndex = 637
        Me.txtScontoAssociato3.Text = "0"
        Me.txtScontoAssociato3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel9.Controls.Add(Me.btnAnnulla)
        Me.Panel9.Controls.Add(Me.btnSalvaModifiche)
        Me.Panel9.Controls.Add(Me.opzAbilitato)
        Me.Panel9.Controls.Add(Me.txtID)
        Me.Panel9.Location = New System.Drawing.Point(5, 244)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(477, 49)
        Me.Panel9.TabIndex = 745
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
        Me.btnAnnulla.Image = My.Resources.Resources.w10_return_32px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(364, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 583
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnSalvaModifiche
        '
        Me.btnSalvaModifiche.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalvaModifiche.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalvaModifiche.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalvaModifiche.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalvaModifiche.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvaModifiche.ForeColor = System.Drawing.Color.Black
        Me.btnSalvaModifiche.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnSalvaModifiche.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalvaModifiche.Location = New System.Drawing.Point(3, 4)
        Me.btnSalvaModifiche.Name = "btnSalvaModifiche"
        Me.btnSalvaModifiche.Size = New System.Drawing.Size(110, 40)
        Me.btnSalvaModifiche.TabIndex = 503
        Me.btnSalvaModifiche.Text = "Conferma"
        Me.btnSalvaModifiche.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalvaModifiche.UseVisualStyleBackColor = False
        '
        'btnIvaSKArtAssoc
        '
        Me.btnIvaSKArtAssoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnIvaSKArtAssoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnIvaSKArtAssoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIvaSKArtAssoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIvaSKArtAssoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIvaSKArtAssoc.Image = My.Resources.Resources.w10_search_25px
        Me.btnIvaSKArtAssoc.Location = New System.Drawing.Point(429, 124)
        Me.btnIvaSKArtAssoc.Name = "btnIvaSKArtAssoc"
        Me.btnIvaSKArtAssoc.Size = New System.Drawing.Size(30, 30)
        Me.btnIvaSKArtAssoc.TabIndex = 746
        Me.btnIvaSKArtAssoc.TabStop = False
        Me.btnIvaSKArtAssoc.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.txtArticoloDaAssociare)
        Me.Panel1.Controls.Add(Me.btnIvaSKArtAssoc)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.txtIDArticoloDaAssociare)
        Me.Panel1.Controls.Add(Me.Label75)
        Me.Panel1.Controls.Add(Me.txtPrezzoArtDaAssoc)
        Me.Panel1.Controls.Add(Me.txtPrezzoArtDaAssocScontato)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label53)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtScontoAssociato2)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.cmbIVAArtAssociato)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.cmbMagazzinoArtAssociato)
        Me.Panel1.Controls.Add(Me.txtScontoAssociato1)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.txtScontoAssociato3)
        Me.Panel1.Location = New System.Drawing.Point(5, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(477, 234)
        Me.Panel1.TabIndex = 747
        '
        'FrmModifArtAssoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(487, 296)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmModifArtAssoc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifica"
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtIDArticoloDaAssociare As TextBox
    Friend WithEvents txtArticoloDaAssociare As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents txtPrezzoArtDaAssoc As TextBox
    Friend WithEvents opzAbilitato As CheckBox
    Friend WithEvents txtID As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbIVAArtAssociato As ComboBox
    Friend WithEvents Label54 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents cmbMagazzinoArtAssociato As ComboBox
    Friend WithEvents Label75 As Label
    Friend WithEvents txtPrezzoArtDaAssocScontato As TextBox
    Friend WithEvents Label53 As Label
    Friend WithEvents txtScontoAssociato2 As TextBox
    Friend WithEvents Label55 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents txtScontoAssociato1 As TextBox
    Friend WithEvents txtScontoAssociato3 As TextBox
    Friend WithEvents Panel9 As Panel
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnSalvaModifiche As Button
    Friend WithEvents btnIvaSKArtAssoc As Button
    Friend WithEvents Panel1 As Panel
End Class
