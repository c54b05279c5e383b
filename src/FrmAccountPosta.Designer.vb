<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAccountPosta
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAccountPosta))
        Me.dgElenco = New System.Windows.Forms.DataGridView()
        Me._IDServerPosta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._DescrizioneAccount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._NomeMittente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._EmailMIttente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._ServerSMTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._PortaSMTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Predefinito = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me._DestinatarioPredef = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnNuovoAccount = New System.Windows.Forms.Button()
        Me.btnConfigura = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.btnCloseCL = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgElenco
        '
        Me.dgElenco.AllowUserToAddRows = False
        Me.dgElenco.AllowUserToDeleteRows = False
        Me.dgElenco.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgElenco.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgElenco.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElenco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me._IDServerPosta, Me._DescrizioneAccount, Me._NomeMittente, Me._EmailMIttente, Me._ServerSMTP, Me._PortaSMTP, Me._Predefinito, Me._DestinatarioPredef})
        Me.dgElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElenco.Location = New System.Drawing.Point(5, 4)
        Me.dgElenco.MultiSelect = False
        Me.dgElenco.Name = "dgElenco"
        Me.dgElenco.ReadOnly = True
        Me.dgElenco.RowHeadersWidth = 30
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgElenco.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElenco.Size = New System.Drawing.Size(660, 168)
        Me.dgElenco.TabIndex = 0
        '
        '_IDServerPosta
        '
        Me._IDServerPosta.DataPropertyName = "IDServerPosta"
        Me._IDServerPosta.HeaderText = "IDServerPosta"
        Me._IDServerPosta.Name = "_IDServerPosta"
        Me._IDServerPosta.ReadOnly = True
        Me._IDServerPosta.Visible = False
        '
        '_DescrizioneAccount
        '
        Me._DescrizioneAccount.DataPropertyName = "DescrizioneAccount"
        Me._DescrizioneAccount.HeaderText = "Descrizione account"
        Me._DescrizioneAccount.Name = "_DescrizioneAccount"
        Me._DescrizioneAccount.ReadOnly = True
        Me._DescrizioneAccount.Width = 200
        '
        '_NomeMittente
        '
        Me._NomeMittente.DataPropertyName = "NomeMittente"
        DataGridViewCellStyle1.NullValue = """"""
        Me._NomeMittente.DefaultCellStyle = DataGridViewCellStyle1
        Me._NomeMittente.HeaderText = "Nome Mittente"
        Me._NomeMittente.Name = "_NomeMittente"
        Me._NomeMittente.ReadOnly = True
        Me._NomeMittente.Width = 200
        '
        '_EmailMIttente
        '
        Me._EmailMIttente.DataPropertyName = "EmailMIttente"
        DataGridViewCellStyle2.NullValue = """"""
        Me._EmailMIttente.DefaultCellStyle = DataGridViewCellStyle2
        Me._EmailMIttente.HeaderText = "Email MIttente"
        Me._EmailMIttente.Name = "_EmailMIttente"
        Me._EmailMIttente.ReadOnly = True
        Me._EmailMIttente.Width = 150
        '
        '_ServerSMTP
        '
        Me._ServerSMTP.DataPropertyName = "ServerSMTP"
        Me._ServerSMTP.HeaderText = "Server SMTP"
        Me._ServerSMTP.Name = "_ServerSMTP"
        Me._ServerSMTP.ReadOnly = True
        Me._ServerSMTP.Visible = False
        Me._ServerSMTP.Width = 80
        '
        '_PortaSMTP
        '
        Me._PortaSMTP.DataPropertyName = "PortaSMTP"
        Me._PortaSMTP.HeaderText = "Porta SMTP"
        Me._PortaSMTP.Name = "_PortaSMTP"
        Me._PortaSMTP.ReadOnly = True
        Me._PortaSMTP.Visible = False
        Me._PortaSMTP.Width = 70
        '
        '_Predefinito
        '
        Me._Predefinito.DataPropertyName = "Predefinito"
        Me._Predefinito.HeaderText = "Predefinito"
        Me._Predefinito.Name = "_Predefinito"
        Me._Predefinito.ReadOnly = True
        Me._Predefinito.Width = 70
        '
        '_DestinatarioPredef
        '
        Me._DestinatarioPredef.DataPropertyName = "DestinatariPredefiniti"
        DataGridViewCellStyle3.NullValue = """"""
        Me._DestinatarioPredef.DefaultCellStyle = DataGridViewCellStyle3
        Me._DestinatarioPredef.HeaderText = "Destinatari Predefiniti"
        Me._DestinatarioPredef.Name = "_DestinatarioPredef"
        Me._DestinatarioPredef.ReadOnly = True
        Me._DestinatarioPredef.Visible = False
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel6.Controls.Add(Me.btnNuovoAccount)
        Me.Panel6.Controls.Add(Me.btnConfigura)
        Me.Panel6.Controls.Add(Me.btnElimina)
        Me.Panel6.Controls.Add(Me.btnCloseCL)
        Me.Panel6.Controls.Add(Me.btnSelect)
        Me.Panel6.Location = New System.Drawing.Point(5, 176)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(660, 41)
        Me.Panel6.TabIndex = 1004
        '
        'btnNuovoAccount
        '
        Me.btnNuovoAccount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuovoAccount.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovoAccount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovoAccount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovoAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovoAccount.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovoAccount.ForeColor = System.Drawing.Color.Black
        Me.btnNuovoAccount.Image = My.Resources.Resources.w10_add_22px
        Me.btnNuovoAccount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovoAccount.Location = New System.Drawing.Point(384, 5)
        Me.btnNuovoAccount.Name = "btnNuovoAccount"
        Me.btnNuovoAccount.Size = New System.Drawing.Size(90, 30)
        Me.btnNuovoAccount.TabIndex = 736
        Me.btnNuovoAccount.Text = "Nuovo"
        Me.btnNuovoAccount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovoAccount.UseVisualStyleBackColor = False
        '
        'btnConfigura
        '
        Me.btnConfigura.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfigura.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfigura.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfigura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfigura.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfigura.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfigura.ForeColor = System.Drawing.Color.Black
        Me.btnConfigura.Image = My.Resources.Resources.w10_settings_22px
        Me.btnConfigura.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfigura.Location = New System.Drawing.Point(204, 5)
        Me.btnConfigura.Name = "btnConfigura"
        Me.btnConfigura.Size = New System.Drawing.Size(90, 30)
        Me.btnConfigura.TabIndex = 735
        Me.btnConfigura.Text = "Configura"
        Me.btnConfigura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfigura.UseVisualStyleBackColor = False
        '
        'btnElimina
        '
        Me.btnElimina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElimina.ForeColor = System.Drawing.Color.Black
        Me.btnElimina.Image = My.Resources.Resources.w10_trash_22px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(474, 5)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(90, 30)
        Me.btnElimina.TabIndex = 734
        Me.btnElimina.Text = "Elimina"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElimina.UseVisualStyleBackColor = False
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
        Me.btnCloseCL.Image = My.Resources.Resources.w10_exit_22px
        Me.btnCloseCL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseCL.Location = New System.Drawing.Point(564, 5)
        Me.btnCloseCL.Name = "btnCloseCL"
        Me.btnCloseCL.Size = New System.Drawing.Size(90, 30)
        Me.btnCloseCL.TabIndex = 733
        Me.btnCloseCL.Text = "Chiudi"
        Me.btnCloseCL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCloseCL.UseVisualStyleBackColor = False
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelect.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.ForeColor = System.Drawing.Color.Black
        Me.btnSelect.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelect.Location = New System.Drawing.Point(294, 5)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(90, 30)
        Me.btnSelect.TabIndex = 732
        Me.btnSelect.Text = "Seleziona"
        Me.btnSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelect.UseVisualStyleBackColor = False
        '
        'FrmAccountPosta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(671, 220)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.dgElenco)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAccountPosta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Account di posta"
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgElenco As System.Windows.Forms.DataGridView
    Friend WithEvents _IDServerPosta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _DescrizioneAccount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _NomeMittente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _EmailMIttente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _ServerSMTP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _PortaSMTP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _Predefinito As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _DestinatarioPredef As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnCloseCL As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnElimina As System.Windows.Forms.Button
    Friend WithEvents btnConfigura As System.Windows.Forms.Button
    Friend WithEvents btnNuovoAccount As System.Windows.Forms.Button
End Class
