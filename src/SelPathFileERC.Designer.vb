<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelPathFileERC
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelPathFileERC))
        Me.txtPercorsoECR = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCodAttivazioneECR = New System.Windows.Forms.TextBox()
        Me.btnCerca = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnModificaPathECR = New System.Windows.Forms.Button()
        Me.btnOKCodAttivazione = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtPercorsoECR
        '
        Me.txtPercorsoECR.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPercorsoECR.Location = New System.Drawing.Point(15, 38)
        Me.txtPercorsoECR.Name = "txtPercorsoECR"
        Me.txtPercorsoECR.Size = New System.Drawing.Size(253, 22)
        Me.txtPercorsoECR.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(15, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(256, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Imposta il percorso del file dello scontrino:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(15, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(280, 11)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Codice di Attivazione relativo al N° di Matricola"
        '
        'txtCodAttivazioneECR
        '
        Me.txtCodAttivazioneECR.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodAttivazioneECR.Location = New System.Drawing.Point(15, 131)
        Me.txtCodAttivazioneECR.Name = "txtCodAttivazioneECR"
        Me.txtCodAttivazioneECR.Size = New System.Drawing.Size(289, 22)
        Me.txtCodAttivazioneECR.TabIndex = 6
        '
        'btnCerca
        '
        Me.btnCerca.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCerca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCerca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCerca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerca.Image = My.Resources.Resources.w10_search_25px
        Me.btnCerca.Location = New System.Drawing.Point(274, 34)
        Me.btnCerca.Name = "btnCerca"
        Me.btnCerca.Size = New System.Drawing.Size(30, 30)
        Me.btnCerca.TabIndex = 685
        Me.btnCerca.TabStop = False
        Me.btnCerca.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.btnClose)
        Me.Panel3.Location = New System.Drawing.Point(2, 199)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(432, 44)
        Me.Panel3.TabIndex = 686
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Image = My.Resources.Resources.win10_exit_32px
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(308, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 36)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Esci"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnModificaPathECR
        '
        Me.btnModificaPathECR.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModificaPathECR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModificaPathECR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificaPathECR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModificaPathECR.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnModificaPathECR.ForeColor = System.Drawing.Color.Black
        Me.btnModificaPathECR.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnModificaPathECR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModificaPathECR.Location = New System.Drawing.Point(310, 29)
        Me.btnModificaPathECR.Name = "btnModificaPathECR"
        Me.btnModificaPathECR.Size = New System.Drawing.Size(110, 40)
        Me.btnModificaPathECR.TabIndex = 732
        Me.btnModificaPathECR.Text = "Conferma"
        Me.btnModificaPathECR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnModificaPathECR.UseVisualStyleBackColor = False
        Me.btnModificaPathECR.Visible = False
        '
        'btnOKCodAttivazione
        '
        Me.btnOKCodAttivazione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnOKCodAttivazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOKCodAttivazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOKCodAttivazione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOKCodAttivazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnOKCodAttivazione.ForeColor = System.Drawing.Color.Black
        Me.btnOKCodAttivazione.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnOKCodAttivazione.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOKCodAttivazione.Location = New System.Drawing.Point(310, 123)
        Me.btnOKCodAttivazione.Name = "btnOKCodAttivazione"
        Me.btnOKCodAttivazione.Size = New System.Drawing.Size(110, 40)
        Me.btnOKCodAttivazione.TabIndex = 733
        Me.btnOKCodAttivazione.Text = "Conferma"
        Me.btnOKCodAttivazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOKCodAttivazione.UseVisualStyleBackColor = False
        Me.btnOKCodAttivazione.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(13, 93)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(407, 5)
        Me.Panel1.TabIndex = 734
        '
        'SelPathFileERC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(437, 244)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnOKCodAttivazione)
        Me.Controls.Add(Me.btnModificaPathECR)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.btnCerca)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCodAttivazioneECR)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPercorsoECR)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SelPathFileERC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona Percorso file"
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPercorsoECR As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtCodAttivazioneECR As TextBox
    Friend WithEvents btnCerca As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnClose As Button
    Friend WithEvents btnModificaPathECR As Button
    Friend WithEvents btnOKCodAttivazione As Button
    Friend WithEvents Panel1 As Panel
End Class
