<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApiKeyFattPro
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtAPIKEY = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPIVAAssociata = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblPivaNonPresente = New System.Windows.Forms.Label()
        Me.lblKeyPartnerNotFound = New System.Windows.Forms.Label()
        Me.lblKeyServicesNotEnabled = New System.Windows.Forms.Label()
        Me.lnkRigeneraChiave = New System.Windows.Forms.LinkLabel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAPIKEY
        '
        Me.txtAPIKEY.Location = New System.Drawing.Point(12, 99)
        Me.txtAPIKEY.Name = "txtAPIKEY"
        Me.txtAPIKEY.Size = New System.Drawing.Size(386, 20)
        Me.txtAPIKEY.TabIndex = 899
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 13)
        Me.Label1.TabIndex = 900
        Me.Label1.Text = "Chiave accesso servizio invio fatture"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 13)
        Me.Label2.TabIndex = 902
        Me.Label2.Text = "Partita Iva associata"
        '
        'txtPIVAAssociata
        '
        Me.txtPIVAAssociata.Location = New System.Drawing.Point(12, 32)
        Me.txtPIVAAssociata.Name = "txtPIVAAssociata"
        Me.txtPIVAAssociata.Size = New System.Drawing.Size(386, 20)
        Me.txtPIVAAssociata.TabIndex = 901
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Location = New System.Drawing.Point(3, 165)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(404, 41)
        Me.Panel1.TabIndex = 903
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
        Me.btnClose.Image = My.Resources.Resources.w10_exit_22px
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(319, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(81, 30)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Esci"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lblPivaNonPresente
        '
        Me.lblPivaNonPresente.AutoSize = True
        Me.lblPivaNonPresente.ForeColor = System.Drawing.Color.Red
        Me.lblPivaNonPresente.Location = New System.Drawing.Point(16, 54)
        Me.lblPivaNonPresente.Name = "lblPivaNonPresente"
        Me.lblPivaNonPresente.Size = New System.Drawing.Size(120, 13)
        Me.lblPivaNonPresente.TabIndex = 904
        Me.lblPivaNonPresente.Text = "Partita Iva non presente"
        Me.lblPivaNonPresente.Visible = False
        '
        'lblKeyPartnerNotFound
        '
        Me.lblKeyPartnerNotFound.AutoSize = True
        Me.lblKeyPartnerNotFound.ForeColor = System.Drawing.Color.Red
        Me.lblKeyPartnerNotFound.Location = New System.Drawing.Point(256, 138)
        Me.lblKeyPartnerNotFound.Name = "lblKeyPartnerNotFound"
        Me.lblKeyPartnerNotFound.Size = New System.Drawing.Size(142, 13)
        Me.lblKeyPartnerNotFound.TabIndex = 905
        Me.lblKeyPartnerNotFound.Text = "Chiave Partner non presente"
        Me.lblKeyPartnerNotFound.Visible = False
        '
        'lblKeyServicesNotEnabled
        '
        Me.lblKeyServicesNotEnabled.AutoSize = True
        Me.lblKeyServicesNotEnabled.ForeColor = System.Drawing.Color.Red
        Me.lblKeyServicesNotEnabled.Location = New System.Drawing.Point(12, 122)
        Me.lblKeyServicesNotEnabled.Name = "lblKeyServicesNotEnabled"
        Me.lblKeyServicesNotEnabled.Size = New System.Drawing.Size(138, 13)
        Me.lblKeyServicesNotEnabled.TabIndex = 906
        Me.lblKeyServicesNotEnabled.Text = "Chiave servizio non abilitata"
        Me.lblKeyServicesNotEnabled.Visible = False
        '
        'lnkRigeneraChiave
        '
        Me.lnkRigeneraChiave.AutoSize = True
        Me.lnkRigeneraChiave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkRigeneraChiave.Location = New System.Drawing.Point(356, 83)
        Me.lnkRigeneraChiave.Name = "lnkRigeneraChiave"
        Me.lnkRigeneraChiave.Size = New System.Drawing.Size(48, 13)
        Me.lnkRigeneraChiave.TabIndex = 907
        Me.lnkRigeneraChiave.TabStop = True
        Me.lnkRigeneraChiave.Text = "Genera"
        '
        'frmApiKeyFattPro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(410, 207)
        Me.Controls.Add(Me.lnkRigeneraChiave)
        Me.Controls.Add(Me.lblKeyServicesNotEnabled)
        Me.Controls.Add(Me.lblKeyPartnerNotFound)
        Me.Controls.Add(Me.lblPivaNonPresente)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPIVAAssociata)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAPIKEY)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmApiKeyFattPro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ApiKey FattPro"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAPIKEY As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtPIVAAssociata As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnClose As Button
    Friend WithEvents lblPivaNonPresente As Label
    Friend WithEvents lblKeyPartnerNotFound As Label
    Friend WithEvents lblKeyServicesNotEnabled As Label
    Friend WithEvents lnkRigeneraChiave As LinkLabel
End Class
