Partial Class Form_Articoli
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Articoli))
        Me.Panel20.Location = New System.Drawing.Point(471, 380)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(267, 163)
        Me.Panel20.TabIndex = 1015
        '
        'btnDelImage
        '
        Me.btnDelImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelImage.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDelImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelImage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelImage.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelImage.ForeColor = System.Drawing.Color.Black
        Me.btnDelImage.Image = My.Resources.Resources.w10_del_logo_waste_16px2
        Me.btnDelImage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelImage.Location = New System.Drawing.Point(143, 130)
        Me.btnDelImage.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnDelImage.Name = "btnDelImage"
        Me.btnDelImage.Size = New System.Drawing.Size(75, 26)
        Me.btnDelImage.TabIndex = 0
        Me.btnDelImage.TabStop = False
        Me.btnDelImage.Text = "Elimina"
        Me.btnDelImage.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnDelImage.UseVisualStyleBackColor = False
        '
        'pbFotoArt
        '
        Me.pbFotoArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbFotoArt.BackColor = System.Drawing.Color.White
        Me.pbFotoArt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbFotoArt.Location = New System.Drawing.Point(46, 11)
        Me.pbFotoArt.Name = "pbFotoArt"
        Me.pbFotoArt.Size = New System.Drawing.Size(172, 116)
        Me.pbFotoArt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbFotoArt.TabIndex = 0
        Me.pbFotoArt.TabStop = False
        '
        'btnInsFotoCover
        '
        Me.btnInsFotoCover.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnInsFotoCover.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsFotoCover.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsFotoCover.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsFotoCover.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsFotoCover.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsFotoCover.ForeColor = System.Drawing.Color.Black
        Me.btnInsFotoCover.Image = My.Resources.Resources.w10_logo_add_16px2
        Me.btnInsFotoCover.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsFotoCover.Location = New System.Drawing.Point(46, 130)
        Me.btnInsFotoCover.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnInsFotoCover.Name = "btnInsFotoCover"
        Me.btnInsFotoCover.Size = New System.Drawing.Size(95, 26)
        Me.btnInsFotoCover.TabIndex = 0
        Me.btnInsFotoCover.TabStop = False
        Me.btnInsFotoCover.Text = "Allega Foto"
        Me.btnInsFotoCover.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnInsFotoCover.UseVisualStyleBackColor = False
        '
        'txtPrzAcq4Dec
        '
        Me.txtPrzAcq4Dec.AcceptsReturn = True
        Me.txtPrzAcq4Dec.AcceptsTab = True
        Me.txtPrzAcq4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzAcq4Dec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtPrzAcq4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzAcq4Dec.Location = New System.Drawing.Point(224, 82)
        Me.txtPrzAcq4Dec.Name = "txtPrzAcq4Dec"
        Me.txtPrzAcq4Dec.Size = New System.Drawing.Size(36, 22)
        Me.txtPrzAcq4Dec.TabIndex = 0
        Me.txtPrzAcq4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrzAcq4Dec.Visible = False
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.panConversioneScaricoMagazzino)
        Me.Panel15.Controls.Add(Me.BtnFormati)
        Me.Panel15.Controls.Add(Me.txtDiametro)
        Me.Panel15.Controls.Add(Me.pan_qtaXColli)
        Me.Panel15.Controls.Add(Me.lblDiametro)
        Me.Panel15.Controls.Add(Me.pan_gestminFatt)
        Me.Panel15.Controls.Add(Me.cmbUmPeso)
        Me.Panel15.Controls.Add(Me.txtAltezza)
        Me.Panel15.Controls.Add(Me.Label4)
        Me.Panel15.Controls.Add(Me.Label77)
        Me.Panel15.Controls.Add(Me.btnViewUM)
        Me.Panel15.Controls.Add(Me.Label124)
        Me.Panel15.Controls.Add(Me.Label128)
        Me.Panel15.Controls.Add(Me.txtPeso)
        Me.Panel15.Controls.Add(Me.cmbUmDimensione)
        Me.Panel15.Controls.Add(Me.txtLunghezza)
        Me.Panel15.Controls.Add(Me.txtProfondità)
        Me.Panel15.Controls.Add(Me.btnViewUM2)
        Me.Panel15.Controls.Add(Me.Label76)
        Me.Panel15.Controls.Add(Me.Label127)
        Me.Panel15.Location = New System.Drawing.Point(5, 409)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(460, 232)
        Me.Panel15.TabIndex = 1014
        '
        'panConversioneScaricoMagazzino
        '
        Me.panConversioneScaricoMagazzino.BackColor = System.Drawing.SystemColors.Control
        Me.panConversioneScaricoMagazzino.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panConversioneScaricoMagazzino.Controls.Add(Me.chkScaricoMagazzinoConConversioneUM)
        Me.panConversioneScaricoMagazzino.Controls.Add(Me.lblPesoUnitarioGrammi)
        Me.panConversioneScaricoMagazzino.Controls.Add(Me.txtPesoUnitarioGrammi)
        Me.panConversioneScaricoMagazzino.Controls.Add(Me.lblFattoreConversioneScarico)
        Me.panConversioneScaricoMagazzino.Controls.Add(Me.txtFattoreConversioneScarico)
        Me.panConversioneScaricoMagazzino.Controls.Add(Me.lblAnteprimaConversioneScarico)
        Me.panConversioneScaricoMagazzino.Location = New System.Drawing.Point(5, 119)
        Me.panConversioneScaricoMagazzino.Name = "panConversioneScaricoMagazzino"
        Me.panConversioneScaricoMagazzino.Size = New System.Drawing.Size(449, 94)
        Me.panConversioneScaricoMagazzino.TabIndex = 1024
        '
        'chkScaricoMagazzinoConConversioneUM
        '
        Me.chkScaricoMagazzinoConConversioneUM.AutoSize = True
        Me.chkScaricoMagazzinoConConversioneUM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkScaricoMagazzinoConConversioneUM.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkScaricoMagazzinoConConversioneUM.Location = New System.Drawing.Point(6, 1)
        Me.chkScaricoMagazzinoConConversioneUM.Name = "chkScaricoMagazzinoConConversioneUM"
        Me.chkScaricoMagazzinoConConversioneUM.Size = New System.Drawing.Size(239, 17)
        Me.chkScaricoMagazzinoConConversioneUM.TabIndex = 0
        Me.chkScaricoMagazzinoConConversioneUM.Text = "Scarico magazzino con conversione unità"
        Me.chkScaricoMagazzinoConConversioneUM.UseVisualStyleBackColor = True
        '
        'lblPesoUnitarioGrammi
        '
        Me.lblPesoUnitarioGrammi.AutoSize = True
        Me.lblPesoUnitarioGrammi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPesoUnitarioGrammi.Location = New System.Drawing.Point(6, 30)
        Me.lblPesoUnitarioGrammi.Name = "lblPesoUnitarioGrammi"
        Me.lblPesoUnitarioGrammi.Size = New System.Drawing.Size(74, 13)
        Me.lblPesoUnitarioGrammi.TabIndex = 1
        Me.lblPesoUnitarioGrammi.Text = "Peso 1 pz. (g)"
        '
        'txtPesoUnitarioGrammi
        '
        Me.txtPesoUnitarioGrammi.Enabled = False
        Me.txtPesoUnitarioGrammi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPesoUnitarioGrammi.Location = New System.Drawing.Point(6, 48)
        Me.txtPesoUnitarioGrammi.Name = "txtPesoUnitarioGrammi"
        Me.txtPesoUnitarioGrammi.Size = New System.Drawing.Size(78, 22)
        Me.txtPesoUnitarioGrammi.TabIndex = 1
        Me.txtPesoUnitarioGrammi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFattoreConversioneScarico
        '
        Me.lblFattoreConversioneScarico.AutoSize = True
        Me.lblFattoreConversioneScarico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFattoreConversioneScarico.Location = New System.Drawing.Point(94, 30)
        Me.lblFattoreConversioneScarico.Name = "lblFattoreConversioneScarico"
        Me.lblFattoreConversioneScarico.Size = New System.Drawing.Size(82, 13)
        Me.lblFattoreConversioneScarico.TabIndex = 2
        Me.lblFattoreConversioneScarico.Text = "Fattore scarico"
        '
        'txtFattoreConversioneScarico
        '
        Me.txtFattoreConversioneScarico.BackColor = System.Drawing.SystemColors.Info
        Me.txtFattoreConversioneScarico.Enabled = False
        Me.txtFattoreConversioneScarico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFattoreConversioneScarico.Location = New System.Drawing.Point(94, 48)
        Me.txtFattoreConversioneScarico.Name = "txtFattoreConversioneScarico"
        Me.txtFattoreConversioneScarico.ReadOnly = True
        Me.txtFattoreConversioneScarico.Size = New System.Drawing.Size(86, 22)
        Me.txtFattoreConversioneScarico.TabIndex = 2
        Me.txtFattoreConversioneScarico.TabStop = False
        Me.txtFattoreConversioneScarico.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAnteprimaConversioneScarico
        '
        Me.lblAnteprimaConversioneScarico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnteprimaConversioneScarico.ForeColor = System.Drawing.Color.Navy
        Me.lblAnteprimaConversioneScarico.Location = New System.Drawing.Point(190, 30)
        Me.lblAnteprimaConversioneScarico.Name = "lblAnteprimaConversioneScarico"
        Me.lblAnteprimaConversioneScarico.Size = New System.Drawing.Size(250, 56)
        Me.lblAnteprimaConversioneScarico.TabIndex = 3
        Me.lblAnteprimaConversioneScarico.Text = "Conversione non attiva"
        '
        'BtnFormati
        '
        Me.BtnFormati.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.BtnFormati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnFormati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnFormati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFormati.ForeColor = System.Drawing.Color.White
        Me.BtnFormati.Location = New System.Drawing.Point(153, 46)
        Me.BtnFormati.Name = "BtnFormati"
        Me.BtnFormati.Size = New System.Drawing.Size(269, 25)
        Me.BtnFormati.TabIndex = 9
        Me.BtnFormati.Text = "altri formati..."
        Me.BtnFormati.UseVisualStyleBackColor = False
        '
        'txtDiametro
        '
        Me.txtDiametro.BackColor = System.Drawing.Color.White
        Me.txtDiametro.Location = New System.Drawing.Point(303, 21)
        Me.txtDiametro.Name = "txtDiametro"
        Me.txtDiametro.Size = New System.Drawing.Size(50, 22)
        Me.txtDiametro.TabIndex = 6
        Me.txtDiametro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pan_qtaXColli
        '
        Me.pan_qtaXColli.BackColor = System.Drawing.SystemColors.Control
        Me.pan_qtaXColli.Controls.Add(Me.Label42)
        Me.pan_qtaXColli.Controls.Add(Me.txtQtaPerConfez)
        Me.pan_qtaXColli.Controls.Add(Me.chkAbilitaGestColli)
        Me.pan_qtaXColli.Controls.Add(Me.Label97)
        Me.pan_qtaXColli.Location = New System.Drawing.Point(233, 72)
        Me.pan_qtaXColli.Name = "pan_qtaXColli"
        Me.pan_qtaXColli.Size = New System.Drawing.Size(160, 45)
        Me.pan_qtaXColli.TabIndex = 19
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Yellow
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Blue
        Me.Label42.Location = New System.Drawing.Point(132, 2)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(19, 13)
        Me.Label42.TabIndex = 731
        Me.Label42.Text = "(?)"
        Me.ToolTip1.SetToolTip(Me.Label42, resources.GetString("Label42.ToolTip"))
        '
        'txtQtaPerConfez
        '
        Me.txtQtaPerConfez.AcceptsReturn = True
        Me.txtQtaPerConfez.AcceptsTab = True
        Me.txtQtaPerConfez.BackColor = System.Drawing.SystemColors.Window
        Me.txtQtaPerConfez.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtaPerConfez.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtQtaPerConfez.Location = New System.Drawing.Point(3, 21)
        Me.txtQtaPerConfez.Name = "txtQtaPerConfez"
        Me.txtQtaPerConfez.Size = New System.Drawing.Size(74, 22)
        Me.txtQtaPerConfez.TabIndex = 0
        Me.txtQtaPerConfez.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkAbilitaGestColli
        '
        Me.chkAbilitaGestColli.AutoSize = True
        Me.chkAbilitaGestColli.BackColor = System.Drawing.Color.Transparent
        Me.chkAbilitaGestColli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAbilitaGestColli.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAbilitaGestColli.Location = New System.Drawing.Point(88, 22)
        Me.chkAbilitaGestColli.Name = "chkAbilitaGestColli"
        Me.chkAbilitaGestColli.Size = New System.Drawing.Size(59, 17)
        Me.chkAbilitaGestColli.TabIndex = 1
        Me.chkAbilitaGestColli.Text = "Abilita"
        Me.chkAbilitaGestColli.UseVisualStyleBackColor = False
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(3, 6)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(74, 13)
        Me.Label97.TabIndex = 14
        Me.Label97.Text = "Qtà per Collli"
        '
        'lblDiametro
        '
        Me.lblDiametro.AutoSize = True
        Me.lblDiametro.ForeColor = System.Drawing.Color.Black
        Me.lblDiametro.Location = New System.Drawing.Point(320, 6)
        Me.lblDiametro.Name = "lblDiametro"
        Me.lblDiametro.Size = New System.Drawing.Size(16, 13)
        Me.lblDiametro.TabIndex = 1023
        Me.lblDiametro.Text = "Ø"
        '
        'pan_gestminFatt
        '
        Me.pan_gestminFatt.BackColor = System.Drawing.SystemColors.Control
        Me.pan_gestminFatt.Controls.Add(Me.lblInfoCOndizPag)
        Me.pan_gestminFatt.Controls.Add(Me.chkAbilitaGestMinFatt)
        Me.pan_gestminFatt.Controls.Add(Me.Label24)
        Me.pan_gestminFatt.Controls.Add(Me.txtMIsuraMinimFatt)
        Me.pan_gestminFatt.Location = New System.Drawing.Point(66, 72)
        Me.pan_gestminFatt.Name = "pan_gestminFatt"
        Me.pan_gestminFatt.Size = New System.Drawing.Size(160, 45)
        Me.pan_gestminFatt.TabIndex = 18
        '
        'lblInfoCOndizPag
        '
        Me.lblInfoCOndizPag.AutoSize = True
        Me.lblInfoCOndizPag.BackColor = System.Drawing.Color.Yellow
        Me.lblInfoCOndizPag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblInfoCOndizPag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoCOndizPag.ForeColor = System.Drawing.Color.Blue
        Me.lblInfoCOndizPag.Location = New System.Drawing.Point(132, 3)
        Me.lblInfoCOndizPag.Name = "lblInfoCOndizPag"
        Me.lblInfoCOndizPag.Size = New System.Drawing.Size(19, 13)
        Me.lblInfoCOndizPag.TabIndex = 730
        Me.lblInfoCOndizPag.Text = "(?)"
        Me.ToolTip1.SetToolTip(Me.lblInfoCOndizPag, resources.GetString("lblInfoCOndizPag.ToolTip"))
        '
        'chkAbilitaGestMinFatt
        '
        Me.chkAbilitaGestMinFatt.AutoSize = True
        Me.chkAbilitaGestMinFatt.BackColor = System.Drawing.Color.Transparent
        Me.chkAbilitaGestMinFatt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAbilitaGestMinFatt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAbilitaGestMinFatt.ForeColor = System.Drawing.Color.Black
        Me.chkAbilitaGestMinFatt.Location = New System.Drawing.Point(88, 26)
        Me.chkAbilitaGestMinFatt.Name = "chkAbilitaGestMinFatt"
        Me.chkAbilitaGestMinFatt.Size = New System.Drawing.Size(59, 17)
        Me.chkAbilitaGestMinFatt.TabIndex = 1
        Me.chkAbilitaGestMinFatt.Text = "Abilita"
        Me.chkAbilitaGestMinFatt.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(3, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(116, 13)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "Misura min. fatturato"
        '
        'txtMIsuraMinimFatt
        '
        Me.txtMIsuraMinimFatt.AcceptsReturn = True
        Me.txtMIsuraMinimFatt.AcceptsTab = True
        Me.txtMIsuraMinimFatt.BackColor = System.Drawing.SystemColors.Window
        Me.txtMIsuraMinimFatt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtMIsuraMinimFatt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMIsuraMinimFatt.Location = New System.Drawing.Point(3, 21)
        Me.txtMIsuraMinimFatt.Name = "txtMIsuraMinimFatt"
        Me.txtMIsuraMinimFatt.Size = New System.Drawing.Size(79, 22)
        Me.txtMIsuraMinimFatt.TabIndex = 0
        Me.txtMIsuraMinimFatt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbUmPeso
        '
        Me.cmbUmPeso.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbUmPeso.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUmPeso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbUmPeso.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUmPeso.FormattingEnabled = True
        Me.cmbUmPeso.Location = New System.Drawing.Point(55, 21)
        Me.cmbUmPeso.Name = "cmbUmPeso"
        Me.cmbUmPeso.Size = New System.Drawing.Size(63, 23)
        Me.cmbUmPeso.TabIndex = 1
        '
        'txtAltezza
        '
        Me.txtAltezza.BackColor = System.Drawing.Color.White
        Me.txtAltezza.Location = New System.Drawing.Point(253, 21)
        Me.txtAltezza.Name = "txtAltezza"
        Me.txtAltezza.Size = New System.Drawing.Size(50, 22)
        Me.txtAltezza.TabIndex = 5
        Me.txtAltezza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(353, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "U.M. Misure"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(57, 6)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(58, 13)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "U.M. Peso"
        '
        'btnViewUM
        '
        Me.btnViewUM.BackColor = System.Drawing.Color.GhostWhite
        Me.btnViewUM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewUM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewUM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewUM.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewUM.Image = My.Resources.Resources.w10_search_25px
        Me.btnViewUM.Location = New System.Drawing.Point(424, 16)
        Me.btnViewUM.Name = "btnViewUM"
        Me.btnViewUM.Size = New System.Drawing.Size(30, 30)
        Me.btnViewUM.TabIndex = 8
        Me.btnViewUM.TabStop = False
        Me.btnViewUM.UseVisualStyleBackColor = False
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(223, 6)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(10, 13)
        Me.Label124.TabIndex = 1022
        Me.Label124.Text = "I"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.Location = New System.Drawing.Point(271, 6)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(15, 13)
        Me.Label128.TabIndex = 1020
        Me.Label128.Text = "H"
        '
        'txtPeso
        '
        Me.txtPeso.AcceptsReturn = True
        Me.txtPeso.AcceptsTab = True
        Me.txtPeso.BackColor = System.Drawing.SystemColors.Window
        Me.txtPeso.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeso.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPeso.Location = New System.Drawing.Point(5, 21)
        Me.txtPeso.Name = "txtPeso"
        Me.txtPeso.Size = New System.Drawing.Size(50, 22)
        Me.txtPeso.TabIndex = 0
        Me.txtPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbUmDimensione
        '
        Me.cmbUmDimensione.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbUmDimensione.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUmDimensione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbUmDimensione.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUmDimensione.FormattingEnabled = True
        Me.cmbUmDimensione.Location = New System.Drawing.Point(353, 21)
        Me.cmbUmDimensione.MaxLength = 10
        Me.cmbUmDimensione.Name = "cmbUmDimensione"
        Me.cmbUmDimensione.Size = New System.Drawing.Size(69, 23)
        Me.cmbUmDimensione.TabIndex = 7
        '
        'txtLunghezza
        '
        Me.txtLunghezza.BackColor = System.Drawing.Color.White
        Me.txtLunghezza.Location = New System.Drawing.Point(153, 21)
        Me.txtLunghezza.Name = "txtLunghezza"
        Me.txtLunghezza.Size = New System.Drawing.Size(50, 22)
        Me.txtLunghezza.TabIndex = 3
        Me.txtLunghezza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtProfondità
        '
        Me.txtProfondità.BackColor = System.Drawing.Color.White
        Me.txtProfondità.Location = New System.Drawing.Point(203, 21)
        Me.txtProfondità.Name = "txtProfondità"
        Me.txtProfondità.Size = New System.Drawing.Size(50, 22)
        Me.txtProfondità.TabIndex = 4
        Me.txtProfondità.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnViewUM2
        '
        Me.btnViewUM2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnViewUM2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewUM2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewUM2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewUM2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewUM2.Image = My.Resources.Resources.w10_search_25px
        Me.btnViewUM2.Location = New System.Drawing.Point(120, 17)
        Me.btnViewUM2.Name = "btnViewUM2"
        Me.btnViewUM2.Size = New System.Drawing.Size(30, 30)
        Me.btnViewUM2.TabIndex = 2
        Me.btnViewUM2.TabStop = False
        Me.btnViewUM2.UseVisualStyleBackColor = False
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(15, 6)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(31, 13)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "Peso"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.Location = New System.Drawing.Point(172, 6)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(12, 13)
        Me.Label127.TabIndex = 1021
        Me.Label127.Text = "L"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.chkArtBackup)
        Me.Panel11.Controls.Add(Me.CheckBoxMultilinea)
        Me.Panel11.Controls.Add(Me.Label117)
        Me.Panel11.Controls.Add(Me.txtDescrizione)
        Me.Panel11.Controls.Add(Me.cmbTipologiaArticolo)
        Me.Panel11.Controls.Add(Me.Label131)
        Me.Panel11.Location = New System.Drawing.Point(5, 82)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(460, 180)
        Me.Panel11.TabIndex = 1013
        '
        'chkArtBackup
        '
        Me.chkArtBackup.AutoSize = True
        Me.chkArtBackup.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.chkArtBackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkArtBackup.ForeColor = System.Drawing.Color.White
        Me.chkArtBackup.Location = New System.Drawing.Point(335, 1)
        Me.chkArtBackup.Name = "chkArtBackup"
        Me.chkArtBackup.Size = New System.Drawing.Size(107, 17)
        Me.chkArtBackup.TabIndex = 1009
        Me.chkArtBackup.Text = "Articolo Backup"
        Me.chkArtBackup.UseVisualStyleBackColor = False
        Me.chkArtBackup.Visible = False
        '
        'CheckBoxMultilinea
        '
        Me.CheckBoxMultilinea.AutoSize = True
        Me.CheckBoxMultilinea.Location = New System.Drawing.Point(337, 52)
        Me.CheckBoxMultilinea.Name = "CheckBoxMultilinea"
        Me.CheckBoxMultilinea.Size = New System.Drawing.Size(103, 17)
        Me.CheckBoxMultilinea.TabIndex = 1008
        Me.CheckBoxMultilinea.Text = "ricerca assistita"
        Me.CheckBoxMultilinea.UseVisualStyleBackColor = True
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(16, 56)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(66, 13)
        Me.Label117.TabIndex = 1007
        Me.Label117.Text = "Descrizione"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.AcceptsReturn = True
        Me.txtDescrizione.AcceptsTab = True
        Me.txtDescrizione.BackColor = System.Drawing.Color.White
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizione.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDescrizione.Location = New System.Drawing.Point(16, 73)
        Me.txtDescrizione.MaxLength = 4000
        Me.txtDescrizione.Multiline = True
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(427, 95)
        Me.txtDescrizione.TabIndex = 0
        '
        'cmbTipologiaArticolo
        '
        Me.cmbTipologiaArticolo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbTipologiaArticolo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipologiaArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipologiaArticolo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipologiaArticolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipologiaArticolo.FormattingEnabled = True
        Me.cmbTipologiaArticolo.Items.AddRange(New Object() {"Articolo con Magazzino", "Articolo Assemblato", "Articolo Con Lotti/Scadenze", "Articolo con Numero Seriale", "Articolo Taglie e Colori", "Articolo/Servizio Senza Magazzino"})
        Me.cmbTipologiaArticolo.Location = New System.Drawing.Point(16, 23)
        Me.cmbTipologiaArticolo.Name = "cmbTipologiaArticolo"
        Me.cmbTipologiaArticolo.Size = New System.Drawing.Size(427, 23)
        Me.cmbTipologiaArticolo.TabIndex = 0
        Me.cmbTipologiaArticolo.TabStop = False
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(16, 7)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(55, 13)
        Me.Label131.TabIndex = 1006
        Me.Label131.Text = "Tipologia"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.lblIDMarca)
        Me.Panel10.Controls.Add(Me.chkMarcheAssociata)
        Me.Panel10.Controls.Add(Me.lblIDFornitore)
        Me.Panel10.Controls.Add(Me.cmbUltimoFornitore)
        Me.Panel10.Controls.Add(Me.cmbCat)
        Me.Panel10.Controls.Add(Me.btnUltimoFornitore)
        Me.Panel10.Controls.Add(Me.BtnMarcaArt)
        Me.Panel10.Controls.Add(Me.Label107)
        Me.Panel10.Controls.Add(Me.btnViewCat)
        Me.Panel10.Controls.Add(Me.btnViewSottoCat)
        Me.Panel10.Controls.Add(Me.eticUltimoFornitore)
        Me.Panel10.Controls.Add(Me.Label2)
        Me.Panel10.Controls.Add(Me.cmbSottoCat)
        Me.Panel10.Controls.Add(Me.Label106)
        Me.Panel10.Controls.Add(Me.cmbMarca)
        Me.Panel10.Location = New System.Drawing.Point(471, 82)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(267, 180)
        Me.Panel10.TabIndex = 1012
        '
        'lblIDMarca
        '
        Me.lblIDMarca.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblIDMarca.AutoSize = True
        Me.lblIDMarca.Font = New System.Drawing.Font("Segoe UI", 7.0!)
        Me.lblIDMarca.Location = New System.Drawing.Point(142, 125)
        Me.lblIDMarca.Name = "lblIDMarca"
        Me.lblIDMarca.Size = New System.Drawing.Size(44, 12)
        Me.lblIDMarca.TabIndex = 1015
        Me.lblIDMarca.Text = "IDMarca:"
        Me.lblIDMarca.Visible = False
        '
        'chkMarcheAssociata
        '
        Me.chkMarcheAssociata.AutoSize = True
        Me.chkMarcheAssociata.Checked = True
        Me.chkMarcheAssociata.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMarcheAssociata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMarcheAssociata.Location = New System.Drawing.Point(9, 162)
        Me.chkMarcheAssociata.Name = "chkMarcheAssociata"
        Me.chkMarcheAssociata.Size = New System.Drawing.Size(175, 17)
        Me.chkMarcheAssociata.TabIndex = 1017
        Me.chkMarcheAssociata.Text = "Marche associate al fornitore"
        Me.chkMarcheAssociata.UseVisualStyleBackColor = True
        '
        'lblIDFornitore
        '
        Me.lblIDFornitore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblIDFornitore.AutoSize = True
        Me.lblIDFornitore.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDFornitore.Location = New System.Drawing.Point(141, 40)
        Me.lblIDFornitore.Name = "lblIDFornitore"
        Me.lblIDFornitore.Size = New System.Drawing.Size(52, 12)
        Me.lblIDFornitore.TabIndex = 1016
        Me.lblIDFornitore.Text = "ID Fornitore:"
        Me.lblIDFornitore.Visible = False
        '
        'cmbUltimoFornitore
        '
        Me.cmbUltimoFornitore.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbUltimoFornitore.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUltimoFornitore.BackColor = System.Drawing.SystemColors.Info
        Me.cmbUltimoFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbUltimoFornitore.DisplayMember = "SocietàF"
        Me.cmbUltimoFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUltimoFornitore.FormattingEnabled = True
        Me.cmbUltimoFornitore.Location = New System.Drawing.Point(9, 19)
        Me.cmbUltimoFornitore.Name = "cmbUltimoFornitore"
        Me.cmbUltimoFornitore.Size = New System.Drawing.Size(214, 21)
        Me.cmbUltimoFornitore.TabIndex = 1
        Me.cmbUltimoFornitore.ValueMember = "IDFornitore"
        '
        'cmbCat
        '
        Me.cmbCat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCat.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(9, 56)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(214, 25)
        Me.cmbCat.TabIndex = 2
        '
        'btnUltimoFornitore
        '
        Me.btnUltimoFornitore.BackColor = System.Drawing.Color.GhostWhite
        Me.btnUltimoFornitore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUltimoFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUltimoFornitore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUltimoFornitore.Image = My.Resources.Resources.w10_search_25px
        Me.btnUltimoFornitore.Location = New System.Drawing.Point(230, 14)
        Me.btnUltimoFornitore.Name = "btnUltimoFornitore"
        Me.btnUltimoFornitore.Size = New System.Drawing.Size(30, 30)
        Me.btnUltimoFornitore.TabIndex = 6
        Me.btnUltimoFornitore.UseVisualStyleBackColor = False
        '
        'BtnMarcaArt
        '
        Me.BtnMarcaArt.BackColor = System.Drawing.Color.GhostWhite
        Me.BtnMarcaArt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnMarcaArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnMarcaArt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMarcaArt.Image = My.Resources.Resources.w10_search_25px
        Me.BtnMarcaArt.Location = New System.Drawing.Point(230, 135)
        Me.BtnMarcaArt.Name = "BtnMarcaArt"
        Me.BtnMarcaArt.Size = New System.Drawing.Size(30, 30)
        Me.BtnMarcaArt.TabIndex = 1002
        Me.BtnMarcaArt.TabStop = False
        Me.BtnMarcaArt.UseVisualStyleBackColor = False
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(11, 81)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(83, 13)
        Me.Label107.TabIndex = 1003
        Me.Label107.Text = "Sottocategoria"
        '
        'btnViewCat
        '
        Me.btnViewCat.BackColor = System.Drawing.Color.GhostWhite
        Me.btnViewCat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewCat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewCat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewCat.Image = My.Resources.Resources.w10_search_25px
        Me.btnViewCat.Location = New System.Drawing.Point(230, 53)
        Me.btnViewCat.Name = "btnViewCat"
        Me.btnViewCat.Size = New System.Drawing.Size(30, 30)
        Me.btnViewCat.TabIndex = 2
        Me.btnViewCat.TabStop = False
        Me.btnViewCat.UseVisualStyleBackColor = False
        '
        'btnViewSottoCat
        '
        Me.btnViewSottoCat.BackColor = System.Drawing.Color.GhostWhite
        Me.btnViewSottoCat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewSottoCat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewSottoCat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewSottoCat.Image = My.Resources.Resources.w10_search_25px
        Me.btnViewSottoCat.Location = New System.Drawing.Point(230, 93)
        Me.btnViewSottoCat.Name = "btnViewSottoCat"
        Me.btnViewSottoCat.Size = New System.Drawing.Size(30, 30)
        Me.btnViewSottoCat.TabIndex = 1005
        Me.btnViewSottoCat.TabStop = False
        Me.btnViewSottoCat.UseVisualStyleBackColor = False
        '
        'eticUltimoFornitore
        '
        Me.eticUltimoFornitore.AutoSize = True
        Me.eticUltimoFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eticUltimoFornitore.Location = New System.Drawing.Point(11, 3)
        Me.eticUltimoFornitore.Name = "eticUltimoFornitore"
        Me.eticUltimoFornitore.Size = New System.Drawing.Size(216, 13)
        Me.eticUltimoFornitore.TabIndex = 9
        Me.eticUltimoFornitore.Text = "Fornitore di riferimento/ultimo Fornitore"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Categoria"
        '
        'cmbSottoCat
        '
        Me.cmbSottoCat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbSottoCat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSottoCat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbSottoCat.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSottoCat.FormattingEnabled = True
        Me.cmbSottoCat.Location = New System.Drawing.Point(9, 96)
        Me.cmbSottoCat.Name = "cmbSottoCat"
        Me.cmbSottoCat.Size = New System.Drawing.Size(214, 25)
        Me.cmbSottoCat.TabIndex = 3
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(11, 123)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(38, 13)
        Me.Label106.TabIndex = 1001
        Me.Label106.Text = "Marca"
        '
        'cmbMarca
        '
        Me.cmbMarca.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbMarca.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbMarca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMarca.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMarca.FormattingEnabled = True
        Me.cmbMarca.Location = New System.Drawing.Point(9, 137)
        Me.cmbMarca.Name = "cmbMarca"
        Me.cmbMarca.Size = New System.Drawing.Size(214, 25)
        Me.cmbMarca.TabIndex = 4
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.txtQtàDisponibile)
        Me.Panel19.Controls.Add(Me.Label25)
        Me.Panel19.Location = New System.Drawing.Point(744, 409)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(306, 74)
        Me.Panel19.TabIndex = 761
        '
        'txtQtàDisponibile
        '
        Me.txtQtàDisponibile.AcceptsReturn = True
        Me.txtQtàDisponibile.AcceptsTab = True
        Me.txtQtàDisponibile.BackColor = System.Drawing.SystemColors.Control
        Me.txtQtàDisponibile.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtàDisponibile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtQtàDisponibile.Location = New System.Drawing.Point(95, 35)
        Me.txtQtàDisponibile.Name = "txtQtàDisponibile"
        Me.txtQtàDisponibile.ReadOnly = True
        Me.txtQtàDisponibile.Size = New System.Drawing.Size(115, 27)
        Me.txtQtàDisponibile.TabIndex = 0
        Me.txtQtàDisponibile.TabStop = False
        Me.txtQtàDisponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(122, 11)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 17)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Giacenza"
        '
        'panMovimentiArticolo
        '
        Me.panMovimentiArticolo.BackColor = System.Drawing.SystemColors.Info
        Me.panMovimentiArticolo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panMovimentiArticolo.Controls.Add(Me.btnRettGiacenza)
        Me.panMovimentiArticolo.Controls.Add(Me.btnCaricaMerce)
        Me.panMovimentiArticolo.Controls.Add(Me.btnScaricaMerce)
        Me.panMovimentiArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panMovimentiArticolo.Location = New System.Drawing.Point(744, 489)
        Me.panMovimentiArticolo.Name = "panMovimentiArticolo"
        Me.panMovimentiArticolo.Size = New System.Drawing.Size(306, 54)
        Me.panMovimentiArticolo.TabIndex = 0
        '
        'btnRettGiacenza
        '
        Me.btnRettGiacenza.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRettGiacenza.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRettGiacenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRettGiacenza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRettGiacenza.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRettGiacenza.Location = New System.Drawing.Point(195, 15)
        Me.btnRettGiacenza.Name = "btnRettGiacenza"
        Me.btnRettGiacenza.Size = New System.Drawing.Size(85, 23)
        Me.btnRettGiacenza.TabIndex = 1005
        Me.btnRettGiacenza.Text = "Rettifica"
        Me.btnRettGiacenza.UseVisualStyleBackColor = False
        '
        'btnCaricaMerce
        '
        Me.btnCaricaMerce.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCaricaMerce.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCaricaMerce.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCaricaMerce.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCaricaMerce.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCaricaMerce.Location = New System.Drawing.Point(25, 15)
        Me.btnCaricaMerce.Name = "btnCaricaMerce"
        Me.btnCaricaMerce.Size = New System.Drawing.Size(85, 23)
        Me.btnCaricaMerce.TabIndex = 1003
        Me.btnCaricaMerce.Text = "Carica"
        Me.btnCaricaMerce.UseVisualStyleBackColor = False
        '
        'btnScaricaMerce
        '
        Me.btnScaricaMerce.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnScaricaMerce.BackColor = System.Drawing.Color.GhostWhite
        Me.btnScaricaMerce.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnScaricaMerce.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnScaricaMerce.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScaricaMerce.Location = New System.Drawing.Point(110, 15)
        Me.btnScaricaMerce.Name = "btnScaricaMerce"
        Me.btnScaricaMerce.Size = New System.Drawing.Size(85, 23)
        Me.btnScaricaMerce.TabIndex = 1004
        Me.btnScaricaMerce.Text = "Scarica"
        Me.btnScaricaMerce.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtQtàRiordino)
        Me.Panel1.Controls.Add(Me.Label53)
        Me.Panel1.Controls.Add(Me.txtQtàMinima)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Location = New System.Drawing.Point(744, 267)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(306, 62)
        Me.Panel1.TabIndex = 1008
        '
        'txtQtàRiordino
        '
        Me.txtQtàRiordino.AcceptsReturn = True
        Me.txtQtàRiordino.AcceptsTab = True
        Me.txtQtàRiordino.BackColor = System.Drawing.SystemColors.Window
        Me.txtQtàRiordino.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtàRiordino.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtQtàRiordino.Location = New System.Drawing.Point(158, 27)
        Me.txtQtàRiordino.Name = "txtQtàRiordino"
        Me.txtQtàRiordino.Size = New System.Drawing.Size(115, 27)
        Me.txtQtàRiordino.TabIndex = 1000
        Me.txtQtàRiordino.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label53.Location = New System.Drawing.Point(163, 7)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(105, 17)
        Me.Label53.TabIndex = 1001
        Me.Label53.Text = "Riordino minimo"
        '
        'txtQtàMinima
        '
        Me.txtQtàMinima.AcceptsReturn = True
        Me.txtQtàMinima.AcceptsTab = True
        Me.txtQtàMinima.BackColor = System.Drawing.SystemColors.Window
        Me.txtQtàMinima.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtàMinima.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtQtàMinima.Location = New System.Drawing.Point(31, 27)
        Me.txtQtàMinima.Name = "txtQtàMinima"
        Me.txtQtàMinima.Size = New System.Drawing.Size(115, 27)
        Me.txtQtàMinima.TabIndex = 2
        Me.txtQtàMinima.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(51, 7)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(75, 17)
        Me.Label54.TabIndex = 999
        Me.Label54.Text = "Sottoscorta"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.txtCodRDM)
        Me.Panel9.Controls.Add(Me.Label85)
        Me.Panel9.Controls.Add(Me.Label84)
        Me.Panel9.Controls.Add(Me.lblErrBarcode)
        Me.Panel9.Controls.Add(Me.txtCodArticolo)
        Me.Panel9.Controls.Add(Me.lblErrCodArt)
        Me.Panel9.Controls.Add(Me.txtIDArticolo)
        Me.Panel9.Controls.Add(Me.txtBarcode)
        Me.Panel9.Controls.Add(Me.Label52)
        Me.Panel9.Controls.Add(Me.lnkGeneraBarcode)
        Me.Panel9.Controls.Add(Me.Label48)
        Me.Panel9.Controls.Add(Me.Label60)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.txtCodFornitore)
        Me.Panel9.Controls.Add(Me.txtCodArtSostituito)
        Me.Panel9.Controls.Add(Me.Label14)
        Me.Panel9.Location = New System.Drawing.Point(5, 7)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(733, 70)
        Me.Panel9.TabIndex = 1011
        '
        'txtCodRDM
        '
        Me.txtCodRDM.BackColor = System.Drawing.Color.White
        Me.txtCodRDM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtCodRDM.Location = New System.Drawing.Point(648, 36)
        Me.txtCodRDM.Name = "txtCodRDM"
        Me.txtCodRDM.Size = New System.Drawing.Size(78, 22)
        Me.txtCodRDM.TabIndex = 4
        Me.txtCodRDM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(647, 20)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(59, 13)
        Me.Label85.TabIndex = 773
        Me.Label85.Text = "Cod. RDM"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Yellow
        Me.Label84.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label84.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Blue
        Me.Label84.Location = New System.Drawing.Point(364, 20)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(18, 13)
        Me.Label84.TabIndex = 772
        Me.Label84.Text = "(?)"
        Me.ToolTip1.SetToolTip(Me.Label84, resources.GetString("Label84.ToolTip"))
        '
        'lblErrBarcode
        '
        Me.lblErrBarcode.BackColor = System.Drawing.Color.Transparent
        Me.lblErrBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrBarcode.ForeColor = System.Drawing.Color.Red
        Me.lblErrBarcode.Location = New System.Drawing.Point(54, 6)
        Me.lblErrBarcode.Name = "lblErrBarcode"
        Me.lblErrBarcode.Size = New System.Drawing.Size(157, 13)
        Me.lblErrBarcode.TabIndex = 0
        Me.lblErrBarcode.Text = "Cod. a barre già presente!"
        Me.lblErrBarcode.Visible = False
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.AcceptsReturn = True
        Me.txtCodArticolo.AcceptsTab = True
        Me.txtCodArticolo.BackColor = System.Drawing.SystemColors.Window
        Me.txtCodArticolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtCodArticolo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCodArticolo.Location = New System.Drawing.Point(258, 36)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(124, 22)
        Me.txtCodArticolo.TabIndex = 1
        Me.txtCodArticolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblErrCodArt
        '
        Me.lblErrCodArt.AutoSize = True
        Me.lblErrCodArt.BackColor = System.Drawing.Color.Transparent
        Me.lblErrCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrCodArt.ForeColor = System.Drawing.Color.Red
        Me.lblErrCodArt.Location = New System.Drawing.Point(258, 6)
        Me.lblErrCodArt.Name = "lblErrCodArt"
        Me.lblErrCodArt.Size = New System.Drawing.Size(144, 13)
        Me.lblErrCodArt.TabIndex = 0
        Me.lblErrCodArt.Text = "Cod. articolo già presente!"
        Me.lblErrCodArt.Visible = False
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.BackColor = System.Drawing.SystemColors.Info
        Me.txtIDArticolo.Enabled = False
        Me.txtIDArticolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDArticolo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDArticolo.Location = New System.Drawing.Point(4, 36)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.ReadOnly = True
        Me.txtIDArticolo.Size = New System.Drawing.Size(44, 22)
        Me.txtIDArticolo.TabIndex = 0
        Me.txtIDArticolo.TabStop = False
        Me.txtIDArticolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBarcode
        '
        Me.txtBarcode.AcceptsReturn = True
        Me.txtBarcode.AcceptsTab = True
        Me.txtBarcode.BackColor = System.Drawing.SystemColors.Window
        Me.txtBarcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtBarcode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBarcode.Location = New System.Drawing.Point(54, 36)
        Me.txtBarcode.MaxLength = 13
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(199, 22)
        Me.txtBarcode.TabIndex = 0
        Me.txtBarcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(258, 20)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(71, 13)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Cod.Articolo"
        '
        'lnkGeneraBarcode
        '
        Me.lnkGeneraBarcode.AutoSize = True
        Me.lnkGeneraBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkGeneraBarcode.Location = New System.Drawing.Point(172, 20)
        Me.lnkGeneraBarcode.Name = "lnkGeneraBarcode"
        Me.lnkGeneraBarcode.Size = New System.Drawing.Size(82, 13)
        Me.lnkGeneraBarcode.TabIndex = 0
        Me.lnkGeneraBarcode.TabStop = True
        Me.lnkGeneraBarcode.Text = "Genera Codice"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(54, 20)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(81, 13)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Codice a Barre"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(518, 20)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(79, 13)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "Cod.Fornitore"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(17, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "ID"
        '
        'txtCodFornitore
        '
        Me.txtCodFornitore.AcceptsReturn = True
        Me.txtCodFornitore.AcceptsTab = True
        Me.txtCodFornitore.BackColor = System.Drawing.SystemColors.Window
        Me.txtCodFornitore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtCodFornitore.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCodFornitore.Location = New System.Drawing.Point(518, 36)
        Me.txtCodFornitore.Name = "txtCodFornitore"
        Me.txtCodFornitore.Size = New System.Drawing.Size(124, 22)
        Me.txtCodFornitore.TabIndex = 3
        Me.txtCodFornitore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCodArtSostituito
        '
        Me.txtCodArtSostituito.AcceptsReturn = True
        Me.txtCodArtSostituito.AcceptsTab = True
        Me.txtCodArtSostituito.BackColor = System.Drawing.SystemColors.Window
        Me.txtCodArtSostituito.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtCodArtSostituito.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCodArtSostituito.Location = New System.Drawing.Point(388, 36)
        Me.txtCodArtSostituito.Name = "txtCodArtSostituito"
        Me.txtCodArtSostituito.Size = New System.Drawing.Size(124, 22)
        Me.txtCodArtSostituito.TabIndex = 2
        Me.txtCodArtSostituito.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
    End Sub

End Class
