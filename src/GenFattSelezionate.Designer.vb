Partial Class GenFattSelezionate
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mai nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenFattSelezionate))
        Me.PanBottom = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnCartellaXML = New System.Windows.Forms.Button()
        Me.btnSalvaFileXML = New System.Windows.Forms.Button()
        Me.btnImpostazioni = New System.Windows.Forms.Button()
        Me.btnSalvaEInviaAServizio = New System.Windows.Forms.Button()
        Me.btnApriPaginaServizio = New System.Windows.Forms.Button()
        Me.ErrCodReg = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSaveFileXmlPerZenvobex = New System.Windows.Forms.Button()
        Me.btnPathFIleXmlZenvoBex = New System.Windows.Forms.Button()
        Me.PanTop = New System.Windows.Forms.Panel()
        Me.chkFileOttimizzatoPerZenvobex = New System.Windows.Forms.CheckBox()
        Me.lblTipoSrvAttivo = New System.Windows.Forms.Label()
        Me.btnAssociaNatura = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageSingola = New System.Windows.Forms.TabPage()
        Me.lblGenFileFIlcnad = New System.Windows.Forms.Label()
        Me.txtNomeFIleXML = New System.Windows.Forms.TextBox()
        Me.txtNumProgressivoFIle = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPageMultiplo = New System.Windows.Forms.TabPage()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblGenerazioneInCorso = New System.Windows.Forms.Label()
        Me.lblAvanzamento = New System.Windows.Forms.Label()
        Me.lblCompletato = New System.Windows.Forms.Label()
        Me.chkStatoInvioFile = New System.Windows.Forms.CheckBox()
        Me.chkFIleOttimizzato = New System.Windows.Forms.CheckBox()
        Me.BackGroundWorkerFatt = New System.ComponentModel.BackgroundWorker()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanBottom.SuspendLayout()
        CType(Me.ErrCodReg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanTop.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageSingola.SuspendLayout()
        Me.TabPageMultiplo.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanBottom
        '
        Me.PanBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.PanBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanBottom.Controls.Add(Me.btnClose)
        Me.PanBottom.Controls.Add(Me.btnCartellaXML)
        Me.PanBottom.Controls.Add(Me.btnSalvaFileXML)
        Me.PanBottom.Controls.Add(Me.btnImpostazioni)
        Me.PanBottom.Controls.Add(Me.btnSalvaEInviaAServizio)
        Me.PanBottom.Controls.Add(Me.btnApriPaginaServizio)
        Me.PanBottom.Location = New System.Drawing.Point(4, 151)
        Me.PanBottom.Name = "PanBottom"
        Me.PanBottom.Size = New System.Drawing.Size(664, 65)
        Me.PanBottom.TabIndex = 9
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnClose.Image = My.Resources.Resources.win10_exit_32px
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(540, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(106, 58)
        Me.btnClose.TabIndex = 901
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnCartellaXML
        '
        Me.btnCartellaXML.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCartellaXML.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCartellaXML.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCartellaXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCartellaXML.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnCartellaXML.Image = My.Resources.Resources.w10_opened_folder_32px
        Me.btnCartellaXML.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCartellaXML.Location = New System.Drawing.Point(10, 2)
        Me.btnCartellaXML.Name = "btnCartellaXML"
        Me.btnCartellaXML.Size = New System.Drawing.Size(106, 58)
        Me.btnCartellaXML.TabIndex = 900
        Me.btnCartellaXML.Text = "Cartella file XML"
        Me.btnCartellaXML.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnCartellaXML, "Cartella di salvataggio dei file XML.")
        Me.btnCartellaXML.UseVisualStyleBackColor = False
        '
        'btnSalvaFileXML
        '
        Me.btnSalvaFileXML.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalvaFileXML.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalvaFileXML.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalvaFileXML.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalvaFileXML.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvaFileXML.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnSalvaFileXML.Image = My.Resources.Resources.w10_xml_transformer_32px
        Me.btnSalvaFileXML.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSalvaFileXML.Location = New System.Drawing.Point(222, 2)
        Me.btnSalvaFileXML.Name = "btnSalvaFileXML"
        Me.btnSalvaFileXML.Size = New System.Drawing.Size(106, 58)
        Me.btnSalvaFileXML.TabIndex = 894
        Me.btnSalvaFileXML.Tag = ""
        Me.btnSalvaFileXML.Text = "Salva File Xml"
        Me.btnSalvaFileXML.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnSalvaFileXML, "Crea il file XML nella cartella predefinita.")
        Me.btnSalvaFileXML.UseVisualStyleBackColor = False
        '
        'btnImpostazioni
        '
        Me.btnImpostazioni.BackColor = System.Drawing.Color.GhostWhite
        Me.btnImpostazioni.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnImpostazioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImpostazioni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImpostazioni.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpostazioni.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnImpostazioni.Image = My.Resources.Resources.w10_settings_32px
        Me.btnImpostazioni.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImpostazioni.Location = New System.Drawing.Point(116, 2)
        Me.btnImpostazioni.Name = "btnImpostazioni"
        Me.btnImpostazioni.Size = New System.Drawing.Size(106, 58)
        Me.btnImpostazioni.TabIndex = 899
        Me.btnImpostazioni.Text = "Impostazioni"
        Me.btnImpostazioni.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnImpostazioni, "Configura parametri generali.")
        Me.btnImpostazioni.UseVisualStyleBackColor = False
        '
        'btnSalvaEInviaAServizio
        '
        Me.btnSalvaEInviaAServizio.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalvaEInviaAServizio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalvaEInviaAServizio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalvaEInviaAServizio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvaEInviaAServizio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnSalvaEInviaAServizio.Image = My.Resources.Resources.w10_send_file_32px
        Me.btnSalvaEInviaAServizio.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSalvaEInviaAServizio.Location = New System.Drawing.Point(328, 2)
        Me.btnSalvaEInviaAServizio.Name = "btnSalvaEInviaAServizio"
        Me.btnSalvaEInviaAServizio.Size = New System.Drawing.Size(106, 58)
        Me.btnSalvaEInviaAServizio.TabIndex = 895
        Me.btnSalvaEInviaAServizio.Tag = ""
        Me.btnSalvaEInviaAServizio.Text = "Salva e Invia Xml"
        Me.btnSalvaEInviaAServizio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnSalvaEInviaAServizio, "Crea il file XML e invia al servizio Web.")
        Me.btnSalvaEInviaAServizio.UseVisualStyleBackColor = False
        '
        'btnApriPaginaServizio
        '
        Me.btnApriPaginaServizio.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriPaginaServizio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriPaginaServizio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriPaginaServizio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriPaginaServizio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnApriPaginaServizio.Image = My.Resources.Resources.w10_website_32px
        Me.btnApriPaginaServizio.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnApriPaginaServizio.Location = New System.Drawing.Point(434, 2)
        Me.btnApriPaginaServizio.Name = "btnApriPaginaServizio"
        Me.btnApriPaginaServizio.Size = New System.Drawing.Size(106, 58)
        Me.btnApriPaginaServizio.TabIndex = 896
        Me.btnApriPaginaServizio.Text = "Pagina servizio"
        Me.btnApriPaginaServizio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnApriPaginaServizio, "Apertura pagina servizio web acquistato.")
        Me.btnApriPaginaServizio.UseVisualStyleBackColor = False
        '
        'ErrCodReg
        '
        Me.ErrCodReg.ContainerControl = Me
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.BackColor = System.Drawing.Color.Yellow
        Me.ToolTip1.InitialDelay = 400
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Info"
        '
        'btnSaveFileXmlPerZenvobex
        '
        Me.btnSaveFileXmlPerZenvobex.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSaveFileXmlPerZenvobex.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSaveFileXmlPerZenvobex.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveFileXmlPerZenvobex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveFileXmlPerZenvobex.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveFileXmlPerZenvobex.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnSaveFileXmlPerZenvobex.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveFileXmlPerZenvobex.Location = New System.Drawing.Point(242, 116)
        Me.btnSaveFileXmlPerZenvobex.Name = "btnSaveFileXmlPerZenvobex"
        Me.btnSaveFileXmlPerZenvobex.Size = New System.Drawing.Size(135, 26)
        Me.btnSaveFileXmlPerZenvobex.TabIndex = 895
        Me.btnSaveFileXmlPerZenvobex.Tag = ""
        Me.btnSaveFileXmlPerZenvobex.Text = "Genera File ottimizzato"
        Me.ToolTip1.SetToolTip(Me.btnSaveFileXmlPerZenvobex, "Genera File Xml ottimizzato per zenvobex")
        Me.btnSaveFileXmlPerZenvobex.UseVisualStyleBackColor = False
        Me.btnSaveFileXmlPerZenvobex.Visible = False
        '
        'btnPathFIleXmlZenvoBex
        '
        Me.btnPathFIleXmlZenvoBex.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPathFIleXmlZenvoBex.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPathFIleXmlZenvoBex.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPathFIleXmlZenvoBex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPathFIleXmlZenvoBex.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPathFIleXmlZenvoBex.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnPathFIleXmlZenvoBex.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPathFIleXmlZenvoBex.Location = New System.Drawing.Point(379, 116)
        Me.btnPathFIleXmlZenvoBex.Name = "btnPathFIleXmlZenvoBex"
        Me.btnPathFIleXmlZenvoBex.Size = New System.Drawing.Size(131, 26)
        Me.btnPathFIleXmlZenvoBex.TabIndex = 896
        Me.btnPathFIleXmlZenvoBex.Tag = ""
        Me.btnPathFIleXmlZenvoBex.Text = "Cartella file salvati"
        Me.ToolTip1.SetToolTip(Me.btnPathFIleXmlZenvoBex, "Genera File Xml ottimizzato per zenvobex")
        Me.btnPathFIleXmlZenvoBex.UseVisualStyleBackColor = False
        Me.btnPathFIleXmlZenvoBex.Visible = False
        '
        'PanTop
        '
        Me.PanTop.BackColor = System.Drawing.Color.GhostWhite
        Me.PanTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanTop.Controls.Add(Me.btnPathFIleXmlZenvoBex)
        Me.PanTop.Controls.Add(Me.btnSaveFileXmlPerZenvobex)
        Me.PanTop.Controls.Add(Me.chkFileOttimizzatoPerZenvobex)
        Me.PanTop.Controls.Add(Me.lblTipoSrvAttivo)
        Me.PanTop.Controls.Add(Me.btnAssociaNatura)
        Me.PanTop.Controls.Add(Me.TabControl1)
        Me.PanTop.Controls.Add(Me.chkStatoInvioFile)
        Me.PanTop.Controls.Add(Me.chkFIleOttimizzato)
        Me.PanTop.Location = New System.Drawing.Point(4, 3)
        Me.PanTop.Name = "PanTop"
        Me.PanTop.Size = New System.Drawing.Size(664, 147)
        Me.PanTop.TabIndex = 6
        '
        'chkFileOttimizzatoPerZenvobex
        '
        Me.chkFileOttimizzatoPerZenvobex.AutoSize = True
        Me.chkFileOttimizzatoPerZenvobex.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkFileOttimizzatoPerZenvobex.Location = New System.Drawing.Point(5, 121)
        Me.chkFileOttimizzatoPerZenvobex.Name = "chkFileOttimizzatoPerZenvobex"
        Me.chkFileOttimizzatoPerZenvobex.Size = New System.Drawing.Size(237, 17)
        Me.chkFileOttimizzatoPerZenvobex.TabIndex = 723
        Me.chkFileOttimizzatoPerZenvobex.Text = "File XML ottimizato per tracciato Zenvobex"
        Me.chkFileOttimizzatoPerZenvobex.UseVisualStyleBackColor = True
        '
        'lblTipoSrvAttivo
        '
        Me.lblTipoSrvAttivo.AutoSize = True
        Me.lblTipoSrvAttivo.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoSrvAttivo.ForeColor = System.Drawing.Color.Green
        Me.lblTipoSrvAttivo.Location = New System.Drawing.Point(494, 103)
        Me.lblTipoSrvAttivo.Name = "lblTipoSrvAttivo"
        Me.lblTipoSrvAttivo.Size = New System.Drawing.Size(87, 15)
        Me.lblTipoSrvAttivo.TabIndex = 721
        Me.lblTipoSrvAttivo.Text = "Servizio Attivo:"
        Me.lblTipoSrvAttivo.Visible = False
        '
        'btnAssociaNatura
        '
        Me.btnAssociaNatura.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnAssociaNatura.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAssociaNatura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAssociaNatura.ForeColor = System.Drawing.Color.White
        Me.btnAssociaNatura.Location = New System.Drawing.Point(482, 3)
        Me.btnAssociaNatura.Name = "btnAssociaNatura"
        Me.btnAssociaNatura.Size = New System.Drawing.Size(181, 23)
        Me.btnAssociaNatura.TabIndex = 13
        Me.btnAssociaNatura.Text = "Associa Natura per Aliquota = 0"
        Me.btnAssociaNatura.UseVisualStyleBackColor = False
        Me.btnAssociaNatura.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageSingola)
        Me.TabControl1.Controls.Add(Me.TabPageMultiplo)
        Me.TabControl1.Location = New System.Drawing.Point(1, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(486, 112)
        Me.TabControl1.TabIndex = 10
        '
        'TabPageSingola
        '
        Me.TabPageSingola.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageSingola.Controls.Add(Me.lblGenFileFIlcnad)
        Me.TabPageSingola.Controls.Add(Me.txtNomeFIleXML)
        Me.TabPageSingola.Controls.Add(Me.txtNumProgressivoFIle)
        Me.TabPageSingola.Controls.Add(Me.Label10)
        Me.TabPageSingola.Controls.Add(Me.Label9)
        Me.TabPageSingola.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSingola.Name = "TabPageSingola"
        Me.TabPageSingola.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSingola.Size = New System.Drawing.Size(478, 86)
        Me.TabPageSingola.TabIndex = 1
        Me.TabPageSingola.Text = "Generazione singola"
        '
        'lblGenFileFIlcnad
        '
        Me.lblGenFileFIlcnad.AutoSize = True
        Me.lblGenFileFIlcnad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblGenFileFIlcnad.Location = New System.Drawing.Point(381, 10)
        Me.lblGenFileFIlcnad.Name = "lblGenFileFIlcnad"
        Me.lblGenFileFIlcnad.Size = New System.Drawing.Size(91, 13)
        Me.lblGenFileFIlcnad.TabIndex = 721
        Me.lblGenFileFIlcnad.Text = "Genera Zenvobex"
        '
        'txtNomeFIleXML
        '
        Me.txtNomeFIleXML.AcceptsReturn = True
        Me.txtNomeFIleXML.AcceptsTab = True
        Me.txtNomeFIleXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeFIleXML.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNomeFIleXML.Location = New System.Drawing.Point(113, 31)
        Me.txtNomeFIleXML.Name = "txtNomeFIleXML"
        Me.txtNomeFIleXML.ReadOnly = True
        Me.txtNomeFIleXML.Size = New System.Drawing.Size(348, 20)
        Me.txtNomeFIleXML.TabIndex = 718
        '
        'txtNumProgressivoFIle
        '
        Me.txtNumProgressivoFIle.AcceptsReturn = True
        Me.txtNumProgressivoFIle.AcceptsTab = True
        Me.txtNumProgressivoFIle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumProgressivoFIle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumProgressivoFIle.Location = New System.Drawing.Point(4, 31)
        Me.txtNumProgressivoFIle.MaxLength = 5
        Me.txtNumProgressivoFIle.Name = "txtNumProgressivoFIle"
        Me.txtNumProgressivoFIle.Size = New System.Drawing.Size(103, 20)
        Me.txtNumProgressivoFIle.TabIndex = 717
        Me.txtNumProgressivoFIle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(110, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 720
        Me.Label10.Text = "Nome file"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(5, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 13)
        Me.Label9.TabIndex = 719
        Me.Label9.Text = "N. Progressivo File"
        '
        'TabPageMultiplo
        '
        Me.TabPageMultiplo.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageMultiplo.Controls.Add(Me.ProgressBar1)
        Me.TabPageMultiplo.Controls.Add(Me.lblGenerazioneInCorso)
        Me.TabPageMultiplo.Controls.Add(Me.lblAvanzamento)
        Me.TabPageMultiplo.Controls.Add(Me.lblCompletato)
        Me.TabPageMultiplo.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMultiplo.Name = "TabPageMultiplo"
        Me.TabPageMultiplo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageMultiplo.Size = New System.Drawing.Size(478, 86)
        Me.TabPageMultiplo.TabIndex = 0
        Me.TabPageMultiplo.Text = "Generazione multipla"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(7, 36)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(468, 12)
        Me.ProgressBar1.TabIndex = 902
        '
        'lblGenerazioneInCorso
        '
        Me.lblGenerazioneInCorso.AutoSize = True
        Me.lblGenerazioneInCorso.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenerazioneInCorso.ForeColor = System.Drawing.Color.Black
        Me.lblGenerazioneInCorso.Location = New System.Drawing.Point(4, 13)
        Me.lblGenerazioneInCorso.Name = "lblGenerazioneInCorso"
        Me.lblGenerazioneInCorso.Size = New System.Drawing.Size(235, 21)
        Me.lblGenerazioneInCorso.TabIndex = 903
        Me.lblGenerazioneInCorso.Text = "Numero documenti selezionati:"
        '
        'lblAvanzamento
        '
        Me.lblAvanzamento.AutoSize = True
        Me.lblAvanzamento.Location = New System.Drawing.Point(7, 51)
        Me.lblAvanzamento.Name = "lblAvanzamento"
        Me.lblAvanzamento.Size = New System.Drawing.Size(117, 13)
        Me.lblAvanzamento.TabIndex = 904
        Me.lblAvanzamento.Text = "Stato aggiornamento"
        Me.lblAvanzamento.Visible = False
        '
        'lblCompletato
        '
        Me.lblCompletato.AutoSize = True
        Me.lblCompletato.Font = New System.Drawing.Font("Segoe UI", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompletato.ForeColor = System.Drawing.Color.Green
        Me.lblCompletato.Location = New System.Drawing.Point(389, 50)
        Me.lblCompletato.Name = "lblCompletato"
        Me.lblCompletato.Size = New System.Drawing.Size(84, 17)
        Me.lblCompletato.TabIndex = 905
        Me.lblCompletato.Text = "Completato!"
        Me.lblCompletato.Visible = False
        '
        'chkStatoInvioFile
        '
        Me.chkStatoInvioFile.BackColor = System.Drawing.SystemColors.Info
        Me.chkStatoInvioFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkStatoInvioFile.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStatoInvioFile.Location = New System.Drawing.Point(513, 27)
        Me.chkStatoInvioFile.Name = "chkStatoInvioFile"
        Me.chkStatoInvioFile.Size = New System.Drawing.Size(119, 36)
        Me.chkStatoInvioFile.TabIndex = 11
        Me.chkStatoInvioFile.Text = "File non Inviato" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "alla piattaforma"
        Me.chkStatoInvioFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkStatoInvioFile.UseVisualStyleBackColor = False
        '
        'chkFIleOttimizzato
        '
        Me.chkFIleOttimizzato.BackColor = System.Drawing.SystemColors.Info
        Me.chkFIleOttimizzato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkFIleOttimizzato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFIleOttimizzato.Location = New System.Drawing.Point(513, 65)
        Me.chkFIleOttimizzato.Name = "chkFIleOttimizzato"
        Me.chkFIleOttimizzato.Size = New System.Drawing.Size(119, 36)
        Me.chkFIleOttimizzato.TabIndex = 12
        Me.chkFIleOttimizzato.Text = "File ottimizzato" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "per FatturaPro"
        Me.chkFIleOttimizzato.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkFIleOttimizzato.UseVisualStyleBackColor = False
        '
        'BackGroundWorkerFatt
        '
        Me.BackGroundWorkerFatt.WorkerReportsProgress = True
        Me.BackGroundWorkerFatt.WorkerSupportsCancellation = True
        '
        'DataGridViewImageColumn1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.GhostWhite
        DataGridViewCellStyle1.NullValue = CType(resources.GetObject("DataGridViewCellStyle1.NullValue"), Object)
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewImageColumn1.HeaderText = "Elimina"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.edit_remove
        Me.DataGridViewImageColumn1.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewImageColumn1.ToolTipText = "Elimina"
        Me.DataGridViewImageColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDRiga"
        DataGridViewCellStyle2.NullValue = "0"
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDRiga"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 260
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "AliquotaIva"
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.HeaderText = "Aliq. IVA"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Quantità"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Q.tà"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "PrezzoUnitario"
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn6.HeaderText = "Prz. iva escl"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TotaleImponibile"
        DataGridViewCellStyle5.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn7.HeaderText = "Tot. Imponibile"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 110
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "TotaleImposta"
        DataGridViewCellStyle6.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn8.HeaderText = "Tot. Imposta"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn9.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 40
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn10.HeaderText = "ID Doc"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "NumProgressivo"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Numero Progressivo"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 70
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "DataDoc"
        DataGridViewCellStyle7.Format = "d"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn12.HeaderText = "DataDoc"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "DescrizioneDoc"
        DataGridViewCellStyle8.Format = "d"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn13.HeaderText = "Descrizione Doc."
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 250
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "DataFirmaXML"
        DataGridViewCellStyle9.Format = "d"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Firma"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "DataFirmaXML"
        DataGridViewCellStyle10.Format = "d"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Firma"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'GenFattSelezionate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(672, 220)
        Me.Controls.Add(Me.PanTop)
        Me.Controls.Add(Me.PanBottom)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GenFattSelezionate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generazione e invio file XML"
        Me.PanBottom.ResumeLayout(False)
        CType(Me.ErrCodReg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanTop.ResumeLayout(False)
        Me.PanTop.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageSingola.ResumeLayout(False)
        Me.TabPageSingola.PerformLayout()
        Me.TabPageMultiplo.ResumeLayout(False)
        Me.TabPageMultiplo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblGenFileFIlcnad As System.Windows.Forms.Label
End Class
