<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PathStrConnessione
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PathStrConnessione))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSringaConnCorrente = New System.Windows.Forms.TextBox()
        Me.grp_DatabaseLocale = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnLocalePredefinita = New System.Windows.Forms.Button()
        Me.gr_autentSQL = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtUtente = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNomeDb = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.opzStringaPersonalizzata = New System.Windows.Forms.RadioButton()
        Me.opzDatabaseSuServer = New System.Windows.Forms.RadioButton()
        Me.opzDatabaseLocale = New System.Windows.Forms.RadioButton()
        Me.grp_DatabaseSuServer = New System.Windows.Forms.GroupBox()
        Me.txtNomeServer = New System.Windows.Forms.TextBox()
        Me.btnConfermaConnServer = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnIstanze = New System.Windows.Forms.Button()
        Me.opz_autentSQL = New System.Windows.Forms.RadioButton()
        Me.opz_autentWindows = New System.Windows.Forms.RadioButton()
        Me.TabTipoConn = New System.Windows.Forms.TabControl()
        Me.TabDbLocale = New System.Windows.Forms.TabPage()
        Me.TabDbSuServer = New System.Windows.Forms.TabPage()
        Me.TabStringaLibera = New System.Windows.Forms.TabPage()
        Me.btnConfermaConnLibera = New System.Windows.Forms.Button()
        Me.chkServizioMSAzure = New System.Windows.Forms.CheckBox()
        Me.LinkAnnulla = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtStringaLibera = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnTestConnessione = New System.Windows.Forms.Button()
        Me.btnConfermaEApplica = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.txtValoreCella = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.grp_DatabaseLocale.SuspendLayout()
        Me.gr_autentSQL.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.grp_DatabaseSuServer.SuspendLayout()
        Me.TabTipoConn.SuspendLayout()
        Me.TabDbLocale.SuspendLayout()
        Me.TabDbSuServer.SuspendLayout()
        Me.TabStringaLibera.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 26
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 333)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Stringa di connessione"
        '
        'txtSringaConnCorrente
        '
        Me.txtSringaConnCorrente.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSringaConnCorrente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSringaConnCorrente.Location = New System.Drawing.Point(8, 350)
        Me.txtSringaConnCorrente.Multiline = True
        Me.txtSringaConnCorrente.Name = "txtSringaConnCorrente"
        Me.txtSringaConnCorrente.ReadOnly = True
        Me.txtSringaConnCorrente.Size = New System.Drawing.Size(638, 81)
        Me.txtSringaConnCorrente.TabIndex = 27
        Me.txtSringaConnCorrente.TabStop = False
        '
        'grp_DatabaseLocale
        '
        Me.grp_DatabaseLocale.Controls.Add(Me.Label6)
        Me.grp_DatabaseLocale.Controls.Add(Me.btnLocalePredefinita)
        Me.grp_DatabaseLocale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.grp_DatabaseLocale.Location = New System.Drawing.Point(14, 16)
        Me.grp_DatabaseLocale.Name = "grp_DatabaseLocale"
        Me.grp_DatabaseLocale.Size = New System.Drawing.Size(607, 184)
        Me.grp_DatabaseLocale.TabIndex = 30
        Me.grp_DatabaseLocale.TabStop = False
        Me.grp_DatabaseLocale.Text = "Database installato localmente tramite SQL Express. Ideale per uso monoutente."
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Info
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(123, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(452, 38)
        Me.Label6.TabIndex = 732
        Me.Label6.Text = "Questa è la connessione al database installato sul PC locale, tipicamente monoute" &
    "nte."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLocalePredefinita
        '
        Me.btnLocalePredefinita.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLocalePredefinita.BackColor = System.Drawing.Color.White
        Me.btnLocalePredefinita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLocalePredefinita.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLocalePredefinita.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnLocalePredefinita.Image = My.Resources.Resources.w10_folder_settings_32px
        Me.btnLocalePredefinita.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLocalePredefinita.Location = New System.Drawing.Point(7, 34)
        Me.btnLocalePredefinita.Name = "btnLocalePredefinita"
        Me.btnLocalePredefinita.Size = New System.Drawing.Size(110, 40)
        Me.btnLocalePredefinita.TabIndex = 731
        Me.btnLocalePredefinita.Text = "Genera"
        Me.btnLocalePredefinita.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLocalePredefinita.UseVisualStyleBackColor = False
        '
        'gr_autentSQL
        '
        Me.gr_autentSQL.Controls.Add(Me.Label10)
        Me.gr_autentSQL.Controls.Add(Me.txtPassword)
        Me.gr_autentSQL.Controls.Add(Me.Label9)
        Me.gr_autentSQL.Controls.Add(Me.txtUtente)
        Me.gr_autentSQL.Enabled = False
        Me.gr_autentSQL.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.gr_autentSQL.Location = New System.Drawing.Point(115, 134)
        Me.gr_autentSQL.Name = "gr_autentSQL"
        Me.gr_autentSQL.Size = New System.Drawing.Size(356, 75)
        Me.gr_autentSQL.TabIndex = 10
        Me.gr_autentSQL.TabStop = False
        Me.gr_autentSQL.Text = "Autenticazione"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(174, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "Password"
        '
        'txtPassword
        '
        Me.txtPassword.BackColor = System.Drawing.Color.White
        Me.txtPassword.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPassword.Location = New System.Drawing.Point(170, 45)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(169, 22)
        Me.txtPassword.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(17, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 13)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "Nome Utente"
        '
        'txtUtente
        '
        Me.txtUtente.BackColor = System.Drawing.Color.White
        Me.txtUtente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtUtente.Location = New System.Drawing.Point(13, 45)
        Me.txtUtente.Name = "txtUtente"
        Me.txtUtente.Size = New System.Drawing.Size(148, 22)
        Me.txtUtente.TabIndex = 11
        Me.txtUtente.Text = "sa"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(20, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Nome Database:"
        '
        'txtNomeDb
        '
        Me.txtNomeDb.BackColor = System.Drawing.Color.White
        Me.txtNomeDb.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNomeDb.Location = New System.Drawing.Point(115, 91)
        Me.txtNomeDb.Name = "txtNomeDb"
        Me.txtNomeDb.ReadOnly = True
        Me.txtNomeDb.Size = New System.Drawing.Size(356, 22)
        Me.txtNomeDb.TabIndex = 1
        Me.txtNomeDb.TabStop = False
        Me.txtNomeDb.Text = "BelbeRel"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.opzStringaPersonalizzata)
        Me.GroupBox4.Controls.Add(Me.opzDatabaseSuServer)
        Me.GroupBox4.Controls.Add(Me.opzDatabaseLocale)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(644, 58)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Impostazioni Database"
        '
        'opzStringaPersonalizzata
        '
        Me.opzStringaPersonalizzata.AutoSize = True
        Me.opzStringaPersonalizzata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStringaPersonalizzata.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzStringaPersonalizzata.Location = New System.Drawing.Point(400, 27)
        Me.opzStringaPersonalizzata.Name = "opzStringaPersonalizzata"
        Me.opzStringaPersonalizzata.Size = New System.Drawing.Size(138, 17)
        Me.opzStringaPersonalizzata.TabIndex = 32
        Me.opzStringaPersonalizzata.Text = "Stringa Personalizzata"
        Me.opzStringaPersonalizzata.UseVisualStyleBackColor = True
        '
        'opzDatabaseSuServer
        '
        Me.opzDatabaseSuServer.AutoSize = True
        Me.opzDatabaseSuServer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDatabaseSuServer.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzDatabaseSuServer.Location = New System.Drawing.Point(246, 27)
        Me.opzDatabaseSuServer.Name = "opzDatabaseSuServer"
        Me.opzDatabaseSuServer.Size = New System.Drawing.Size(122, 17)
        Me.opzDatabaseSuServer.TabIndex = 3
        Me.opzDatabaseSuServer.Text = "Database su Server"
        Me.opzDatabaseSuServer.UseVisualStyleBackColor = True
        '
        'opzDatabaseLocale
        '
        Me.opzDatabaseLocale.AutoSize = True
        Me.opzDatabaseLocale.Checked = True
        Me.opzDatabaseLocale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDatabaseLocale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzDatabaseLocale.Location = New System.Drawing.Point(106, 27)
        Me.opzDatabaseLocale.Name = "opzDatabaseLocale"
        Me.opzDatabaseLocale.Size = New System.Drawing.Size(108, 17)
        Me.opzDatabaseLocale.TabIndex = 2
        Me.opzDatabaseLocale.TabStop = True
        Me.opzDatabaseLocale.Text = "Database Locale"
        Me.opzDatabaseLocale.UseVisualStyleBackColor = True
        '
        'grp_DatabaseSuServer
        '
        Me.grp_DatabaseSuServer.BackColor = System.Drawing.SystemColors.Control
        Me.grp_DatabaseSuServer.Controls.Add(Me.txtNomeServer)
        Me.grp_DatabaseSuServer.Controls.Add(Me.btnConfermaConnServer)
        Me.grp_DatabaseSuServer.Controls.Add(Me.Label8)
        Me.grp_DatabaseSuServer.Controls.Add(Me.Label5)
        Me.grp_DatabaseSuServer.Controls.Add(Me.txtNomeDb)
        Me.grp_DatabaseSuServer.Controls.Add(Me.btnIstanze)
        Me.grp_DatabaseSuServer.Controls.Add(Me.opz_autentSQL)
        Me.grp_DatabaseSuServer.Controls.Add(Me.gr_autentSQL)
        Me.grp_DatabaseSuServer.Controls.Add(Me.opz_autentWindows)
        Me.grp_DatabaseSuServer.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.grp_DatabaseSuServer.Location = New System.Drawing.Point(6, 12)
        Me.grp_DatabaseSuServer.Name = "grp_DatabaseSuServer"
        Me.grp_DatabaseSuServer.Size = New System.Drawing.Size(622, 219)
        Me.grp_DatabaseSuServer.TabIndex = 6
        Me.grp_DatabaseSuServer.TabStop = False
        Me.grp_DatabaseSuServer.Text = "Database installato su un server SQL dedicato. Ideale per uso multiutente in rete" &
    "."
        '
        'txtNomeServer
        '
        Me.txtNomeServer.Location = New System.Drawing.Point(115, 63)
        Me.txtNomeServer.Name = "txtNomeServer"
        Me.txtNomeServer.Size = New System.Drawing.Size(356, 22)
        Me.txtNomeServer.TabIndex = 731
        '
        'btnConfermaConnServer
        '
        Me.btnConfermaConnServer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnConfermaConnServer.BackColor = System.Drawing.Color.White
        Me.btnConfermaConnServer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaConnServer.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnConfermaConnServer.Image = My.Resources.Resources.w10_connected_32px
        Me.btnConfermaConnServer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaConnServer.Location = New System.Drawing.Point(483, 151)
        Me.btnConfermaConnServer.Name = "btnConfermaConnServer"
        Me.btnConfermaConnServer.Size = New System.Drawing.Size(110, 40)
        Me.btnConfermaConnServer.TabIndex = 730
        Me.btnConfermaConnServer.Text = "Genera" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "stringa"
        Me.btnConfermaConnServer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaConnServer.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(37, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 13)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Nome Server:"
        '
        'btnIstanze
        '
        Me.btnIstanze.BackColor = System.Drawing.Color.GhostWhite
        Me.btnIstanze.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIstanze.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIstanze.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnIstanze.ForeColor = System.Drawing.Color.Black
        Me.btnIstanze.Location = New System.Drawing.Point(477, 63)
        Me.btnIstanze.Name = "btnIstanze"
        Me.btnIstanze.Size = New System.Drawing.Size(110, 22)
        Me.btnIstanze.TabIndex = 32
        Me.btnIstanze.Text = "Visualizza Istanze"
        Me.btnIstanze.UseVisualStyleBackColor = False
        Me.btnIstanze.Visible = False
        '
        'opz_autentSQL
        '
        Me.opz_autentSQL.AutoSize = True
        Me.opz_autentSQL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opz_autentSQL.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opz_autentSQL.Location = New System.Drawing.Point(385, 33)
        Me.opz_autentSQL.Name = "opz_autentSQL"
        Me.opz_autentSQL.Size = New System.Drawing.Size(168, 17)
        Me.opz_autentSQL.TabIndex = 8
        Me.opz_autentSQL.Text = "Metodo Autenticazione SQL"
        Me.opz_autentSQL.UseVisualStyleBackColor = True
        '
        'opz_autentWindows
        '
        Me.opz_autentWindows.AutoSize = True
        Me.opz_autentWindows.Checked = True
        Me.opz_autentWindows.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opz_autentWindows.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opz_autentWindows.Location = New System.Drawing.Point(81, 33)
        Me.opz_autentWindows.Name = "opz_autentWindows"
        Me.opz_autentWindows.Size = New System.Drawing.Size(198, 17)
        Me.opz_autentWindows.TabIndex = 7
        Me.opz_autentWindows.TabStop = True
        Me.opz_autentWindows.Text = "Metodo Autenticazione Windows"
        Me.opz_autentWindows.UseVisualStyleBackColor = True
        '
        'TabTipoConn
        '
        Me.TabTipoConn.Controls.Add(Me.TabDbLocale)
        Me.TabTipoConn.Controls.Add(Me.TabDbSuServer)
        Me.TabTipoConn.Controls.Add(Me.TabStringaLibera)
        Me.TabTipoConn.Location = New System.Drawing.Point(6, 66)
        Me.TabTipoConn.Name = "TabTipoConn"
        Me.TabTipoConn.SelectedIndex = 0
        Me.TabTipoConn.Size = New System.Drawing.Size(642, 263)
        Me.TabTipoConn.TabIndex = 31
        '
        'TabDbLocale
        '
        Me.TabDbLocale.BackColor = System.Drawing.SystemColors.Control
        Me.TabDbLocale.Controls.Add(Me.grp_DatabaseLocale)
        Me.TabDbLocale.Location = New System.Drawing.Point(4, 22)
        Me.TabDbLocale.Name = "TabDbLocale"
        Me.TabDbLocale.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDbLocale.Size = New System.Drawing.Size(634, 237)
        Me.TabDbLocale.TabIndex = 0
        Me.TabDbLocale.Text = "Database Locale"
        '
        'TabDbSuServer
        '
        Me.TabDbSuServer.BackColor = System.Drawing.SystemColors.Control
        Me.TabDbSuServer.Controls.Add(Me.grp_DatabaseSuServer)
        Me.TabDbSuServer.Location = New System.Drawing.Point(4, 22)
        Me.TabDbSuServer.Name = "TabDbSuServer"
        Me.TabDbSuServer.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDbSuServer.Size = New System.Drawing.Size(634, 237)
        Me.TabDbSuServer.TabIndex = 1
        Me.TabDbSuServer.Text = "Database su Server"
        '
        'TabStringaLibera
        '
        Me.TabStringaLibera.BackColor = System.Drawing.SystemColors.Control
        Me.TabStringaLibera.Controls.Add(Me.btnConfermaConnLibera)
        Me.TabStringaLibera.Controls.Add(Me.chkServizioMSAzure)
        Me.TabStringaLibera.Controls.Add(Me.LinkAnnulla)
        Me.TabStringaLibera.Controls.Add(Me.Label2)
        Me.TabStringaLibera.Controls.Add(Me.txtStringaLibera)
        Me.TabStringaLibera.Location = New System.Drawing.Point(4, 22)
        Me.TabStringaLibera.Name = "TabStringaLibera"
        Me.TabStringaLibera.Padding = New System.Windows.Forms.Padding(3)
        Me.TabStringaLibera.Size = New System.Drawing.Size(634, 237)
        Me.TabStringaLibera.TabIndex = 2
        Me.TabStringaLibera.Text = "Stringa di connessione libera"
        '
        'btnConfermaConnLibera
        '
        Me.btnConfermaConnLibera.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaConnLibera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaConnLibera.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaConnLibera.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaConnLibera.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnConfermaConnLibera.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaConnLibera.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnConfermaConnLibera.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaConnLibera.Location = New System.Drawing.Point(17, 167)
        Me.btnConfermaConnLibera.Name = "btnConfermaConnLibera"
        Me.btnConfermaConnLibera.Size = New System.Drawing.Size(110, 40)
        Me.btnConfermaConnLibera.TabIndex = 731
        Me.btnConfermaConnLibera.Text = "Conferma"
        Me.btnConfermaConnLibera.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaConnLibera.UseVisualStyleBackColor = False
        Me.btnConfermaConnLibera.Visible = False
        '
        'chkServizioMSAzure
        '
        Me.chkServizioMSAzure.AutoSize = True
        Me.chkServizioMSAzure.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkServizioMSAzure.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkServizioMSAzure.Location = New System.Drawing.Point(450, 16)
        Me.chkServizioMSAzure.Name = "chkServizioMSAzure"
        Me.chkServizioMSAzure.Size = New System.Drawing.Size(171, 17)
        Me.chkServizioMSAzure.TabIndex = 589
        Me.chkServizioMSAzure.Text = "Servizio SQL Microsoft Azure"
        Me.chkServizioMSAzure.UseVisualStyleBackColor = True
        '
        'LinkAnnulla
        '
        Me.LinkAnnulla.AutoSize = True
        Me.LinkAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.LinkAnnulla.Location = New System.Drawing.Point(568, 164)
        Me.LinkAnnulla.Name = "LinkAnnulla"
        Me.LinkAnnulla.Size = New System.Drawing.Size(50, 13)
        Me.LinkAnnulla.TabIndex = 587
        Me.LinkAnnulla.TabStop = True
        Me.LinkAnnulla.Text = "Cancella"
        Me.LinkAnnulla.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(17, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(177, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Inserire la stringa di connessione"
        '
        'txtStringaLibera
        '
        Me.txtStringaLibera.BackColor = System.Drawing.SystemColors.Window
        Me.txtStringaLibera.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtStringaLibera.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtStringaLibera.Location = New System.Drawing.Point(17, 52)
        Me.txtStringaLibera.Multiline = True
        Me.txtStringaLibera.Name = "txtStringaLibera"
        Me.txtStringaLibera.Size = New System.Drawing.Size(601, 109)
        Me.txtStringaLibera.TabIndex = 28
        Me.txtStringaLibera.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.btnTestConnessione)
        Me.Panel2.Controls.Add(Me.btnConfermaEApplica)
        Me.Panel2.Controls.Add(Me.btnEsci)
        Me.Panel2.Controls.Add(Me.txtValoreCella)
        Me.Panel2.Location = New System.Drawing.Point(5, 435)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(644, 52)
        Me.Panel2.TabIndex = 897
        '
        'btnTestConnessione
        '
        Me.btnTestConnessione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnTestConnessione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTestConnessione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestConnessione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTestConnessione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnTestConnessione.ForeColor = System.Drawing.Color.Black
        Me.btnTestConnessione.Image = My.Resources.Resources.w10_connected_32px
        Me.btnTestConnessione.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTestConnessione.Location = New System.Drawing.Point(136, 5)
        Me.btnTestConnessione.Name = "btnTestConnessione"
        Me.btnTestConnessione.Size = New System.Drawing.Size(132, 40)
        Me.btnTestConnessione.TabIndex = 732
        Me.btnTestConnessione.Text = "Test connessione"
        Me.btnTestConnessione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTestConnessione.UseVisualStyleBackColor = False
        '
        'btnConfermaEApplica
        '
        Me.btnConfermaEApplica.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaEApplica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaEApplica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaEApplica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaEApplica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnConfermaEApplica.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaEApplica.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnConfermaEApplica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaEApplica.Location = New System.Drawing.Point(4, 5)
        Me.btnConfermaEApplica.Name = "btnConfermaEApplica"
        Me.btnConfermaEApplica.Size = New System.Drawing.Size(132, 40)
        Me.btnConfermaEApplica.TabIndex = 730
        Me.btnConfermaEApplica.Text = "Applica stringa"
        Me.btnConfermaEApplica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaEApplica.UseVisualStyleBackColor = False
        '
        'btnEsci
        '
        Me.btnEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEsci.BackColor = System.Drawing.Color.White
        Me.btnEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsci.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnEsci.Image = My.Resources.Resources.win10_exit_32px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(523, 7)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(110, 40)
        Me.btnEsci.TabIndex = 729
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'txtValoreCella
        '
        Me.txtValoreCella.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtValoreCella.Location = New System.Drawing.Point(426, 18)
        Me.txtValoreCella.Name = "txtValoreCella"
        Me.txtValoreCella.Size = New System.Drawing.Size(54, 22)
        Me.txtValoreCella.TabIndex = 703
        Me.txtValoreCella.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.GhostWhite
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(274, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 40)
        Me.Button1.TabIndex = 733
        Me.Button1.Text = "Test DatabaseUpdater"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'PathStrConnessione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(653, 492)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TabTipoConn)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSringaConnCorrente)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PathStrConnessione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imposta percorso Database"
        Me.grp_DatabaseLocale.ResumeLayout(False)
        Me.gr_autentSQL.ResumeLayout(False)
        Me.gr_autentSQL.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.grp_DatabaseSuServer.ResumeLayout(False)
        Me.grp_DatabaseSuServer.PerformLayout()
        Me.TabTipoConn.ResumeLayout(False)
        Me.TabDbLocale.ResumeLayout(False)
        Me.TabDbSuServer.ResumeLayout(False)
        Me.TabStringaLibera.ResumeLayout(False)
        Me.TabStringaLibera.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtSringaConnCorrente As TextBox
    Friend WithEvents grp_DatabaseLocale As GroupBox
    Friend WithEvents gr_autentSQL As GroupBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtPassword As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtUtente As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtNomeDb As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents grp_DatabaseSuServer As GroupBox
    Friend WithEvents opz_autentSQL As RadioButton
    Friend WithEvents opz_autentWindows As RadioButton
    Friend WithEvents opzDatabaseSuServer As RadioButton
    Friend WithEvents opzDatabaseLocale As RadioButton
    Friend WithEvents btnIstanze As Button
    Friend WithEvents opzStringaPersonalizzata As RadioButton
    Friend WithEvents TabTipoConn As TabControl
    Friend WithEvents TabDbLocale As TabPage
    Friend WithEvents TabDbSuServer As TabPage
    Friend WithEvents TabStringaLibera As TabPage
    Friend WithEvents Label2 As Label
    Friend WithEvents txtStringaLibera As TextBox
    Friend WithEvents LinkAnnulla As LinkLabel
    Friend WithEvents chkServizioMSAzure As CheckBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnEsci As Button
    Friend WithEvents txtValoreCella As TextBox
    Friend WithEvents btnConfermaEApplica As Button
    Friend WithEvents btnConfermaConnServer As Button
    Friend WithEvents btnConfermaConnLibera As Button
    Friend WithEvents btnLocalePredefinita As Button
    Friend WithEvents txtNomeServer As TextBox
    Friend WithEvents btnTestConnessione As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Button1 As Button
End Class
