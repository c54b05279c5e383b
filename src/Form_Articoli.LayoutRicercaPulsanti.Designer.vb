Partial Class Form_Articoli
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Nonmodificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim ahu As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ahv As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ahw As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ahx As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ahy As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ahz As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aia As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aib As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aic As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aid As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aie As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aif As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aig As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aih As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aii As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aij As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aik As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ail As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aim As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ain As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aio As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aip As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aiq As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim air As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ais As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ait As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aiu As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aiv As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aiw As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aix As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aiy As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aiz As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aja As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajb As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajc As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajd As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aje As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajf As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajg As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajh As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim aji As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajj As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajk As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajl As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajm As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajn As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajo As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajp As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajq As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajr As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ajs As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtPosRec.Location = New System.Drawing.Point(379, 3)
        Me.txtPosRec.Name = "txtPosRec"
        Me.txtPosRec.ReadOnly = True
        Me.txtPosRec.Size = New System.Drawing.Size(98, 22)
        Me.txtPosRec.TabIndex = 733
        Me.txtPosRec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRicercaPer
        '
        Me.lblRicercaPer.AutoSize = True
        Me.lblRicercaPer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRicercaPer.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic)
        Me.lblRicercaPer.ForeColor = System.Drawing.Color.White
        Me.lblRicercaPer.Location = New System.Drawing.Point(17, 32)
        Me.lblRicercaPer.Name = "lblRicercaPer"
        Me.lblRicercaPer.Size = New System.Drawing.Size(90, 17)
        Me.lblRicercaPer.TabIndex = 2
        Me.lblRicercaPer.Text = "Ricerca Per  ▼"
        Me.ToolTip1.SetToolTip(Me.lblRicercaPer, "Selezionare i criteri di ricerca")
        '
        'PanRicerca
        '
        Me.PanRicerca.Location = New System.Drawing.Point(13, 38)
        Me.PanRicerca.Name = "PanRicerca"
        Me.PanRicerca.Size = New System.Drawing.Size(92, 10)
        Me.PanRicerca.TabIndex = 1
        '
        'lblRicerca
        '
        Me.lblRicerca.AutoSize = True
        Me.lblRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblRicerca.ForeColor = System.Drawing.Color.White
        Me.lblRicerca.Location = New System.Drawing.Point(111, 8)
        Me.lblRicerca.Name = "lblRicerca"
        Me.lblRicerca.Size = New System.Drawing.Size(80, 13)
        Me.lblRicerca.TabIndex = 0
        Me.lblRicerca.Text = "Codice Articolo"
        '
        'dteDataOdierna
        '
        Me.dteDataOdierna.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic)
        Me.dteDataOdierna.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataOdierna.Location = New System.Drawing.Point(963, 9)
        Me.dteDataOdierna.Name = "dteDataOdierna"
        Me.dteDataOdierna.Size = New System.Drawing.Size(90, 22)
        Me.dteDataOdierna.TabIndex = 0
        '
        'lblNumArt
        '
        Me.lblNumArt.BackColor = System.Drawing.Color.Azure
        Me.lblNumArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumArt.Location = New System.Drawing.Point(857, 11)
        Me.lblNumArt.Name = "lblNumArt"
        Me.lblNumArt.Size = New System.Drawing.Size(100, 19)
        Me.lblNumArt.TabIndex = 0
        Me.lblNumArt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSelArticoli
        '
        Me.btnSelArticoli.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelArticoli.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelArticoli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelArticoli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelArticoli.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelArticoli.Location = New System.Drawing.Point(623, 22)
        Me.btnSelArticoli.Name = "btnSelArticoli"
        Me.btnSelArticoli.Size = New System.Drawing.Size(30, 30)
        Me.btnSelArticoli.TabIndex = 0
        Me.btnSelArticoli.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic)
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(792, 14)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(65, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "N° Articoli : "
        '
        'txtRicerca
        '
        Me.txtRicerca.BackColor = System.Drawing.SystemColors.Control
        Me.txtRicerca.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRicerca.Location = New System.Drawing.Point(111, 27)
        Me.txtRicerca.Name = "txtRicerca"
        Me.txtRicerca.ReadOnly = True
        Me.txtRicerca.Size = New System.Drawing.Size(510, 25)
        Me.txtRicerca.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'ContextMenuRicerca
        '
        Me.ContextMenuRicerca.BackColor = System.Drawing.SystemColors.Info
        Me.ContextMenuRicerca.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCodArt, Me.MnuDescrizione, Me.MnuBarcode})
        Me.ContextMenuRicerca.Name = "ContextMenuVisColonne"
        Me.ContextMenuRicerca.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuRicerca.Size = New System.Drawing.Size(157, 70)
        '
        'MnuCodArt
        '
        Me.MnuCodArt.Checked = True
        Me.MnuCodArt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnuCodArt.Name = "MnuCodArt"
        Me.MnuCodArt.Size = New System.Drawing.Size(156, 22)
        Me.MnuCodArt.Text = "Codice Articolo"
        '
        'MnuDescrizione
        '
        Me.MnuDescrizione.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MnuDescrizione.Name = "MnuDescrizione"
        Me.MnuDescrizione.Size = New System.Drawing.Size(156, 22)
        Me.MnuDescrizione.Text = "Descrizione"
        '
        'MnuBarcode
        '
        Me.MnuBarcode.Name = "MnuBarcode"
        Me.MnuBarcode.Size = New System.Drawing.Size(156, 22)
        Me.MnuBarcode.Text = "Cod. Barre"
        '
        'panelPulsanti
        '
        Me.panelPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panelPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelPulsanti.Controls.Add(Me.Button1)
        Me.panelPulsanti.Controls.Add(Me.btnHelp)
        Me.panelPulsanti.Controls.Add(Me.btnCreaBarcode)
        Me.panelPulsanti.Controls.Add(Me.btnChiudi)
        Me.panelPulsanti.Controls.Add(Me.btnRegArt)
        Me.panelPulsanti.Controls.Add(Me.btnCopiaInArchivi)
        Me.panelPulsanti.Controls.Add(Me.btnElimina)
        Me.panelPulsanti.Controls.Add(Me.MnuInseriscieDuplica)
        Me.panelPulsanti.Controls.Add(Me.btnNuovoArt)
        Me.panelPulsanti.Location = New System.Drawing.Point(6, 653)
        Me.panelPulsanti.Name = "panelPulsanti"
        Me.panelPulsanti.Size = New System.Drawing.Size(1075, 44)
        Me.panelPulsanti.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(111, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(131, 23)
        Me.Button1.TabIndex = 897
        Me.Button1.Text = "Test arrotondamento"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.Color.GhostWhite
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ForeColor = System.Drawing.Color.Black
        Me.btnHelp.Image = My.Resources.Resources.w10_user_manual_32px
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.Location = New System.Drawing.Point(6, 0)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(77, 40)
        Me.btnHelp.TabIndex = 896
        Me.btnHelp.Text = "Help"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHelp.UseVisualStyleBackColor = False
        Me.btnHelp.Visible = False
        '
        'btnCreaBarcode
        '
        Me.btnCreaBarcode.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCreaBarcode.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCreaBarcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCreaBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCreaBarcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCreaBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreaBarcode.ForeColor = System.Drawing.Color.Black
        Me.btnCreaBarcode.Image = My.Resources.Resources.w10_barcode_32px
        Me.btnCreaBarcode.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCreaBarcode.Location = New System.Drawing.Point(713, 1)
        Me.btnCreaBarcode.Name = "btnCreaBarcode"
        Me.btnCreaBarcode.Size = New System.Drawing.Size(110, 40)
        Me.btnCreaBarcode.TabIndex = 5
        Me.btnCreaBarcode.Text = "Crea " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Barcode"
        Me.btnCreaBarcode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCreaBarcode.UseVisualStyleBackColor = False
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnChiudi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnChiudi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChiudi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.ForeColor = System.Drawing.Color.Black
        Me.btnChiudi.Image = My.Resources.Resources.win10_exit_32px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(933, 1)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(110, 40)
        Me.btnChiudi.TabIndex = 8
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'btnRegArt
        '
        Me.btnRegArt.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnRegArt.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRegArt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRegArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegArt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegArt.ForeColor = System.Drawing.Color.Black
        Me.btnRegArt.Image = My.Resources.Resources.w10_save_close_32px
        Me.btnRegArt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRegArt.Location = New System.Drawing.Point(383, 1)
        Me.btnRegArt.Name = "btnRegArt"
        Me.btnRegArt.Size = New System.Drawing.Size(110, 40)
        Me.btnRegArt.TabIndex = 1
        Me.btnRegArt.Text = "Salva"
        Me.btnRegArt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRegArt.UseVisualStyleBackColor = False
        '
        'btnCopiaInArchivi
        '
        Me.btnCopiaInArchivi.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCopiaInArchivi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCopiaInArchivi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCopiaInArchivi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopiaInArchivi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopiaInArchivi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopiaInArchivi.ForeColor = System.Drawing.Color.Black
        Me.btnCopiaInArchivi.Image = My.Resources.Resources.w10_database_daily_export_32px
        Me.btnCopiaInArchivi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopiaInArchivi.Location = New System.Drawing.Point(823, 1)
        Me.btnCopiaInArchivi.Name = "btnCopiaInArchivi"
        Me.btnCopiaInArchivi.Size = New System.Drawing.Size(110, 40)
        Me.btnCopiaInArchivi.TabIndex = 6
        Me.btnCopiaInArchivi.Text = "Copia in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Archivi"
        Me.btnCopiaInArchivi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCopiaInArchivi.UseVisualStyleBackColor = False
        '
        'btnElimina
        '
        Me.btnElimina.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElimina.ForeColor = System.Drawing.Color.Black
        Me.btnElimina.Image = My.Resources.Resources.w10_trash_32px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(603, 1)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(110, 40)
        Me.btnElimina.TabIndex = 3
        Me.btnElimina.Text = "Elimina"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'MnuInseriscieDuplica
        '
        Me.MnuInseriscieDuplica.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MnuInseriscieDuplica.BackColor = System.Drawing.Color.GhostWhite
        Me.MnuInseriscieDuplica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MnuInseriscieDuplica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MnuInseriscieDuplica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuInseriscieDuplica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MnuInseriscieDuplica.ForeColor = System.Drawing.Color.Black
        Me.MnuInseriscieDuplica.Image = My.Resources.Resources.w10_duplicate_32px
        Me.MnuInseriscieDuplica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MnuInseriscieDuplica.Location = New System.Drawing.Point(493, 1)
        Me.MnuInseriscieDuplica.Name = "MnuInseriscieDuplica"
        Me.MnuInseriscieDuplica.Size = New System.Drawing.Size(110, 40)
        Me.MnuInseriscieDuplica.TabIndex = 2
        Me.MnuInseriscieDuplica.Text = "Inserisci" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e Duplica"
        Me.MnuInseriscieDuplica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MnuInseriscieDuplica.UseVisualStyleBackColor = False
        '
        'btnNuovoArt
        '
        Me.btnNuovoArt.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNuovoArt.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovoArt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovoArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovoArt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovoArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovoArt.ForeColor = System.Drawing.Color.Black
        Me.btnNuovoArt.Image = My.Resources.Resources.w10_add_32px
        Me.btnNuovoArt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovoArt.Location = New System.Drawing.Point(273, 1)
        Me.btnNuovoArt.Name = "btnNuovoArt"
        Me.btnNuovoArt.Size = New System.Drawing.Size(110, 40)
        Me.btnNuovoArt.TabIndex = 0
        Me.btnNuovoArt.Text = "Nuovo"
        Me.btnNuovoArt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovoArt.UseVisualStyleBackColor = False
        '
        'ContextMenuStampaEtichette
        '
        Me.ContextMenuStampaEtichette.BackColor = System.Drawing.SystemColors.Info
        Me.ContextMenuStampaEtichette.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStampA4, Me.MnuStampPerEtichette})
        Me.ContextMenuStampaEtichette.Name = "ContextMenuAnteprima"
        Me.ContextMenuStampaEtichette.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStampaEtichette.Size = New System.Drawing.Size(201, 48)
        '
        'MnuStampA4
        '
        Me.MnuStampA4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MnuStampA4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MnuStampA4.ForeColor = System.Drawing.Color.Navy
        Me.MnuStampA4.Name = "MnuStampA4"
        Me.MnuStampA4.Size = New System.Drawing.Size(200, 22)
        Me.MnuStampA4.Text = "Stampante A4"
        '
        'MnuStampPerEtichette
        '
        Me.MnuStampPerEtichette.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MnuStampPerEtichette.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MnuStampPerEtichette.ForeColor = System.Drawing.Color.Navy
        Me.MnuStampPerEtichette.Name = "MnuStampPerEtichette"
        Me.MnuStampPerEtichette.Size = New System.Drawing.Size(200, 22)
        Me.MnuStampPerEtichette.Text = "Stampante per etichette"
        '
        'TimerVerAttributiInseriti
        '
        Me.TimerVerAttributiInseriti.Interval = 1500
        '
        'cmbUM
        '
        Me.cmbUM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbUM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbUM.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUM.FormattingEnabled = True
        Me.cmbUM.Location = New System.Drawing.Point(333, 22)
        Me.cmbUM.MaxLength = 10
        Me.cmbUM.Name = "cmbUM"
        Me.cmbUM.Size = New System.Drawing.Size(69, 21)
        Me.cmbUM.TabIndex = 1
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Visualizza (*)"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.edita_InRiga
        Me.DataGridViewImageColumn1.MinimumWidth = 68
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Width = 68
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.HeaderText = "Visualizza (*)"
        Me.DataGridViewImageColumn2.Image = My.Resources.Resources.edita_InRiga
        Me.DataGridViewImageColumn2.MinimumWidth = 70
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.ReadOnly = True
        Me.DataGridViewImageColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Categoria"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Categoria"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 30
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CodiceArticolo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "CodiceArticolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Categoria"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Categoria"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Descrizione"
        ahu.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        ahu.Format = "N0"
        ahu.NullValue = "0"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = ahu
        Me.DataGridViewTextBoxColumn4.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "IDMovArticoli"
        Me.DataGridViewTextBoxColumn5.HeaderText = "IDMovArticoli"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn7.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "IDcategorie"
        Me.DataGridViewTextBoxColumn8.HeaderText = "IDcategorie"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "DataOperazione"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Data Operazione"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 70
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Categoria"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Categoria"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 60
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "RagSociale_DescNominativo"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Fornitore"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 190
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "PrezzoUnitario"
        ahv.Format = "N2"
        ahv.NullValue = "0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = ahv
        Me.DataGridViewTextBoxColumn12.HeaderText = "Prz Acquisto non scontato (Iva.escl.)"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 120
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Sconto1"
        ahw.Format = "N1"
        ahw.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = ahw
        Me.DataGridViewTextBoxColumn13.HeaderText = "Sconto 1"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 60
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Sconto2"
        ahx.Format = "N1"
        ahx.NullValue = "0"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = ahx
        Me.DataGridViewTextBoxColumn14.HeaderText = "Sconto 2"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 60
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Sconto3"
        ahy.Format = "N1"
        ahy.NullValue = "0"
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = ahy
        Me.DataGridViewTextBoxColumn15.HeaderText = "Sconto 3"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 60
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Sconto4"
        ahz.Format = "N1"
        ahz.NullValue = "0"
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = ahz
        Me.DataGridViewTextBoxColumn16.HeaderText = "Sconto 4"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 60
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Sconto5"
        aia.Format = "N1"
        aia.NullValue = "0"
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = aia
        Me.DataGridViewTextBoxColumn17.HeaderText = "Sconto 5"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 60
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "PrezzoUnitarioScontato"
        aib.Format = "N2"
        aib.NullValue = "0"
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = aib
        Me.DataGridViewTextBoxColumn18.HeaderText = "Prz Acquisto Scontato (Iva.escl.)"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Caricato"
        aic.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = aic
        Me.DataGridViewTextBoxColumn19.HeaderText = "Qtà Acquistata"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 70
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Scaricato"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Scaricato"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "IDMagazzino"
        Me.DataGridViewTextBoxColumn21.HeaderText = "IDMagazzino"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn22.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "IDTipoDocumento"
        Me.DataGridViewTextBoxColumn23.HeaderText = "IntTipoDocumento"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "ID"
        aid.NullValue = "0"
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = aid
        Me.DataGridViewTextBoxColumn24.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 40
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Descrizione"
        aie.BackColor = System.Drawing.Color.GhostWhite
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = aie
        Me.DataGridViewTextBoxColumn25.HeaderText = "Nome Listino"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "IDArticolo"
        aif.BackColor = System.Drawing.Color.GhostWhite
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = aif
        Me.DataGridViewTextBoxColumn26.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Prezzo"
        aig.BackColor = System.Drawing.SystemColors.InactiveBorder
        aig.Format = "N4"
        aig.NullValue = "0.0000"
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = aig
        Me.DataGridViewTextBoxColumn27.HeaderText = "Prezzo"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 60
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Prezzo"
        aih.BackColor = System.Drawing.SystemColors.ControlLight
        aih.Format = "N2"
        aih.NullValue = "0.00"
        aih.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = aih
        Me.DataGridViewTextBoxColumn28.HeaderText = "Prz. Iva Esclusa"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Visible = False
        Me.DataGridViewTextBoxColumn28.Width = 60
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "PrezzoIvato"
        aii.BackColor = System.Drawing.SystemColors.ControlLight
        aii.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        aii.Format = "N2"
        aii.NullValue = "0.00"
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = aii
        Me.DataGridViewTextBoxColumn29.HeaderText = "Prz. Iva Inclusa"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "percRicarico"
        aij.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        aij.BackColor = System.Drawing.SystemColors.ControlLight
        aij.Format = "N2"
        aij.NullValue = "0"
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = aij
        Me.DataGridViewTextBoxColumn30.HeaderText = "% Ricarico"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "ImportoFisso"
        aik.BackColor = System.Drawing.Color.GhostWhite
        aik.Format = "N2"
        aik.NullValue = "0"
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = aik
        Me.DataGridViewTextBoxColumn31.HeaderText = "Ric. Importo Fisso Iva Escl."
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "sconto1"
        ail.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        ail.BackColor = System.Drawing.SystemColors.ControlLight
        ail.Format = "N0"
        ail.NullValue = "0"
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = ail
        Me.DataGridViewTextBoxColumn32.HeaderText = "% Sconto"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 60
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "sconto2"
        aim.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        aim.BackColor = System.Drawing.Color.GhostWhite
        aim.Format = "N1"
        aim.NullValue = "0"
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = aim
        Me.DataGridViewTextBoxColumn33.HeaderText = "sc.2"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn33.Visible = False
        Me.DataGridViewTextBoxColumn33.Width = 50
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "sconto3"
        ain.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        ain.BackColor = System.Drawing.Color.GhostWhite
        ain.Format = "N1"
        ain.NullValue = "0"
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = ain
        Me.DataGridViewTextBoxColumn34.HeaderText = "sc.3"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn34.Width = 50
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "IDPrzBase"
        aio.BackColor = System.Drawing.Color.GhostWhite
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = aio
        Me.DataGridViewTextBoxColumn35.HeaderText = "ID Prz Base"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 50
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "IDListino"
        aip.BackColor = System.Drawing.Color.GhostWhite
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = aip
        Me.DataGridViewTextBoxColumn36.HeaderText = "IDListino"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn36.Visible = False
        Me.DataGridViewTextBoxColumn36.Width = 50
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "IDCodiceIva"
        aiq.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = aiq
        Me.DataGridViewTextBoxColumn37.HeaderText = "ID CodIva"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.Visible = False
        Me.DataGridViewTextBoxColumn37.Width = 65
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "IDMovArticoli"
        air.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = air
        Me.DataGridViewTextBoxColumn38.HeaderText = "IDMovArticoli"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Visible = False
        Me.DataGridViewTextBoxColumn38.Width = 65
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn39.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Visible = False
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "DataOperazione"
        ais.Format = "d"
        ais.NullValue = Nothing
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = ais
        Me.DataGridViewTextBoxColumn40.HeaderText = "Data Operazione"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Visible = False
        Me.DataGridViewTextBoxColumn40.Width = 80
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "IDcategorie"
        ait.Format = "d"
        ait.NullValue = Nothing
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = ait
        Me.DataGridViewTextBoxColumn41.HeaderText = "IDcategorie"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Visible = False
        Me.DataGridViewTextBoxColumn41.Width = 80
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "categoria"
        Me.DataGridViewTextBoxColumn42.HeaderText = "Categoria"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Visible = False
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "CodiceArticolo"
        Me.DataGridViewTextBoxColumn43.HeaderText = "Cod.Articolo"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Visible = False
        Me.DataGridViewTextBoxColumn43.Width = 80
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn44.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Visible = False
        Me.DataGridViewTextBoxColumn44.Width = 180
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "Scaricato"
        aiu.Format = "N2"
        aiu.NullValue = "0"
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = aiu
        Me.DataGridViewTextBoxColumn45.HeaderText = "Qtà Venduta"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Visible = False
        Me.DataGridViewTextBoxColumn45.Width = 60
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "Caricato"
        aiv.Format = "N2"
        aiv.NullValue = "0"
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = aiv
        Me.DataGridViewTextBoxColumn46.HeaderText = "Qtà Acquistata"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Visible = False
        Me.DataGridViewTextBoxColumn46.Width = 60
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "IDAnagrafica"
        aiw.Format = "N2"
        aiw.NullValue = "0"
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle = aiw
        Me.DataGridViewTextBoxColumn47.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Visible = False
        Me.DataGridViewTextBoxColumn47.Width = 60
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "PrezzoUnitario"
        aix.Format = "N2"
        aix.NullValue = "0"
        Me.DataGridViewTextBoxColumn48.DefaultCellStyle = aix
        Me.DataGridViewTextBoxColumn48.HeaderText = "Prezzo"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Visible = False
        Me.DataGridViewTextBoxColumn48.Width = 60
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "IDRegistro"
        aiy.Format = "N2"
        aiy.NullValue = "0"
        Me.DataGridViewTextBoxColumn49.DefaultCellStyle = aiy
        Me.DataGridViewTextBoxColumn49.HeaderText = "IDRegistro"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Visible = False
        Me.DataGridViewTextBoxColumn49.Width = 60
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "AliqIva"
        aiz.Format = "N2"
        aiz.NullValue = "0"
        Me.DataGridViewTextBoxColumn50.DefaultCellStyle = aiz
        Me.DataGridViewTextBoxColumn50.HeaderText = "Aliq.Iva"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Width = 50
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "RagSociale_DescNominativo"
        aja.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle = aja
        Me.DataGridViewTextBoxColumn51.HeaderText = "Rag.Sociale/Nominativo"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Width = 150
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.DataPropertyName = "(Causale"
        ajb.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn52.DefaultCellStyle = ajb
        Me.DataGridViewTextBoxColumn52.HeaderText = "Causale"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        Me.DataGridViewTextBoxColumn52.Visible = False
        Me.DataGridViewTextBoxColumn52.Width = 60
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.DataPropertyName = "AnnoDocumento"
        ajc.Format = "N2"
        ajc.NullValue = "0"
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle = ajc
        Me.DataGridViewTextBoxColumn53.HeaderText = "Anno"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Visible = False
        Me.DataGridViewTextBoxColumn53.Width = 50
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.DataPropertyName = "IDDocumento"
        ajd.Format = "N0"
        ajd.NullValue = "0"
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle = ajd
        Me.DataGridViewTextBoxColumn54.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Visible = False
        Me.DataGridViewTextBoxColumn54.Width = 150
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.DataPropertyName = "IDTipoDoc"
        aje.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn55.DefaultCellStyle = aje
        Me.DataGridViewTextBoxColumn55.HeaderText = "IDTipoDoc"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.Visible = False
        Me.DataGridViewTextBoxColumn55.Width = 150
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.DataPropertyName = "IDMagazzino"
        ajf.Format = "N2"
        ajf.NullValue = "0"
        Me.DataGridViewTextBoxColumn56.DefaultCellStyle = ajf
        Me.DataGridViewTextBoxColumn56.HeaderText = "IDMagazzino"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        Me.DataGridViewTextBoxColumn56.Visible = False
        Me.DataGridViewTextBoxColumn56.Width = 50
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.DataPropertyName = "IDArtAssemblato"
        ajg.Format = "N0"
        ajg.NullValue = "0"
        Me.DataGridViewTextBoxColumn57.DefaultCellStyle = ajg
        Me.DataGridViewTextBoxColumn57.HeaderText = "IDArtAssemblato"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.Visible = False
        Me.DataGridViewTextBoxColumn57.Width = 300
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.DataPropertyName = "IDUtente"
        ajh.Format = "N0"
        ajh.NullValue = "0"
        Me.DataGridViewTextBoxColumn58.DefaultCellStyle = ajh
        Me.DataGridViewTextBoxColumn58.HeaderText = "IDUtente"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        Me.DataGridViewTextBoxColumn58.Visible = False
        Me.DataGridViewTextBoxColumn58.Width = 260
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.DataPropertyName = "IDAliqIva"
        Me.DataGridViewTextBoxColumn59.HeaderText = "IDAliqIva"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        Me.DataGridViewTextBoxColumn59.Visible = False
        Me.DataGridViewTextBoxColumn59.Width = 260
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.DataPropertyName = "IDArtAssemblato"
        aji.Format = "N1"
        aji.NullValue = "0"
        Me.DataGridViewTextBoxColumn60.DefaultCellStyle = aji
        Me.DataGridViewTextBoxColumn60.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        Me.DataGridViewTextBoxColumn60.Visible = False
        Me.DataGridViewTextBoxColumn60.Width = 40
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.DataPropertyName = "IDUtente"
        ajj.Format = "N0"
        ajj.NullValue = "0"
        Me.DataGridViewTextBoxColumn61.DefaultCellStyle = ajj
        Me.DataGridViewTextBoxColumn61.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        Me.DataGridViewTextBoxColumn61.Visible = False
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.DataPropertyName = "IDAliqIva"
        Me.DataGridViewTextBoxColumn62.HeaderText = "IDArtProd"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        Me.DataGridViewTextBoxColumn62.Visible = False
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.DataPropertyName = "IDAliqIva"
        ajk.Format = "N1"
        ajk.NullValue = "0"
        Me.DataGridViewTextBoxColumn63.DefaultCellStyle = ajk
        Me.DataGridViewTextBoxColumn63.HeaderText = "CodArticolo"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        Me.DataGridViewTextBoxColumn63.Visible = False
        Me.DataGridViewTextBoxColumn63.Width = 80
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.DataPropertyName = "IDUtente"
        ajl.Format = "N1"
        ajl.NullValue = "0"
        Me.DataGridViewTextBoxColumn64.DefaultCellStyle = ajl
        Me.DataGridViewTextBoxColumn64.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        Me.DataGridViewTextBoxColumn64.Visible = False
        Me.DataGridViewTextBoxColumn64.Width = 300
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.DataPropertyName = "IDAliqIva"
        ajm.Format = "N2"
        ajm.NullValue = "0"
        Me.DataGridViewTextBoxColumn65.DefaultCellStyle = ajm
        Me.DataGridViewTextBoxColumn65.HeaderText = "Qtà  per prod,"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        Me.DataGridViewTextBoxColumn65.Visible = False
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.DataPropertyName = "IDAliqIva"
        ajn.Format = "N3"
        ajn.NullValue = "0"
        Me.DataGridViewTextBoxColumn66.DefaultCellStyle = ajn
        Me.DataGridViewTextBoxColumn66.HeaderText = "Prz. Iva escl."
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        Me.DataGridViewTextBoxColumn66.Visible = False
        Me.DataGridViewTextBoxColumn66.Width = 80
        '
        'DataGridViewTextBoxColumn67
        '
        ajo.Format = "N3"
        ajo.NullValue = "0"
        Me.DataGridViewTextBoxColumn67.DefaultCellStyle = ajo
        Me.DataGridViewTextBoxColumn67.HeaderText = "Prz. Ivato"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        Me.DataGridViewTextBoxColumn67.Visible = False
        Me.DataGridViewTextBoxColumn67.Width = 110
        '
        'DataGridViewTextBoxColumn68
        '
        ajp.Format = "N2"
        ajp.NullValue = "0"
        Me.DataGridViewTextBoxColumn68.DefaultCellStyle = ajp
        Me.DataGridViewTextBoxColumn68.HeaderText = "IDCodiceIva"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        Me.DataGridViewTextBoxColumn68.Visible = False
        Me.DataGridViewTextBoxColumn68.Width = 300
        '
        'DataGridViewTextBoxColumn69
        '
        ajq.NullValue = "0"
        Me.DataGridViewTextBoxColumn69.DefaultCellStyle = ajq
        Me.DataGridViewTextBoxColumn69.HeaderText = "IDTipoConto"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        Me.DataGridViewTextBoxColumn69.Visible = False
        Me.DataGridViewTextBoxColumn69.Width = 120
        '
        'DataGridViewTextBoxColumn70
        '
        ajr.Format = "N1"
        ajr.NullValue = "0"
        Me.DataGridViewTextBoxColumn70.DefaultCellStyle = ajr
        Me.DataGridViewTextBoxColumn70.HeaderText = "Qta Disp."
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        Me.DataGridViewTextBoxColumn70.Visible = False
        Me.DataGridViewTextBoxColumn70.Width = 60
        '
        'DataGridViewTextBoxColumn71
        '
        ajs.Format = "N1"
        ajs.NullValue = "0"
        Me.DataGridViewTextBoxColumn71.DefaultCellStyle = ajs
        Me.DataGridViewTextBoxColumn71.HeaderText = "Qtà da Ordinare"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        Me.DataGridViewTextBoxColumn71.Visible = False
        Me.DataGridViewTextBoxColumn71.Width = 60

    End Sub

End Class
