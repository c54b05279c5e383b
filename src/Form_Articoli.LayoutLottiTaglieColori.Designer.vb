Partial Class Form_Articoli
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle48 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Me.btnRicalcola.Name = "btnRicalcola"
        Me.btnRicalcola.Size = New System.Drawing.Size(87, 29)
        Me.btnRicalcola.TabIndex = 0
        Me.btnRicalcola.Text = "Ricalcola"
        Me.btnRicalcola.UseVisualStyleBackColor = False
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(593, 387)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(93, 13)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = " Tot. Costi/Servizi"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTotCostiArticoliProduzione
        '
        Me.txtTotCostiArticoliProduzione.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotCostiArticoliProduzione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCostiArticoliProduzione.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTotCostiArticoliProduzione.Location = New System.Drawing.Point(482, 403)
        Me.txtTotCostiArticoliProduzione.Name = "txtTotCostiArticoliProduzione"
        Me.txtTotCostiArticoliProduzione.ReadOnly = True
        Me.txtTotCostiArticoliProduzione.Size = New System.Drawing.Size(103, 25)
        Me.txtTotCostiArticoliProduzione.TabIndex = 0
        Me.txtTotCostiArticoliProduzione.Text = "0"
        Me.txtTotCostiArticoliProduzione.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(244, 387)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(78, 13)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = " Tot. Qtà Disp."
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(479, 387)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(93, 13)
        Me.Label71.TabIndex = 0
        Me.Label71.Text = " Tot. Costi Comp."
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTotImportoNC
        '
        Me.txtTotImportoNC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotImportoNC.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImportoNC.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTotImportoNC.Location = New System.Drawing.Point(702, 403)
        Me.txtTotImportoNC.Name = "txtTotImportoNC"
        Me.txtTotImportoNC.ReadOnly = True
        Me.txtTotImportoNC.Size = New System.Drawing.Size(103, 25)
        Me.txtTotImportoNC.TabIndex = 0
        Me.txtTotImportoNC.Text = "0"
        Me.txtTotImportoNC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(139, 387)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(95, 13)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = " Tot. Qtà richiesta"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(701, 385)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(98, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = " Totale Imponibile"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTotQtaMancante
        '
        Me.txtTotQtaMancante.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotQtaMancante.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotQtaMancante.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTotQtaMancante.Location = New System.Drawing.Point(353, 402)
        Me.txtTotQtaMancante.Name = "txtTotQtaMancante"
        Me.txtTotQtaMancante.ReadOnly = True
        Me.txtTotQtaMancante.Size = New System.Drawing.Size(99, 25)
        Me.txtTotQtaMancante.TabIndex = 0
        Me.txtTotQtaMancante.Text = "0"
        Me.txtTotQtaMancante.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotQtaRichiesta
        '
        Me.txtTotQtaRichiesta.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotQtaRichiesta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotQtaRichiesta.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTotQtaRichiesta.Location = New System.Drawing.Point(142, 402)
        Me.txtTotQtaRichiesta.Name = "txtTotQtaRichiesta"
        Me.txtTotQtaRichiesta.ReadOnly = True
        Me.txtTotQtaRichiesta.Size = New System.Drawing.Size(99, 25)
        Me.txtTotQtaRichiesta.TabIndex = 0
        Me.txtTotQtaRichiesta.Text = "0"
        Me.txtTotQtaRichiesta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(350, 387)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(103, 13)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = " Tot. Qtà Mancante"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTotQtaDisp
        '
        Me.txtTotQtaDisp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotQtaDisp.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotQtaDisp.ForeColor = System.Drawing.Color.DarkRed
        Me.txtTotQtaDisp.Location = New System.Drawing.Point(247, 402)
        Me.txtTotQtaDisp.Name = "txtTotQtaDisp"
        Me.txtTotQtaDisp.ReadOnly = True
        Me.txtTotQtaDisp.Size = New System.Drawing.Size(99, 25)
        Me.txtTotQtaDisp.TabIndex = 0
        Me.txtTotQtaDisp.Text = "0"
        Me.txtTotQtaDisp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox19
        '
        Me.GroupBox19.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox19.Controls.Add(Me.btnStampaDistinta)
        Me.GroupBox19.Controls.Add(Me.btnQtaDaProdurre)
        Me.GroupBox19.Controls.Add(Me.cmbMagArtComposti)
        Me.GroupBox19.Controls.Add(Me.btnSelMagArtComp)
        Me.GroupBox19.Controls.Add(Me.txtQtaDaProdurre)
        Me.GroupBox19.Controls.Add(Me.Label72)
        Me.GroupBox19.Controls.Add(Me.Label10)
        Me.GroupBox19.Controls.Add(Me.opzScaricaInProdElemSeriali)
        Me.GroupBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GroupBox19.Location = New System.Drawing.Point(161, 454)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(898, 75)
        Me.GroupBox19.TabIndex = 2
        Me.GroupBox19.TabStop = False
        '
        'btnStampaDistinta
        '
        Me.btnStampaDistinta.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampaDistinta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampaDistinta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampaDistinta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampaDistinta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampaDistinta.ForeColor = System.Drawing.Color.Black
        Me.btnStampaDistinta.Image = My.Resources.Resources.w10_label_printer_25px
        Me.btnStampaDistinta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampaDistinta.Location = New System.Drawing.Point(751, 27)
        Me.btnStampaDistinta.Name = "btnStampaDistinta"
        Me.btnStampaDistinta.Size = New System.Drawing.Size(128, 38)
        Me.btnStampaDistinta.TabIndex = 0
        Me.btnStampaDistinta.Text = "Stampa Distinta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Produzione"
        Me.btnStampaDistinta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampaDistinta.UseVisualStyleBackColor = False
        '
        'btnQtaDaProdurre
        '
        Me.btnQtaDaProdurre.BackColor = System.Drawing.Color.GhostWhite
        Me.btnQtaDaProdurre.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnQtaDaProdurre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQtaDaProdurre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQtaDaProdurre.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQtaDaProdurre.ForeColor = System.Drawing.Color.Black
        Me.btnQtaDaProdurre.Image = My.Resources.Resources.w10_product_25px
        Me.btnQtaDaProdurre.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQtaDaProdurre.Location = New System.Drawing.Point(606, 27)
        Me.btnQtaDaProdurre.Name = "btnQtaDaProdurre"
        Me.btnQtaDaProdurre.Size = New System.Drawing.Size(128, 38)
        Me.btnQtaDaProdurre.TabIndex = 0
        Me.btnQtaDaProdurre.Text = "Produci Articolo"
        Me.btnQtaDaProdurre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQtaDaProdurre.UseVisualStyleBackColor = False
        '
        'cmbMagArtComposti
        '
        Me.cmbMagArtComposti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagArtComposti.DisplayMember = "IDMagazzino"
        Me.cmbMagArtComposti.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagArtComposti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMagArtComposti.FormattingEnabled = True
        Me.cmbMagArtComposti.Location = New System.Drawing.Point(85, 35)
        Me.cmbMagArtComposti.Name = "cmbMagArtComposti"
        Me.cmbMagArtComposti.Size = New System.Drawing.Size(284, 21)
        Me.cmbMagArtComposti.TabIndex = 0
        Me.cmbMagArtComposti.ValueMember = "IDMagazzino"
        '
        'btnSelMagArtComp
        '
        Me.btnSelMagArtComp.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelMagArtComp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelMagArtComp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelMagArtComp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelMagArtComp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelMagArtComp.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelMagArtComp.Location = New System.Drawing.Point(375, 30)
        Me.btnSelMagArtComp.Name = "btnSelMagArtComp"
        Me.btnSelMagArtComp.Size = New System.Drawing.Size(30, 30)
        Me.btnSelMagArtComp.TabIndex = 0
        Me.btnSelMagArtComp.TabStop = False
        Me.btnSelMagArtComp.UseVisualStyleBackColor = False
        '
        'txtQtaDaProdurre
        '
        Me.txtQtaDaProdurre.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtaDaProdurre.Location = New System.Drawing.Point(534, 34)
        Me.txtQtaDaProdurre.Name = "txtQtaDaProdurre"
        Me.txtQtaDaProdurre.Size = New System.Drawing.Size(49, 22)
        Me.txtQtaDaProdurre.TabIndex = 0
        Me.txtQtaDaProdurre.Text = "1"
        Me.txtQtaDaProdurre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(433, 39)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(95, 13)
        Me.Label72.TabIndex = 0
        Me.Label72.Text = "Q.tà da Produrre:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Magazzino:"
        '
        'opzScaricaInProdElemSeriali
        '
        Me.opzScaricaInProdElemSeriali.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzScaricaInProdElemSeriali.AutoSize = True
        Me.opzScaricaInProdElemSeriali.Checked = True
        Me.opzScaricaInProdElemSeriali.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzScaricaInProdElemSeriali.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzScaricaInProdElemSeriali.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzScaricaInProdElemSeriali.ForeColor = System.Drawing.Color.Black
        Me.opzScaricaInProdElemSeriali.Location = New System.Drawing.Point(606, 5)
        Me.opzScaricaInProdElemSeriali.Name = "opzScaricaInProdElemSeriali"
        Me.opzScaricaInProdElemSeriali.Size = New System.Drawing.Size(273, 17)
        Me.opzScaricaInProdElemSeriali.TabIndex = 0
        Me.opzScaricaInProdElemSeriali.Text = "Scarica singolarmente componenti  con num. Seriale"
        Me.opzScaricaInProdElemSeriali.UseVisualStyleBackColor = True
        '
        'TabSerialiLotti
        '
        Me.TabSerialiLotti.BackColor = System.Drawing.Color.GhostWhite
        Me.TabSerialiLotti.Controls.Add(Me.GroupBox24)
        Me.TabSerialiLotti.Controls.Add(Me.GroupBox23)
        Me.TabSerialiLotti.Controls.Add(Me.GroupBox22)
        Me.TabSerialiLotti.Controls.Add(Me.Label36)
        Me.TabSerialiLotti.Location = New System.Drawing.Point(4, 40)
        Me.TabSerialiLotti.Name = "TabSerialiLotti"
        Me.TabSerialiLotti.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSerialiLotti.Size = New System.Drawing.Size(1067, 546)
        Me.TabSerialiLotti.TabIndex = 0
        Me.TabSerialiLotti.Text = "SERIALI E LOTTI E SCADENZE"
        '
        'GroupBox24
        '
        Me.GroupBox24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox24.Controls.Add(Me.txtCostoEffettivo)
        Me.GroupBox24.Controls.Add(Me.Button6)
        Me.GroupBox24.Controls.Add(Me.Label59)
        Me.GroupBox24.Controls.Add(Me.pan_CostoEffettivo)
        Me.GroupBox24.Controls.Add(Me.txtTotGiacSkLottiSeriali)
        Me.GroupBox24.Controls.Add(Me.Button4)
        Me.GroupBox24.Controls.Add(Me.Button7)
        Me.GroupBox24.Controls.Add(Me.opzVisFornitori)
        Me.GroupBox24.Controls.Add(Me.opzRaggruppaPerDataScad)
        Me.GroupBox24.Controls.Add(Me.btnVisDettLottoSeriale)
        Me.GroupBox24.Location = New System.Drawing.Point(3, 462)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(1060, 69)
        Me.GroupBox24.TabIndex = 1004
        Me.GroupBox24.TabStop = False
        '
        'txtCostoEffettivo
        '
        Me.txtCostoEffettivo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCostoEffettivo.Location = New System.Drawing.Point(789, 33)
        Me.txtCostoEffettivo.Name = "txtCostoEffettivo"
        Me.txtCostoEffettivo.Size = New System.Drawing.Size(72, 25)
        Me.txtCostoEffettivo.TabIndex = 0
        Me.txtCostoEffettivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCostoEffettivo.Visible = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(930, 32)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(40, 23)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "Add"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(462, 14)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(74, 13)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "Tot. Giacenza"
        '
        'pan_CostoEffettivo
        '
        Me.pan_CostoEffettivo.BackColor = System.Drawing.SystemColors.Control
        Me.pan_CostoEffettivo.Controls.Add(Me.lblCostoEffettivo)
        Me.pan_CostoEffettivo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pan_CostoEffettivo.Location = New System.Drawing.Point(1009, 33)
        Me.pan_CostoEffettivo.Name = "pan_CostoEffettivo"
        Me.pan_CostoEffettivo.Size = New System.Drawing.Size(23, 23)
        Me.pan_CostoEffettivo.TabIndex = 16
        Me.pan_CostoEffettivo.Visible = False
        '
        'lblCostoEffettivo
        '
        Me.lblCostoEffettivo.AutoSize = True
        Me.lblCostoEffettivo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCostoEffettivo.Location = New System.Drawing.Point(10, 2)
        Me.lblCostoEffettivo.Name = "lblCostoEffettivo"
        Me.lblCostoEffettivo.Size = New System.Drawing.Size(37, 13)
        Me.lblCostoEffettivo.TabIndex = 14
        Me.lblCostoEffettivo.Text = "Costo"
        '
        'txtTotGiacSkLottiSeriali
        '
        Me.txtTotGiacSkLottiSeriali.Location = New System.Drawing.Point(457, 30)
        Me.txtTotGiacSkLottiSeriali.Name = "txtTotGiacSkLottiSeriali"
        Me.txtTotGiacSkLottiSeriali.ReadOnly = True
        Me.txtTotGiacSkLottiSeriali.Size = New System.Drawing.Size(100, 22)
        Me.txtTotGiacSkLottiSeriali.TabIndex = 0
        Me.txtTotGiacSkLottiSeriali.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(971, 32)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(40, 23)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "Del"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(879, 33)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(40, 23)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "View"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'opzVisFornitori
        '
        Me.opzVisFornitori.AutoSize = True
        Me.opzVisFornitori.Checked = True
        Me.opzVisFornitori.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzVisFornitori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzVisFornitori.Location = New System.Drawing.Point(249, 13)
        Me.opzVisFornitori.Name = "opzVisFornitori"
        Me.opzVisFornitori.Size = New System.Drawing.Size(174, 17)
        Me.opzVisFornitori.TabIndex = 0
        Me.opzVisFornitori.Text = "Distingui per carico Fornitori"
        Me.opzVisFornitori.UseVisualStyleBackColor = True
        Me.opzVisFornitori.Visible = False
        '
        'opzRaggruppaPerDataScad
        '
        Me.opzRaggruppaPerDataScad.AutoSize = True
        Me.opzRaggruppaPerDataScad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRaggruppaPerDataScad.Location = New System.Drawing.Point(249, 36)
        Me.opzRaggruppaPerDataScad.Name = "opzRaggruppaPerDataScad"
        Me.opzRaggruppaPerDataScad.Size = New System.Drawing.Size(160, 17)
        Me.opzRaggruppaPerDataScad.TabIndex = 0
        Me.opzRaggruppaPerDataScad.Text = "Raggruppa per date Scad."
        Me.opzRaggruppaPerDataScad.UseVisualStyleBackColor = True
        '
        'btnVisDettLottoSeriale
        '
        Me.btnVisDettLottoSeriale.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnVisDettLottoSeriale.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVisDettLottoSeriale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisDettLottoSeriale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVisDettLottoSeriale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisDettLottoSeriale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisDettLottoSeriale.ForeColor = System.Drawing.Color.Black
        Me.btnVisDettLottoSeriale.Location = New System.Drawing.Point(18, 19)
        Me.btnVisDettLottoSeriale.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnVisDettLottoSeriale.Name = "btnVisDettLottoSeriale"
        Me.btnVisDettLottoSeriale.Size = New System.Drawing.Size(186, 29)
        Me.btnVisDettLottoSeriale.TabIndex = 0
        Me.btnVisDettLottoSeriale.Text = "Visualizza Dett. Lotto \ Seriale"
        Me.btnVisDettLottoSeriale.UseVisualStyleBackColor = False
        '
        'GroupBox23
        '
        Me.GroupBox23.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox23.Controls.Add(Me.txtDescrLottiSeriali)
        Me.GroupBox23.Location = New System.Drawing.Point(680, 31)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(383, 425)
        Me.GroupBox23.TabIndex = 1003
        Me.GroupBox23.TabStop = False
        '
        'txtDescrLottiSeriali
        '
        Me.txtDescrLottiSeriali.BackColor = System.Drawing.SystemColors.Info
        Me.txtDescrLottiSeriali.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrLottiSeriali.Location = New System.Drawing.Point(25, 21)
        Me.txtDescrLottiSeriali.Multiline = True
        Me.txtDescrLottiSeriali.Name = "txtDescrLottiSeriali"
        Me.txtDescrLottiSeriali.Size = New System.Drawing.Size(336, 386)
        Me.txtDescrLottiSeriali.TabIndex = 0
        '
        'GroupBox22
        '
        Me.GroupBox22.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox22.Controls.Add(Me.btnRefreshElencoLottiSeriali)
        Me.GroupBox22.Controls.Add(Me.CkGiacenzaMinoreZero)
        Me.GroupBox22.Controls.Add(Me.Panel14)
        Me.GroupBox22.Location = New System.Drawing.Point(3, 31)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(671, 425)
        Me.GroupBox22.TabIndex = 1002
        Me.GroupBox22.TabStop = False
        '
        'btnRefreshElencoLottiSeriali
        '
        Me.btnRefreshElencoLottiSeriali.Location = New System.Drawing.Point(6, 385)
        Me.btnRefreshElencoLottiSeriali.Name = "btnRefreshElencoLottiSeriali"
        Me.btnRefreshElencoLottiSeriali.Size = New System.Drawing.Size(123, 23)
        Me.btnRefreshElencoLottiSeriali.TabIndex = 2
        Me.btnRefreshElencoLottiSeriali.Text = "Aggiorna Elenco"
        Me.btnRefreshElencoLottiSeriali.UseVisualStyleBackColor = True
        '
        'CkGiacenzaMinoreZero
        '
        Me.CkGiacenzaMinoreZero.AutoSize = True
        Me.CkGiacenzaMinoreZero.Checked = True
        Me.CkGiacenzaMinoreZero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkGiacenzaMinoreZero.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CkGiacenzaMinoreZero.Location = New System.Drawing.Point(412, 384)
        Me.CkGiacenzaMinoreZero.Name = "CkGiacenzaMinoreZero"
        Me.CkGiacenzaMinoreZero.Size = New System.Drawing.Size(229, 17)
        Me.CkGiacenzaMinoreZero.TabIndex = 1
        Me.CkGiacenzaMinoreZero.Text = "Visualizza lotti con giacenza minore < 0"
        Me.CkGiacenzaMinoreZero.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.dgElencoSerialiLotti)
        Me.Panel14.Location = New System.Drawing.Point(6, 15)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(653, 363)
        Me.Panel14.TabIndex = 0
        '
        'dgElencoSerialiLotti
        '
        Me.dgElencoSerialiLotti.AllowUserToAddRows = False
        Me.dgElencoSerialiLotti.AllowUserToDeleteRows = False
        Me.dgElencoSerialiLotti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgElencoSerialiLotti.ColumnHeadersHeight = 40
        Me.dgElencoSerialiLotti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDArticolo_, Me.SerialeLotto, Me.UM, Me.Giacenza, Me.Scadenza, Me.IDAnagrafica, Me.DataProdLotto_, Me.UltimoFornitore, Me.IdForRiferimento_, Me.NomeFornitoreRiferimento_})
        Me.dgElencoSerialiLotti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElencoSerialiLotti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgElencoSerialiLotti.Location = New System.Drawing.Point(0, 0)
        Me.dgElencoSerialiLotti.MultiSelect = False
        Me.dgElencoSerialiLotti.Name = "dgElencoSerialiLotti"
        Me.dgElencoSerialiLotti.ReadOnly = True
        Me.dgElencoSerialiLotti.RowHeadersVisible = False
        Me.dgElencoSerialiLotti.RowHeadersWidth = 4
        Me.dgElencoSerialiLotti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgElencoSerialiLotti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.DarkBlue
        Me.dgElencoSerialiLotti.RowTemplate.Height = 25
        Me.dgElencoSerialiLotti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElencoSerialiLotti.Size = New System.Drawing.Size(653, 363)
        Me.dgElencoSerialiLotti.TabIndex = 0
        '
        'IDArticolo_
        '
        Me.IDArticolo_.DataPropertyName = "IDArticolo"
        Me.IDArticolo_.HeaderText = "IDArticolo"
        Me.IDArticolo_.Name = "IDArticolo_"
        Me.IDArticolo_.ReadOnly = True
        Me.IDArticolo_.Visible = False
        '
        'SerialeLotto
        '
        Me.SerialeLotto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.SerialeLotto.DataPropertyName = "SerialeLotto"
        Me.SerialeLotto.HeaderText = "Lotto"
        Me.SerialeLotto.Name = "SerialeLotto"
        Me.SerialeLotto.ReadOnly = True
        '
        'UM
        '
        Me.UM.DataPropertyName = "UM"
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.ReadOnly = True
        Me.UM.Visible = False
        Me.UM.Width = 50
        '
        'Giacenza
        '
        Me.Giacenza.DataPropertyName = "Giacenza"
        DataGridViewCellStyle48.Format = "N2"
        DataGridViewCellStyle48.NullValue = "0"
        Me.Giacenza.DefaultCellStyle = DataGridViewCellStyle48
        Me.Giacenza.HeaderText = "Giacenza"
        Me.Giacenza.Name = "Giacenza"
        Me.Giacenza.ReadOnly = True
        Me.Giacenza.Width = 60
        '
        'Scadenza
        '
        Me.Scadenza.DataPropertyName = "Scadenza"
        DataGridViewCellStyle49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle49.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle49.Format = "d"
        DataGridViewCellStyle49.NullValue = Nothing
        DataGridViewCellStyle49.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle49.SelectionForeColor = System.Drawing.Color.Red
        Me.Scadenza.DefaultCellStyle = DataGridViewCellStyle49
        Me.Scadenza.HeaderText = "Scadenza"
        Me.Scadenza.Name = "Scadenza"
        Me.Scadenza.ReadOnly = True
        '
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagraficaFornitore"
        Me.IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.ReadOnly = True
        Me.IDAnagrafica.Visible = False
        '
        'DataProdLotto_
        '
        Me.DataProdLotto_.DataPropertyName = "DataProduzioneLotto"
        DataGridViewCellStyle50.Format = "d"
        Me.DataProdLotto_.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataProdLotto_.HeaderText = "Data Produzione"
        Me.DataProdLotto_.Name = "DataProdLotto_"
        Me.DataProdLotto_.ReadOnly = True
        '
        'UltimoFornitore
        '
        Me.UltimoFornitore.DataPropertyName = "UltimoFornitore"
        Me.UltimoFornitore.HeaderText = "Ultimo Fornitore"
        Me.UltimoFornitore.Name = "UltimoFornitore"
        Me.UltimoFornitore.ReadOnly = True
        Me.UltimoFornitore.Visible = False
        Me.UltimoFornitore.Width = 120
        '
        'IdForRiferimento_
        '
        Me.IdForRiferimento_.DataPropertyName = "IdFornitoreRiferimento"
        Me.IdForRiferimento_.HeaderText = "IdFornitoreRiferimento"
        Me.IdForRiferimento_.Name = "IdForRiferimento_"
        Me.IdForRiferimento_.ReadOnly = True
        Me.IdForRiferimento_.Visible = False
        '
        'NomeFornitoreRiferimento_
        '
        Me.NomeFornitoreRiferimento_.DataPropertyName = "NomeFornitoreRiferimento"
        Me.NomeFornitoreRiferimento_.HeaderText = "Fornitore di Riferimento"
        Me.NomeFornitoreRiferimento_.Name = "NomeFornitoreRiferimento_"
        Me.NomeFornitoreRiferimento_.ReadOnly = True
        Me.NomeFornitoreRiferimento_.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(397, 8)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(273, 20)
        Me.Label36.TabIndex = 1001
        Me.Label36.Text = "SCADENZE ARTICOLI LOTTI E SERIALI"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabTaglieEColori
        '
        Me.TabTaglieEColori.BackColor = System.Drawing.Color.GhostWhite
        Me.TabTaglieEColori.Controls.Add(Me.Label37)
        Me.TabTaglieEColori.Controls.Add(Me.GroupBox26)
        Me.TabTaglieEColori.Controls.Add(Me.GroupBox25)
        Me.TabTaglieEColori.Controls.Add(Me.lblQtaScaricataPerRettifica)
        Me.TabTaglieEColori.Controls.Add(Me.Label80)
        Me.TabTaglieEColori.Controls.Add(Me.lblQtaCaricataPerRettifica)
        Me.TabTaglieEColori.Controls.Add(Me.Label79)
        Me.TabTaglieEColori.Controls.Add(Me.lblQtaCaricataPerSpostamento)
        Me.TabTaglieEColori.Controls.Add(Me.Label92)
        Me.TabTaglieEColori.Controls.Add(Me.lblTotQtàInMag)
        Me.TabTaglieEColori.Controls.Add(Me.Label95)
        Me.TabTaglieEColori.Controls.Add(Me.lblQtaScaricataPerSpostamento)
        Me.TabTaglieEColori.Controls.Add(Me.Label93)
        Me.TabTaglieEColori.Controls.Add(Me.lblQtaScaricataVenduta)
        Me.TabTaglieEColori.Controls.Add(Me.Label82)
        Me.TabTaglieEColori.Controls.Add(Me.lblQtaCaricataAcquistata)
        Me.TabTaglieEColori.Controls.Add(Me.Label81)
        Me.TabTaglieEColori.Location = New System.Drawing.Point(4, 40)
        Me.TabTaglieEColori.Name = "TabTaglieEColori"
        Me.TabTaglieEColori.Size = New System.Drawing.Size(1067, 546)
        Me.TabTaglieEColori.TabIndex = 0
        Me.TabTaglieEColori.Text = "TAGLIE E COLORI"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(401, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(265, 20)
        Me.Label37.TabIndex = 1006
        Me.Label37.Text = "GESTIONE ARTICOLI CON VARIANTI"
        '
        'GroupBox26
        '
        Me.GroupBox26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox26.Controls.Add(Me.btnBarcodeVarianti)
        Me.GroupBox26.Controls.Add(Me.dgTaglieEColori)
        Me.GroupBox26.Controls.Add(Me.btnAddCOlori)
        Me.GroupBox26.Controls.Add(Me.lnkElencoTaglie)
        Me.GroupBox26.Controls.Add(Me.btnVariantiRettificaInMag)
        Me.GroupBox26.Controls.Add(Me.btnVariantiScaricaInMag)
        Me.GroupBox26.Controls.Add(Me.btnVariantiCaricaInMag)
        Me.GroupBox26.Location = New System.Drawing.Point(9, 83)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(1047, 400)
        Me.GroupBox26.TabIndex = 1005
        Me.GroupBox26.TabStop = False
        '
        'btnBarcodeVarianti
        '
        Me.btnBarcodeVarianti.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnBarcodeVarianti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnBarcodeVarianti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBarcodeVarianti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBarcodeVarianti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBarcodeVarianti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBarcodeVarianti.ForeColor = System.Drawing.Color.Black
        Me.btnBarcodeVarianti.Image = My.Resources.Resources.w10_barcode_32px
        Me.btnBarcodeVarianti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBarcodeVarianti.Location = New System.Drawing.Point(654, 353)
        Me.btnBarcodeVarianti.Name = "btnBarcodeVarianti"
        Me.btnBarcodeVarianti.Size = New System.Drawing.Size(130, 40)
        Me.btnBarcodeVarianti.TabIndex = 694
        Me.btnBarcodeVarianti.Text = "Codici a barre " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e prezzi varianti"
        Me.btnBarcodeVarianti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnBarcodeVarianti, "Associa Codici a barre per ciascuna combinazione di taglia e colore")
        Me.btnBarcodeVarianti.UseVisualStyleBackColor = False
        '
        'dgTaglieEColori
        '
        Me.dgTaglieEColori.AllowUserToAddRows = False
        Me.dgTaglieEColori.AllowUserToDeleteRows = False
        Me.dgTaglieEColori.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dgTaglieEColori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgTaglieEColori.GridColor = System.Drawing.SystemColors.ActiveCaption
        Me.dgTaglieEColori.Location = New System.Drawing.Point(5, 3)
        Me.dgTaglieEColori.Name = "dgTaglieEColori"
        Me.dgTaglieEColori.ReadOnly = True
        Me.dgTaglieEColori.Size = New System.Drawing.Size(1037, 344)
        Me.dgTaglieEColori.TabIndex = 0
        '
        'btnAddCOlori
        '
        Me.btnAddCOlori.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAddCOlori.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAddCOlori.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddCOlori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddCOlori.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddCOlori.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCOlori.ForeColor = System.Drawing.Color.Black
        Me.btnAddCOlori.Image = My.Resources.Resources.w10_paint_palette_32px
        Me.btnAddCOlori.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddCOlori.Location = New System.Drawing.Point(4, 353)
        Me.btnAddCOlori.Name = "btnAddCOlori"
        Me.btnAddCOlori.Size = New System.Drawing.Size(130, 40)
        Me.btnAddCOlori.TabIndex = 692
        Me.btnAddCOlori.Text = "Elenco Colori"
        Me.btnAddCOlori.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddCOlori.UseVisualStyleBackColor = False
        '
        'lnkElencoTaglie
        '
        Me.lnkElencoTaglie.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lnkElencoTaglie.BackColor = System.Drawing.Color.GhostWhite
        Me.lnkElencoTaglie.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lnkElencoTaglie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkElencoTaglie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lnkElencoTaglie.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkElencoTaglie.ForeColor = System.Drawing.Color.Black
        Me.lnkElencoTaglie.Image = My.Resources.Resources.w10_taglie_32px
        Me.lnkElencoTaglie.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkElencoTaglie.Location = New System.Drawing.Point(134, 353)
        Me.lnkElencoTaglie.Name = "lnkElencoTaglie"
        Me.lnkElencoTaglie.Size = New System.Drawing.Size(130, 40)
        Me.lnkElencoTaglie.TabIndex = 693
        Me.lnkElencoTaglie.Text = "Elenco Taglie"
        Me.lnkElencoTaglie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkElencoTaglie.UseVisualStyleBackColor = False
        '
        'btnVariantiRettificaInMag
        '
        Me.btnVariantiRettificaInMag.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnVariantiRettificaInMag.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVariantiRettificaInMag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVariantiRettificaInMag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVariantiRettificaInMag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVariantiRettificaInMag.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVariantiRettificaInMag.ForeColor = System.Drawing.Color.Black
        Me.btnVariantiRettificaInMag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVariantiRettificaInMag.Location = New System.Drawing.Point(524, 353)
        Me.btnVariantiRettificaInMag.Name = "btnVariantiRettificaInMag"
        Me.btnVariantiRettificaInMag.Size = New System.Drawing.Size(130, 40)
        Me.btnVariantiRettificaInMag.TabIndex = 3
        Me.btnVariantiRettificaInMag.Text = "Rettifica giacenze"
        Me.btnVariantiRettificaInMag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVariantiRettificaInMag.UseVisualStyleBackColor = False
        '
        'btnVariantiScaricaInMag
        '
        Me.btnVariantiScaricaInMag.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnVariantiScaricaInMag.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVariantiScaricaInMag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVariantiScaricaInMag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVariantiScaricaInMag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVariantiScaricaInMag.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVariantiScaricaInMag.ForeColor = System.Drawing.Color.Black
        Me.btnVariantiScaricaInMag.Image = My.Resources.Resources.w10minus_32px
        Me.btnVariantiScaricaInMag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVariantiScaricaInMag.Location = New System.Drawing.Point(394, 353)
        Me.btnVariantiScaricaInMag.Name = "btnVariantiScaricaInMag"
        Me.btnVariantiScaricaInMag.Size = New System.Drawing.Size(130, 40)
        Me.btnVariantiScaricaInMag.TabIndex = 2
        Me.btnVariantiScaricaInMag.Text = "Scarica " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in magazzino"
        Me.btnVariantiScaricaInMag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVariantiScaricaInMag.UseVisualStyleBackColor = False
        '
        'btnVariantiCaricaInMag
        '
        Me.btnVariantiCaricaInMag.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnVariantiCaricaInMag.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVariantiCaricaInMag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVariantiCaricaInMag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVariantiCaricaInMag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVariantiCaricaInMag.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVariantiCaricaInMag.ForeColor = System.Drawing.Color.Black
        Me.btnVariantiCaricaInMag.Image = My.Resources.Resources.w10_add_32px
        Me.btnVariantiCaricaInMag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVariantiCaricaInMag.Location = New System.Drawing.Point(264, 353)
        Me.btnVariantiCaricaInMag.Name = "btnVariantiCaricaInMag"
        Me.btnVariantiCaricaInMag.Size = New System.Drawing.Size(130, 40)
        Me.btnVariantiCaricaInMag.TabIndex = 1
        Me.btnVariantiCaricaInMag.Text = "Carica" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " in magazzino"
        Me.btnVariantiCaricaInMag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVariantiCaricaInMag.UseVisualStyleBackColor = False
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox25.Controls.Add(Me.Label83)
        Me.GroupBox25.Controls.Add(Me.cmbMagRifTagleEColori)
        Me.GroupBox25.Controls.Add(Me.btnTipoDiTaglia)
        Me.GroupBox25.Controls.Add(Me.Button8)
        Me.GroupBox25.Controls.Add(Me.txtIDTaglia)
        Me.GroupBox25.Controls.Add(Me.Label3)
        Me.GroupBox25.Controls.Add(Me.Label90)
        Me.GroupBox25.Controls.Add(Me.cmbCollezione)
        Me.GroupBox25.Controls.Add(Me.cmbTipoDiTaglia)
        Me.GroupBox25.Controls.Add(Me.Label78)
        Me.GroupBox25.Location = New System.Drawing.Point(8, 19)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(1048, 61)
        Me.GroupBox25.TabIndex = 1004
        Me.GroupBox25.TabStop = False
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(477, 16)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(50, 13)
        Me.Label83.TabIndex = 769
        Me.Label83.Text = "ID Taglia"
        '
        'cmbMagRifTagleEColori
        '
        Me.cmbMagRifTagleEColori.BackColor = System.Drawing.Color.White
        Me.cmbMagRifTagleEColori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagRifTagleEColori.DisplayMember = "Magazzino"
        Me.cmbMagRifTagleEColori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagRifTagleEColori.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMagRifTagleEColori.FormattingEnabled = True
        Me.cmbMagRifTagleEColori.Location = New System.Drawing.Point(17, 32)
        Me.cmbMagRifTagleEColori.Name = "cmbMagRifTagleEColori"
        Me.cmbMagRifTagleEColori.Size = New System.Drawing.Size(224, 21)
        Me.cmbMagRifTagleEColori.TabIndex = 512
        Me.cmbMagRifTagleEColori.ValueMember = "IDMagazzino"
        '
        'btnTipoDiTaglia
        '
        Me.btnTipoDiTaglia.BackColor = System.Drawing.Color.GhostWhite
        Me.btnTipoDiTaglia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTipoDiTaglia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTipoDiTaglia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTipoDiTaglia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTipoDiTaglia.Image = My.Resources.Resources.w10_search_25px
        Me.btnTipoDiTaglia.Location = New System.Drawing.Point(542, 27)
        Me.btnTipoDiTaglia.Name = "btnTipoDiTaglia"
        Me.btnTipoDiTaglia.Size = New System.Drawing.Size(30, 30)
        Me.btnTipoDiTaglia.TabIndex = 1
        Me.btnTipoDiTaglia.TabStop = False
        Me.btnTipoDiTaglia.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(741, 3)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(36, 23)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "test "
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        '
        'txtIDTaglia
        '
        Me.txtIDTaglia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDTaglia.Location = New System.Drawing.Point(477, 31)
        Me.txtIDTaglia.Name = "txtIDTaglia"
        Me.txtIDTaglia.ReadOnly = True
        Me.txtIDTaglia.Size = New System.Drawing.Size(62, 22)
        Me.txtIDTaglia.TabIndex = 0
        Me.txtIDTaglia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(598, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 768
        Me.Label3.Text = "Collezione"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(16, 16)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(139, 13)
        Me.Label90.TabIndex = 513
        Me.Label90.Text = "Magazzino di riferimento:"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmbCollezione
        '
        Me.cmbCollezione.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCollezione.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCollezione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCollezione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCollezione.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbCollezione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollezione.FormattingEnabled = True
        Me.cmbCollezione.Items.AddRange(New Object() {"", "ANNUALE", "INVERNALE", "PRIMAVERILE", "ESTIVA", "AUTUNNALE"})
        Me.cmbCollezione.Location = New System.Drawing.Point(593, 32)
        Me.cmbCollezione.Name = "cmbCollezione"
        Me.cmbCollezione.Size = New System.Drawing.Size(191, 21)
        Me.cmbCollezione.TabIndex = 767
        Me.cmbCollezione.TabStop = False
        '
        'cmbTipoDiTaglia
        '
        Me.cmbTipoDiTaglia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbTipoDiTaglia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipoDiTaglia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoDiTaglia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDiTaglia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDiTaglia.FormattingEnabled = True
        Me.cmbTipoDiTaglia.Location = New System.Drawing.Point(255, 32)
        Me.cmbTipoDiTaglia.Name = "cmbTipoDiTaglia"
        Me.cmbTipoDiTaglia.Size = New System.Drawing.Size(217, 21)
        Me.cmbTipoDiTaglia.TabIndex = 0
        Me.cmbTipoDiTaglia.TabStop = False
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(263, 16)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(68, 13)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "Set di taglie"
        '
        'lblQtaScaricataPerRettifica
        '
        Me.lblQtaScaricataPerRettifica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQtaScaricataPerRettifica.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaScaricataPerRettifica.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtaScaricataPerRettifica.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaScaricataPerRettifica.Location = New System.Drawing.Point(68, 519)
        Me.lblQtaScaricataPerRettifica.Name = "lblQtaScaricataPerRettifica"
        Me.lblQtaScaricataPerRettifica.Size = New System.Drawing.Size(100, 20)
        Me.lblQtaScaricataPerRettifica.TabIndex = 766
        Me.lblQtaScaricataPerRettifica.Text = "0"
        Me.lblQtaScaricataPerRettifica.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label80
        '
        Me.Label80.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(70, 490)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(96, 26)
        Me.Label80.TabIndex = 765
        Me.Label80.Text = "Qtà Scaricata per " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "rettifica Mag."
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQtaCaricataPerRettifica
        '
        Me.lblQtaCaricataPerRettifica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQtaCaricataPerRettifica.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaCaricataPerRettifica.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtaCaricataPerRettifica.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaCaricataPerRettifica.Location = New System.Drawing.Point(-170, 542)
        Me.lblQtaCaricataPerRettifica.Name = "lblQtaCaricataPerRettifica"
        Me.lblQtaCaricataPerRettifica.Size = New System.Drawing.Size(100, 20)
        Me.lblQtaCaricataPerRettifica.TabIndex = 764
        Me.lblQtaCaricataPerRettifica.Text = "0"
        Me.lblQtaCaricataPerRettifica.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label79
        '
        Me.Label79.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(-170, 513)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(92, 26)
        Me.Label79.TabIndex = 763
        Me.Label79.Text = "Qtà Caricata per " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "rettifica Mag."
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblQtaCaricataPerSpostamento
        '
        Me.lblQtaCaricataPerSpostamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQtaCaricataPerSpostamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaCaricataPerSpostamento.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtaCaricataPerSpostamento.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaCaricataPerSpostamento.Location = New System.Drawing.Point(186, 519)
        Me.lblQtaCaricataPerSpostamento.Name = "lblQtaCaricataPerSpostamento"
        Me.lblQtaCaricataPerSpostamento.Size = New System.Drawing.Size(100, 20)
        Me.lblQtaCaricataPerSpostamento.TabIndex = 758
        Me.lblQtaCaricataPerSpostamento.Text = "0"
        Me.lblQtaCaricataPerSpostamento.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label92
        '
        Me.Label92.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(185, 490)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(103, 26)
        Me.Label92.TabIndex = 757
        Me.Label92.Text = "Qtà Caricata per " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "spostamento Mag."
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotQtàInMag
        '
        Me.lblTotQtàInMag.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotQtàInMag.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotQtàInMag.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotQtàInMag.ForeColor = System.Drawing.Color.Blue
        Me.lblTotQtàInMag.Location = New System.Drawing.Point(647, 519)
        Me.lblTotQtàInMag.Name = "lblTotQtàInMag"
        Me.lblTotQtàInMag.Size = New System.Drawing.Size(100, 20)
        Me.lblTotQtàInMag.TabIndex = 762
        Me.lblTotQtàInMag.Text = "0"
        Me.lblTotQtàInMag.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label95
        '
        Me.Label95.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(660, 490)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(73, 26)
        Me.Label95.TabIndex = 761
        Me.Label95.Text = "Tot. Quantità" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Magazzino"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQtaScaricataPerSpostamento
        '
        Me.lblQtaScaricataPerSpostamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQtaScaricataPerSpostamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaScaricataPerSpostamento.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtaScaricataPerSpostamento.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaScaricataPerSpostamento.Location = New System.Drawing.Point(304, 519)
        Me.lblQtaScaricataPerSpostamento.Name = "lblQtaScaricataPerSpostamento"
        Me.lblQtaScaricataPerSpostamento.Size = New System.Drawing.Size(100, 20)
        Me.lblQtaScaricataPerSpostamento.TabIndex = 760
        Me.lblQtaScaricataPerSpostamento.Text = "0"
        Me.lblQtaScaricataPerSpostamento.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label93
        '
        Me.Label93.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(303, 490)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(103, 26)
        Me.Label93.TabIndex = 759
        Me.Label93.Text = "Qtà Scaricata per " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "spostamento Mag."
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQtaScaricataVenduta
        '
        Me.lblQtaScaricataVenduta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQtaScaricataVenduta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaScaricataVenduta.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtaScaricataVenduta.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaScaricataVenduta.Location = New System.Drawing.Point(536, 519)
        Me.lblQtaScaricataVenduta.Name = "lblQtaScaricataVenduta"
        Me.lblQtaScaricataVenduta.Size = New System.Drawing.Size(100, 20)
        Me.lblQtaScaricataVenduta.TabIndex = 756
        Me.lblQtaScaricataVenduta.Text = "0"
        Me.lblQtaScaricataVenduta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label82
        '
        Me.Label82.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(548, 490)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(76, 26)
        Me.Label82.TabIndex = 755
        Me.Label82.Text = "Qtà Scaricata " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Venduta"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQtaCaricataAcquistata
        '
        Me.lblQtaCaricataAcquistata.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQtaCaricataAcquistata.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaCaricataAcquistata.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
