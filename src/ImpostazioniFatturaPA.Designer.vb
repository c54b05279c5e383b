<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImpostazioniFatturaPA
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImpostazioniFatturaPA))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCodFIscaleAzienda = New System.Windows.Forms.TextBox()
        Me.txtCodNazione = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnNazioneD2 = New System.Windows.Forms.Button()
        Me.txtPivaAzienda = New System.Windows.Forms.TextBox()
        Me.txtDescRegimeFiscale = New System.Windows.Forms.TextBox()
        Me.txtNazione = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.txtCodRegFIscale = New System.Windows.Forms.TextBox()
        Me.btnApriRegFisc = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtNumRea__Cedente = New System.Windows.Forms.TextBox()
        Me.opzSocioUnico = New System.Windows.Forms.CheckBox()
        Me.opzInLiquidazione = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtCapSociale__Cedente = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtProvUfficioREA = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkFIleOttimizzato = New System.Windows.Forms.CheckBox()
        Me.lnkPathPredefinito = New System.Windows.Forms.LinkLabel()
        Me.txtPercorsoFile = New System.Windows.Forms.TextBox()
        Me.btnSelezionaPath = New System.Windows.Forms.Button()
        Me.lblInfoPathSalvataggio = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.chkMostraSerialeEScadenza = New System.Windows.Forms.CheckBox()
        Me.chkMostraTaglieEColori = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.Label143)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtCodFIscaleAzienda)
        Me.GroupBox1.Controls.Add(Me.txtCodNazione)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnNazioneD2)
        Me.GroupBox1.Controls.Add(Me.txtPivaAzienda)
        Me.GroupBox1.Controls.Add(Me.txtDescRegimeFiscale)
        Me.GroupBox1.Controls.Add(Me.txtNazione)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label144)
        Me.GroupBox1.Controls.Add(Me.txtCodRegFIscale)
        Me.GroupBox1.Controls.Add(Me.btnApriRegFisc)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(502, 136)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dati Cedente"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(394, 86)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(61, 13)
        Me.Label143.TabIndex = 744
        Me.Label143.Text = "Cod. Stato"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(152, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 739
        Me.Label3.Text = "Codice Fiscale"
        '
        'txtCodFIscaleAzienda
        '
        Me.txtCodFIscaleAzienda.BackColor = System.Drawing.SystemColors.Window
        Me.txtCodFIscaleAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodFIscaleAzienda.Location = New System.Drawing.Point(149, 102)
        Me.txtCodFIscaleAzienda.Name = "txtCodFIscaleAzienda"
        Me.txtCodFIscaleAzienda.Size = New System.Drawing.Size(137, 22)
        Me.txtCodFIscaleAzienda.TabIndex = 738
        Me.txtCodFIscaleAzienda.TabStop = False
        '
        'txtCodNazione
        '
        Me.txtCodNazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodNazione.Location = New System.Drawing.Point(397, 103)
        Me.txtCodNazione.MaxLength = 10
        Me.txtCodNazione.Name = "txtCodNazione"
        Me.txtCodNazione.Size = New System.Drawing.Size(60, 22)
        Me.txtCodNazione.TabIndex = 741
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 737
        Me.Label1.Text = "PartitaIva"
        '
        'btnNazioneD2
        '
        Me.btnNazioneD2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNazioneD2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNazioneD2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNazioneD2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNazioneD2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNazioneD2.Image = My.Resources.Resources.w10_search_25px
        Me.btnNazioneD2.Location = New System.Drawing.Point(460, 98)
        Me.btnNazioneD2.Name = "btnNazioneD2"
        Me.btnNazioneD2.Size = New System.Drawing.Size(30, 30)
        Me.btnNazioneD2.TabIndex = 743
        Me.btnNazioneD2.TabStop = False
        Me.btnNazioneD2.UseVisualStyleBackColor = False
        '
        'txtPivaAzienda
        '
        Me.txtPivaAzienda.BackColor = System.Drawing.SystemColors.Window
        Me.txtPivaAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPivaAzienda.Location = New System.Drawing.Point(6, 102)
        Me.txtPivaAzienda.Name = "txtPivaAzienda"
        Me.txtPivaAzienda.Size = New System.Drawing.Size(137, 22)
        Me.txtPivaAzienda.TabIndex = 736
        Me.txtPivaAzienda.TabStop = False
        '
        'txtDescRegimeFiscale
        '
        Me.txtDescRegimeFiscale.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDescRegimeFiscale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescRegimeFiscale.Location = New System.Drawing.Point(149, 43)
        Me.txtDescRegimeFiscale.Name = "txtDescRegimeFiscale"
        Me.txtDescRegimeFiscale.ReadOnly = True
        Me.txtDescRegimeFiscale.Size = New System.Drawing.Size(332, 22)
        Me.txtDescRegimeFiscale.TabIndex = 2
        Me.txtDescRegimeFiscale.TabStop = False
        '
        'txtNazione
        '
        Me.txtNazione.AcceptsReturn = True
        Me.txtNazione.AcceptsTab = True
        Me.txtNazione.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNazione.Location = New System.Drawing.Point(292, 103)
        Me.txtNazione.MaxLength = 50
        Me.txtNazione.Name = "txtNazione"
        Me.txtNazione.ReadOnly = True
        Me.txtNazione.Size = New System.Drawing.Size(99, 22)
        Me.txtNazione.TabIndex = 740
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(9, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 13)
        Me.Label8.TabIndex = 735
        Me.Label8.Text = "Regime Fiscale"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(299, 86)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(86, 13)
        Me.Label144.TabIndex = 742
        Me.Label144.Text = "Nazione / Stato"
        '
        'txtCodRegFIscale
        '
        Me.txtCodRegFIscale.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCodRegFIscale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodRegFIscale.Location = New System.Drawing.Point(6, 43)
        Me.txtCodRegFIscale.Name = "txtCodRegFIscale"
        Me.txtCodRegFIscale.ReadOnly = True
        Me.txtCodRegFIscale.Size = New System.Drawing.Size(99, 22)
        Me.txtCodRegFIscale.TabIndex = 0
        Me.txtCodRegFIscale.TabStop = False
        '
        'btnApriRegFisc
        '
        Me.btnApriRegFisc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriRegFisc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriRegFisc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriRegFisc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriRegFisc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriRegFisc.Image = My.Resources.Resources.w10_search_25px
        Me.btnApriRegFisc.Location = New System.Drawing.Point(111, 39)
        Me.btnApriRegFisc.Name = "btnApriRegFisc"
        Me.btnApriRegFisc.Size = New System.Drawing.Size(30, 30)
        Me.btnApriRegFisc.TabIndex = 1
        Me.btnApriRegFisc.TabStop = False
        Me.btnApriRegFisc.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(109, 30)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(71, 13)
        Me.Label34.TabIndex = 752
        Me.Label34.Text = "Numero REA"
        '
        'txtNumRea__Cedente
        '
        Me.txtNumRea__Cedente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumRea__Cedente.Location = New System.Drawing.Point(106, 45)
        Me.txtNumRea__Cedente.MaxLength = 20
        Me.txtNumRea__Cedente.Name = "txtNumRea__Cedente"
        Me.txtNumRea__Cedente.Size = New System.Drawing.Size(131, 22)
        Me.txtNumRea__Cedente.TabIndex = 4
        '
        'opzSocioUnico
        '
        Me.opzSocioUnico.AutoSize = True
        Me.opzSocioUnico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzSocioUnico.Location = New System.Drawing.Point(372, 49)
        Me.opzSocioUnico.Name = "opzSocioUnico"
        Me.opzSocioUnico.Size = New System.Drawing.Size(87, 17)
        Me.opzSocioUnico.TabIndex = 7
        Me.opzSocioUnico.Text = "Socio Unico"
        Me.opzSocioUnico.UseVisualStyleBackColor = True
        '
        'opzInLiquidazione
        '
        Me.opzInLiquidazione.AutoSize = True
        Me.opzInLiquidazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzInLiquidazione.Location = New System.Drawing.Point(372, 26)
        Me.opzInLiquidazione.Name = "opzInLiquidazione"
        Me.opzInLiquidazione.Size = New System.Drawing.Size(105, 17)
        Me.opzInLiquidazione.TabIndex = 6
        Me.opzInLiquidazione.Text = "In Liquidazione"
        Me.opzInLiquidazione.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(247, 30)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(88, 13)
        Me.Label35.TabIndex = 731
        Me.Label35.Text = "Capitale Sociale"
        '
        'txtCapSociale__Cedente
        '
        Me.txtCapSociale__Cedente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCapSociale__Cedente.Location = New System.Drawing.Point(244, 45)
        Me.txtCapSociale__Cedente.MaxLength = 15
        Me.txtCapSociale__Cedente.Name = "txtCapSociale__Cedente"
        Me.txtCapSociale__Cedente.Size = New System.Drawing.Size(111, 22)
        Me.txtCapSociale__Cedente.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.txtProvUfficioREA)
        Me.GroupBox2.Controls.Add(Me.txtNumRea__Cedente)
        Me.GroupBox2.Controls.Add(Me.txtCapSociale__Cedente)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.opzInLiquidazione)
        Me.GroupBox2.Controls.Add(Me.opzSocioUnico)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 148)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(502, 77)
        Me.GroupBox2.TabIndex = 754
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Iscrizione Registro REA"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 756
        Me.Label2.Text = "sigla prov. Ufficio"
        '
        'txtProvUfficioREA
        '
        Me.txtProvUfficioREA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvUfficioREA.Location = New System.Drawing.Point(6, 45)
        Me.txtProvUfficioREA.MaxLength = 2
        Me.txtProvUfficioREA.Name = "txtProvUfficioREA"
        Me.txtProvUfficioREA.Size = New System.Drawing.Size(92, 22)
        Me.txtProvUfficioREA.TabIndex = 3
        Me.txtProvUfficioREA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.chkMostraTaglieEColori)
        Me.GroupBox4.Controls.Add(Me.chkMostraSerialeEScadenza)
        Me.GroupBox4.Controls.Add(Me.chkFIleOttimizzato)
        Me.GroupBox4.Controls.Add(Me.lnkPathPredefinito)
        Me.GroupBox4.Controls.Add(Me.txtPercorsoFile)
        Me.GroupBox4.Controls.Add(Me.btnSelezionaPath)
        Me.GroupBox4.Controls.Add(Me.lblInfoPathSalvataggio)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 230)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(502, 211)
        Me.GroupBox4.TabIndex = 756
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Salvataggio file XML"
        '
        'chkFIleOttimizzato
        '
        Me.chkFIleOttimizzato.AutoSize = True
        Me.chkFIleOttimizzato.BackColor = System.Drawing.Color.Transparent
        Me.chkFIleOttimizzato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkFIleOttimizzato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFIleOttimizzato.Location = New System.Drawing.Point(6, 133)
        Me.chkFIleOttimizzato.Name = "chkFIleOttimizzato"
        Me.chkFIleOttimizzato.Size = New System.Drawing.Size(256, 17)
        Me.chkFIleOttimizzato.TabIndex = 684
        Me.chkFIleOttimizzato.Text = "File ottimizzato per la piattaforma FatturaPro"
        Me.chkFIleOttimizzato.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkFIleOttimizzato.UseVisualStyleBackColor = False
        '
        'lnkPathPredefinito
        '
        Me.lnkPathPredefinito.AutoSize = True
        Me.lnkPathPredefinito.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPathPredefinito.Location = New System.Drawing.Point(10, 94)
        Me.lnkPathPredefinito.Name = "lnkPathPredefinito"
        Me.lnkPathPredefinito.Size = New System.Drawing.Size(178, 17)
        Me.lnkPathPredefinito.TabIndex = 683
        Me.lnkPathPredefinito.TabStop = True
        Me.lnkPathPredefinito.Text = "Imposta Percorso Predefinito"
        '
        'txtPercorsoFile
        '
        Me.txtPercorsoFile.BackColor = System.Drawing.Color.White
        Me.txtPercorsoFile.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercorsoFile.Location = New System.Drawing.Point(6, 45)
        Me.txtPercorsoFile.Multiline = True
        Me.txtPercorsoFile.Name = "txtPercorsoFile"
        Me.txtPercorsoFile.ReadOnly = True
        Me.txtPercorsoFile.Size = New System.Drawing.Size(439, 46)
        Me.txtPercorsoFile.TabIndex = 557
        '
        'btnSelezionaPath
        '
        Me.btnSelezionaPath.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelezionaPath.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelezionaPath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelezionaPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelezionaPath.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelezionaPath.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelezionaPath.Location = New System.Drawing.Point(451, 53)
        Me.btnSelezionaPath.Name = "btnSelezionaPath"
        Me.btnSelezionaPath.Size = New System.Drawing.Size(30, 30)
        Me.btnSelezionaPath.TabIndex = 558
        Me.btnSelezionaPath.TabStop = False
        Me.btnSelezionaPath.UseVisualStyleBackColor = False
        '
        'lblInfoPathSalvataggio
        '
        Me.lblInfoPathSalvataggio.AutoSize = True
        Me.lblInfoPathSalvataggio.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoPathSalvataggio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoPathSalvataggio.Location = New System.Drawing.Point(6, 30)
        Me.lblInfoPathSalvataggio.Name = "lblInfoPathSalvataggio"
        Me.lblInfoPathSalvataggio.Size = New System.Drawing.Size(264, 13)
        Me.lblInfoPathSalvataggio.TabIndex = 559
        Me.lblInfoPathSalvataggio.Text = "Imposta il percorso della cartella dove salvare i file"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnConferma)
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Location = New System.Drawing.Point(6, 447)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(502, 41)
        Me.Panel2.TabIndex = 758
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(336, 5)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(81, 30)
        Me.btnConferma.TabIndex = 7
        Me.btnConferma.Text = "Scegli"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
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
        Me.btnClose.Location = New System.Drawing.Point(417, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(81, 30)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Esci"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'chkMostraSerialeEScadenza
        '
        Me.chkMostraSerialeEScadenza.AutoSize = True
        Me.chkMostraSerialeEScadenza.BackColor = System.Drawing.Color.Transparent
        Me.chkMostraSerialeEScadenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMostraSerialeEScadenza.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMostraSerialeEScadenza.Location = New System.Drawing.Point(6, 160)
        Me.chkMostraSerialeEScadenza.Name = "chkMostraSerialeEScadenza"
        Me.chkMostraSerialeEScadenza.Size = New System.Drawing.Size(279, 17)
        Me.chkMostraSerialeEScadenza.TabIndex = 685
        Me.chkMostraSerialeEScadenza.Text = "Dettagli Articolo: Mostra Num. Seriale e Scadenza"
        Me.chkMostraSerialeEScadenza.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkMostraSerialeEScadenza.UseVisualStyleBackColor = False
        '
        'chkMostraTaglieEColori
        '
        Me.chkMostraTaglieEColori.AutoSize = True
        Me.chkMostraTaglieEColori.BackColor = System.Drawing.Color.Transparent
        Me.chkMostraTaglieEColori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMostraTaglieEColori.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMostraTaglieEColori.Location = New System.Drawing.Point(6, 187)
        Me.chkMostraTaglieEColori.Name = "chkMostraTaglieEColori"
        Me.chkMostraTaglieEColori.Size = New System.Drawing.Size(269, 17)
        Me.chkMostraTaglieEColori.TabIndex = 686
        Me.chkMostraTaglieEColori.Text = "Dettagli Articolo: Mostra Varianti Taglia e Colori"
        Me.chkMostraTaglieEColori.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkMostraTaglieEColori.UseVisualStyleBackColor = False
        '
        'ImpostazioniFatturaPA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(514, 492)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImpostazioniFatturaPA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impostazioni Fattura PA"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents opzInLiquidazione As CheckBox
    Friend WithEvents opzSocioUnico As CheckBox
    Friend WithEvents Label35 As Label
    Friend WithEvents txtCapSociale__Cedente As TextBox
    Friend WithEvents txtDescRegimeFiscale As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtCodRegFIscale As TextBox
    Friend WithEvents btnApriRegFisc As Button
    Friend WithEvents Label34 As Label
    Friend WithEvents txtNumRea__Cedente As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtProvUfficioREA As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txtPercorsoFile As TextBox
    Friend WithEvents btnSelezionaPath As Button
    Friend WithEvents lblInfoPathSalvataggio As Label
    Friend WithEvents lnkPathPredefinito As LinkLabel
    Friend WithEvents Label3 As Label
    Friend WithEvents txtCodFIscaleAzienda As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtPivaAzienda As TextBox
    Friend WithEvents Label143 As Label
    Friend WithEvents txtCodNazione As TextBox
    Friend WithEvents btnNazioneD2 As Button
    Friend WithEvents txtNazione As TextBox
    Friend WithEvents Label144 As Label
    Friend WithEvents chkFIleOttimizzato As CheckBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnConferma As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents chkMostraSerialeEScadenza As CheckBox
    Friend WithEvents chkMostraTaglieEColori As CheckBox
End Class
