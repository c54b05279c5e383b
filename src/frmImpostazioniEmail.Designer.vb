<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpostazioniEmail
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImpostazioniEmail))
        Me.chkVisPassword = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNomeAccountMittente = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEmailMittente = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkConfermaDiLettura = New System.Windows.Forms.CheckBox()
        Me.chkCredenziali = New System.Windows.Forms.CheckBox()
        Me.chkSSL = New System.Windows.Forms.CheckBox()
        Me.txtServerSMTP = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPorta = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnNuovoAccount = New System.Windows.Forms.Button()
        Me.btnSalvaModello = New System.Windows.Forms.Button()
        Me.btnCloseCL = New System.Windows.Forms.Button()
        Me.chkAccountPredefinito = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabServerDiInvio = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Btninfo = New System.Windows.Forms.Button()
        Me.btnProvaInvio = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnServerSMTP = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDestinatariPredefinitiCcn = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDestinatariPredefiniti = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescrizioneAccount = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TimerCambioImmagine = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabServerDiInvio.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkVisPassword
        '
        Me.chkVisPassword.AutoSize = True
        Me.chkVisPassword.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkVisPassword.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVisPassword.Location = New System.Drawing.Point(161, 154)
        Me.chkVisPassword.Name = "chkVisPassword"
        Me.chkVisPassword.Size = New System.Drawing.Size(126, 17)
        Me.chkVisPassword.TabIndex = 912
        Me.chkVisPassword.Text = "visualizza Password"
        Me.chkVisPassword.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 13)
        Me.Label3.TabIndex = 911
        Me.Label3.Text = "Nome visualizzato mittente"
        '
        'txtNomeAccountMittente
        '
        Me.txtNomeAccountMittente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeAccountMittente.Location = New System.Drawing.Point(7, 103)
        Me.txtNomeAccountMittente.Name = "txtNomeAccountMittente"
        Me.txtNomeAccountMittente.Size = New System.Drawing.Size(299, 22)
        Me.txtNomeAccountMittente.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(319, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 909
        Me.Label2.Text = "E-mail Mittente"
        '
        'txtEmailMittente
        '
        Me.txtEmailMittente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailMittente.Location = New System.Drawing.Point(318, 103)
        Me.txtEmailMittente.Name = "txtEmailMittente"
        Me.txtEmailMittente.Size = New System.Drawing.Size(283, 22)
        Me.txtEmailMittente.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.chkConfermaDiLettura)
        Me.Panel1.Controls.Add(Me.chkCredenziali)
        Me.Panel1.Controls.Add(Me.chkSSL)
        Me.Panel1.Location = New System.Drawing.Point(365, 107)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(247, 89)
        Me.Panel1.TabIndex = 154
        '
        'chkConfermaDiLettura
        '
        Me.chkConfermaDiLettura.AutoSize = True
        Me.chkConfermaDiLettura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkConfermaDiLettura.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConfermaDiLettura.ForeColor = System.Drawing.Color.Black
        Me.chkConfermaDiLettura.Location = New System.Drawing.Point(13, 61)
        Me.chkConfermaDiLettura.Name = "chkConfermaDiLettura"
        Me.chkConfermaDiLettura.Size = New System.Drawing.Size(153, 17)
        Me.chkConfermaDiLettura.TabIndex = 6
        Me.chkConfermaDiLettura.Text = "Invia Conferma di lettura"
        Me.chkConfermaDiLettura.UseVisualStyleBackColor = True
        '
        'chkCredenziali
        '
        Me.chkCredenziali.AutoSize = True
        Me.chkCredenziali.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkCredenziali.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCredenziali.ForeColor = System.Drawing.Color.Black
        Me.chkCredenziali.Location = New System.Drawing.Point(13, 33)
        Me.chkCredenziali.Name = "chkCredenziali"
        Me.chkCredenziali.Size = New System.Drawing.Size(83, 17)
        Me.chkCredenziali.TabIndex = 4
        Me.chkCredenziali.Text = "Credenziali"
        Me.chkCredenziali.UseVisualStyleBackColor = True
        '
        'chkSSL
        '
        Me.chkSSL.AutoSize = True
        Me.chkSSL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkSSL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSSL.ForeColor = System.Drawing.Color.Black
        Me.chkSSL.Location = New System.Drawing.Point(13, 5)
        Me.chkSSL.Name = "chkSSL"
        Me.chkSSL.Size = New System.Drawing.Size(161, 17)
        Me.chkSSL.TabIndex = 5
        Me.chkSSL.Text = "Connessione protetta  SSL"
        Me.chkSSL.UseVisualStyleBackColor = True
        '
        'txtServerSMTP
        '
        Me.txtServerSMTP.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServerSMTP.Location = New System.Drawing.Point(7, 67)
        Me.txtServerSMTP.Name = "txtServerSMTP"
        Me.txtServerSMTP.Size = New System.Drawing.Size(299, 22)
        Me.txtServerSMTP.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(8, 157)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 13)
        Me.Label11.TabIndex = 151
        Me.Label11.Text = "Password"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 107)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 13)
        Me.Label10.TabIndex = 150
        Me.Label10.Text = "Username"
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(7, 175)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(299, 22)
        Me.txtPassword.TabIndex = 3
        '
        'txtUsername
        '
        Me.txtUsername.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsername.Location = New System.Drawing.Point(7, 121)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(299, 22)
        Me.txtUsername.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(408, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(164, 13)
        Me.Label12.TabIndex = 147
        Me.Label12.Text = "Porta del Server in uscita SMTP"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtPorta
        '
        Me.txtPorta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtPorta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorta.Location = New System.Drawing.Point(411, 67)
        Me.txtPorta.Name = "txtPorta"
        Me.txtPorta.Size = New System.Drawing.Size(151, 22)
        Me.txtPorta.TabIndex = 1
        Me.txtPorta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(8, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 13)
        Me.Label8.TabIndex = 129
        Me.Label8.Text = "Server SMTP"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.CausesValidation = False
        Me.Panel4.Controls.Add(Me.btnNuovoAccount)
        Me.Panel4.Controls.Add(Me.btnSalvaModello)
        Me.Panel4.Controls.Add(Me.btnCloseCL)
        Me.Panel4.Location = New System.Drawing.Point(6, 575)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(634, 47)
        Me.Panel4.TabIndex = 155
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
        Me.btnNuovoAccount.Image = My.Resources.Resources.w10_registration_32px
        Me.btnNuovoAccount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovoAccount.Location = New System.Drawing.Point(292, 3)
        Me.btnNuovoAccount.Name = "btnNuovoAccount"
        Me.btnNuovoAccount.Size = New System.Drawing.Size(110, 40)
        Me.btnNuovoAccount.TabIndex = 894
        Me.btnNuovoAccount.Text = "Nuovo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Account"
        Me.btnNuovoAccount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovoAccount.UseVisualStyleBackColor = False
        '
        'btnSalvaModello
        '
        Me.btnSalvaModello.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalvaModello.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalvaModello.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalvaModello.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalvaModello.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalvaModello.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvaModello.ForeColor = System.Drawing.Color.Black
        Me.btnSalvaModello.Image = My.Resources.Resources.w10_save_32px
        Me.btnSalvaModello.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalvaModello.Location = New System.Drawing.Point(402, 3)
        Me.btnSalvaModello.Name = "btnSalvaModello"
        Me.btnSalvaModello.Size = New System.Drawing.Size(110, 40)
        Me.btnSalvaModello.TabIndex = 896
        Me.btnSalvaModello.Text = "Salva" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Parametri"
        Me.btnSalvaModello.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalvaModello.UseVisualStyleBackColor = False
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
        Me.btnCloseCL.Image = My.Resources.Resources.win10_exit_32px
        Me.btnCloseCL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseCL.Location = New System.Drawing.Point(512, 3)
        Me.btnCloseCL.Name = "btnCloseCL"
        Me.btnCloseCL.Size = New System.Drawing.Size(110, 40)
        Me.btnCloseCL.TabIndex = 895
        Me.btnCloseCL.Text = "Chiudi"
        Me.btnCloseCL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCloseCL.UseVisualStyleBackColor = False
        '
        'chkAccountPredefinito
        '
        Me.chkAccountPredefinito.AutoSize = True
        Me.chkAccountPredefinito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAccountPredefinito.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccountPredefinito.Location = New System.Drawing.Point(7, 217)
        Me.chkAccountPredefinito.Name = "chkAccountPredefinito"
        Me.chkAccountPredefinito.Size = New System.Drawing.Size(174, 17)
        Me.chkAccountPredefinito.TabIndex = 913
        Me.chkAccountPredefinito.TabStop = False
        Me.chkAccountPredefinito.Text = "Account di posta predefinito"
        Me.chkAccountPredefinito.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabServerDiInvio)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(3, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(640, 568)
        Me.TabControl1.TabIndex = 156
        '
        'TabServerDiInvio
        '
        Me.TabServerDiInvio.BackColor = System.Drawing.Color.LightGray
        Me.TabServerDiInvio.Controls.Add(Me.Panel5)
        Me.TabServerDiInvio.Controls.Add(Me.Panel2)
        Me.TabServerDiInvio.Location = New System.Drawing.Point(4, 25)
        Me.TabServerDiInvio.Name = "TabServerDiInvio"
        Me.TabServerDiInvio.Padding = New System.Windows.Forms.Padding(3)
        Me.TabServerDiInvio.Size = New System.Drawing.Size(632, 539)
        Me.TabServerDiInvio.TabIndex = 0
        Me.TabServerDiInvio.Text = "Server di invio"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.Controls.Add(Me.Btninfo)
        Me.Panel5.Controls.Add(Me.btnProvaInvio)
        Me.Panel5.Controls.Add(Me.chkVisPassword)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.btnServerSMTP)
        Me.Panel5.Controls.Add(Me.txtPorta)
        Me.Panel5.Controls.Add(Me.chkAccountPredefinito)
        Me.Panel5.Controls.Add(Me.Panel1)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.txtServerSMTP)
        Me.Panel5.Controls.Add(Me.txtUsername)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.txtPassword)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(3, 281)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(623, 255)
        Me.Panel5.TabIndex = 1
        '
        'Btninfo
        '
        Me.Btninfo.BackgroundImage = My.Resources.Resources.info_icon
        Me.Btninfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btninfo.Location = New System.Drawing.Point(572, 206)
        Me.Btninfo.Name = "Btninfo"
        Me.Btninfo.Size = New System.Drawing.Size(40, 40)
        Me.Btninfo.TabIndex = 914
        Me.Btninfo.UseVisualStyleBackColor = True
        '
        'btnProvaInvio
        '
        Me.btnProvaInvio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnProvaInvio.BackColor = System.Drawing.Color.GhostWhite
        Me.btnProvaInvio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnProvaInvio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnProvaInvio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProvaInvio.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnProvaInvio.ForeColor = System.Drawing.Color.Black
        Me.btnProvaInvio.Image = My.Resources.Resources.w10_verified_account_32px
        Me.btnProvaInvio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProvaInvio.Location = New System.Drawing.Point(365, 206)
        Me.btnProvaInvio.Name = "btnProvaInvio"
        Me.btnProvaInvio.Size = New System.Drawing.Size(207, 40)
        Me.btnProvaInvio.TabIndex = 913
        Me.btnProvaInvio.Text = "Prova impostazioni account"
        Me.btnProvaInvio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnProvaInvio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnProvaInvio.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.Location = New System.Drawing.Point(191, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(241, 21)
        Me.Label4.TabIndex = 156
        Me.Label4.Text = "Configurazione server di invio"
        '
        'btnServerSMTP
        '
        Me.btnServerSMTP.BackColor = System.Drawing.Color.GhostWhite
        Me.btnServerSMTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnServerSMTP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnServerSMTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnServerSMTP.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServerSMTP.Image = My.Resources.Resources.w10_search_25px
        Me.btnServerSMTP.Location = New System.Drawing.Point(308, 63)
        Me.btnServerSMTP.Name = "btnServerSMTP"
        Me.btnServerSMTP.Size = New System.Drawing.Size(30, 30)
        Me.btnServerSMTP.TabIndex = 907
        Me.btnServerSMTP.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.txtDestinatariPredefinitiCcn)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.txtDestinatariPredefiniti)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtDescrizioneAccount)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txtEmailMittente)
        Me.Panel2.Controls.Add(Me.txtNomeAccountMittente)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(3, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(623, 269)
        Me.Panel2.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(8, 247)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(314, 13)
        Me.Label9.TabIndex = 922
        Me.Label9.Text = "Separare gli indirizzi email con il carattere punto e virgola (;)"
        '
        'txtDestinatariPredefinitiCcn
        '
        Me.txtDestinatariPredefinitiCcn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestinatariPredefinitiCcn.Location = New System.Drawing.Point(7, 222)
        Me.txtDestinatariPredefinitiCcn.Name = "txtDestinatariPredefinitiCcn"
        Me.txtDestinatariPredefinitiCcn.Size = New System.Drawing.Size(594, 22)
        Me.txtDestinatariPredefinitiCcn.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(8, 206)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(279, 13)
        Me.Label13.TabIndex = 921
        Me.Label13.Text = "Destinatari predefiniti per conoscenza nascosta (Ccn)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(8, 180)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(314, 13)
        Me.Label7.TabIndex = 919
        Me.Label7.Text = "Separare gli indirizzi email con il carattere punto e virgola (;)"
        '
        'txtDestinatariPredefiniti
        '
        Me.txtDestinatariPredefiniti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestinatariPredefiniti.Location = New System.Drawing.Point(7, 155)
        Me.txtDestinatariPredefiniti.Name = "txtDestinatariPredefiniti"
        Me.txtDestinatariPredefiniti.Size = New System.Drawing.Size(594, 22)
        Me.txtDestinatariPredefiniti.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(312, 13)
        Me.Label6.TabIndex = 918
        Me.Label6.Text = "Destinatari predefiniti (commercialista, stampante remota...)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(163, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(297, 21)
        Me.Label1.TabIndex = 916
        Me.Label1.Text = "Parametri account di posta per l'invio"
        '
        'txtDescrizioneAccount
        '
        Me.txtDescrizioneAccount.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizioneAccount.Location = New System.Drawing.Point(7, 51)
        Me.txtDescrizioneAccount.Name = "txtDescrizioneAccount"
        Me.txtDescrizioneAccount.Size = New System.Drawing.Size(594, 22)
        Me.txtDescrizioneAccount.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 13)
        Me.Label5.TabIndex = 915
        Me.Label5.Text = "Descrizione Account"
        '
        'TimerCambioImmagine
        '
        Me.TimerCambioImmagine.Interval = 500
        '
        'frmImpostazioniEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(646, 626)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImpostazioniEmail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impostazioni Email"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabServerDiInvio.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtServerSMTP As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPorta As System.Windows.Forms.TextBox
    Friend WithEvents chkSSL As System.Windows.Forms.CheckBox
    Friend WithEvents chkCredenziali As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnServerSMTP As System.Windows.Forms.Button
    Friend WithEvents chkConfermaDiLettura As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEmailMittente As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNomeAccountMittente As System.Windows.Forms.TextBox
    Friend WithEvents chkVisPassword As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccountPredefinito As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabServerDiInvio As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtDescrizioneAccount As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDestinatariPredefiniti As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnProvaInvio As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtDestinatariPredefinitiCcn As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Btninfo As System.Windows.Forms.Button
    Friend WithEvents TimerCambioImmagine As System.Windows.Forms.Timer
    Friend WithEvents btnCloseCL As Button
    Friend WithEvents btnSalvaModello As Button
    Friend WithEvents btnNuovoAccount As Button
End Class
