Partial Class Form_Impostazioni
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.GroupBox18.Controls.Add(Me.btnModPagPredef3)
        Me.GroupBox18.Controls.Add(Me.txtDescrBtn2ModPagVB)
        Me.GroupBox18.Controls.Add(Me.btnModPagPredef2)
        Me.GroupBox18.Controls.Add(Me.txtDescrBtn1ModPagVB)
        Me.GroupBox18.Controls.Add(Me.Label126)
        Me.GroupBox18.Controls.Add(Me.Label127)
        Me.GroupBox18.Controls.Add(Me.btnModPagPredef1)
        Me.GroupBox18.Location = New System.Drawing.Point(10, 7)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(453, 244)
        Me.GroupBox18.TabIndex = 637
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Impostazione Pulsanti Pagamenti Rapidi Vendita a Banco"
        '
        'lnkCancModPagPredef4
        '
        Me.lnkCancModPagPredef4.AutoSize = True
        Me.lnkCancModPagPredef4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lnkCancModPagPredef4.Location = New System.Drawing.Point(335, 172)
        Me.lnkCancModPagPredef4.Name = "lnkCancModPagPredef4"
        Me.lnkCancModPagPredef4.Size = New System.Drawing.Size(48, 13)
        Me.lnkCancModPagPredef4.TabIndex = 675
        Me.lnkCancModPagPredef4.TabStop = True
        Me.lnkCancModPagPredef4.Text = "Cancella"
        '
        'lnkCancModPagPredef3
        '
        Me.lnkCancModPagPredef3.AutoSize = True
        Me.lnkCancModPagPredef3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lnkCancModPagPredef3.Location = New System.Drawing.Point(335, 127)
        Me.lnkCancModPagPredef3.Name = "lnkCancModPagPredef3"
        Me.lnkCancModPagPredef3.Size = New System.Drawing.Size(48, 13)
        Me.lnkCancModPagPredef3.TabIndex = 674
        Me.lnkCancModPagPredef3.TabStop = True
        Me.lnkCancModPagPredef3.Text = "Cancella"
        '
        'lnkCancModPagPredef2
        '
        Me.lnkCancModPagPredef2.AutoSize = True
        Me.lnkCancModPagPredef2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lnkCancModPagPredef2.Location = New System.Drawing.Point(335, 82)
        Me.lnkCancModPagPredef2.Name = "lnkCancModPagPredef2"
        Me.lnkCancModPagPredef2.Size = New System.Drawing.Size(48, 13)
        Me.lnkCancModPagPredef2.TabIndex = 673
        Me.lnkCancModPagPredef2.TabStop = True
        Me.lnkCancModPagPredef2.Text = "Cancella"
        '
        'lnkCancModPagPredef1
        '
        Me.lnkCancModPagPredef1.AutoSize = True
        Me.lnkCancModPagPredef1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lnkCancModPagPredef1.Location = New System.Drawing.Point(335, 36)
        Me.lnkCancModPagPredef1.Name = "lnkCancModPagPredef1"
        Me.lnkCancModPagPredef1.Size = New System.Drawing.Size(48, 13)
        Me.lnkCancModPagPredef1.TabIndex = 672
        Me.lnkCancModPagPredef1.TabStop = True
        Me.lnkCancModPagPredef1.Text = "Cancella"
        '
        'txtIDModPag4
        '
        Me.txtIDModPag4.AcceptsReturn = True
        Me.txtIDModPag4.AcceptsTab = True
        Me.txtIDModPag4.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDModPag4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtIDModPag4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDModPag4.Location = New System.Drawing.Point(176, 168)
        Me.txtIDModPag4.MaxLength = 3276700
        Me.txtIDModPag4.Name = "txtIDModPag4"
        Me.txtIDModPag4.ReadOnly = True
        Me.txtIDModPag4.Size = New System.Drawing.Size(50, 20)
        Me.txtIDModPag4.TabIndex = 646
        Me.txtIDModPag4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDModPag4.Visible = False
        '
        'txtIDModPag3
        '
        Me.txtIDModPag3.AcceptsReturn = True
        Me.txtIDModPag3.AcceptsTab = True
        Me.txtIDModPag3.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDModPag3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtIDModPag3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDModPag3.Location = New System.Drawing.Point(176, 120)
        Me.txtIDModPag3.MaxLength = 3276700
        Me.txtIDModPag3.Name = "txtIDModPag3"
        Me.txtIDModPag3.ReadOnly = True
        Me.txtIDModPag3.Size = New System.Drawing.Size(50, 20)
        Me.txtIDModPag3.TabIndex = 645
        Me.txtIDModPag3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDModPag3.Visible = False
        '
        'txtIDModPag2
        '
        Me.txtIDModPag2.AcceptsReturn = True
        Me.txtIDModPag2.AcceptsTab = True
        Me.txtIDModPag2.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDModPag2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtIDModPag2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDModPag2.Location = New System.Drawing.Point(176, 75)
        Me.txtIDModPag2.MaxLength = 3276700
        Me.txtIDModPag2.Name = "txtIDModPag2"
        Me.txtIDModPag2.ReadOnly = True
        Me.txtIDModPag2.Size = New System.Drawing.Size(50, 20)
        Me.txtIDModPag2.TabIndex = 644
        Me.txtIDModPag2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDModPag2.Visible = False
        '
        'txtIDModPag1
        '
        Me.txtIDModPag1.AcceptsReturn = True
        Me.txtIDModPag1.AcceptsTab = True
        Me.txtIDModPag1.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDModPag1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtIDModPag1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDModPag1.Location = New System.Drawing.Point(176, 30)
        Me.txtIDModPag1.MaxLength = 3276700
        Me.txtIDModPag1.Name = "txtIDModPag1"
        Me.txtIDModPag1.ReadOnly = True
        Me.txtIDModPag1.Size = New System.Drawing.Size(50, 20)
        Me.txtIDModPag1.TabIndex = 643
        Me.txtIDModPag1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDModPag1.Visible = False
        '
        'txtDescrBtn4ModPagVB
        '
        Me.txtDescrBtn4ModPagVB.Location = New System.Drawing.Point(32, 187)
        Me.txtDescrBtn4ModPagVB.MaxLength = 18
        Me.txtDescrBtn4ModPagVB.Name = "txtDescrBtn4ModPagVB"
        Me.txtDescrBtn4ModPagVB.Size = New System.Drawing.Size(353, 22)
        Me.txtDescrBtn4ModPagVB.TabIndex = 640
        '
        'btnModPagPredef4
        '
        Me.btnModPagPredef4.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModPagPredef4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModPagPredef4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModPagPredef4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModPagPredef4.Image = My.Resources.Resources.w10_search_25px
        Me.btnModPagPredef4.Location = New System.Drawing.Point(387, 183)
        Me.btnModPagPredef4.Name = "btnModPagPredef4"
        Me.btnModPagPredef4.Size = New System.Drawing.Size(30, 30)
        Me.btnModPagPredef4.TabIndex = 642
        Me.btnModPagPredef4.TabStop = False
        Me.btnModPagPredef4.UseVisualStyleBackColor = False
        '
        'txtDescrBtn3ModPagVB
        '
        Me.txtDescrBtn3ModPagVB.Location = New System.Drawing.Point(32, 142)
        Me.txtDescrBtn3ModPagVB.MaxLength = 18
        Me.txtDescrBtn3ModPagVB.Name = "txtDescrBtn3ModPagVB"
        Me.txtDescrBtn3ModPagVB.Size = New System.Drawing.Size(353, 22)
        Me.txtDescrBtn3ModPagVB.TabIndex = 637
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(29, 172)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(129, 13)
        Me.Label128.TabIndex = 641
        Me.Label128.Text = "Pulsante 4 - Descrizione"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(29, 127)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(129, 13)
        Me.Label129.TabIndex = 638
        Me.Label129.Text = "Pulsante 3 - Descrizione"
        '
        'btnModPagPredef3
        '
        Me.btnModPagPredef3.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModPagPredef3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModPagPredef3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModPagPredef3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModPagPredef3.Image = My.Resources.Resources.w10_search_25px
        Me.btnModPagPredef3.Location = New System.Drawing.Point(387, 138)
        Me.btnModPagPredef3.Name = "btnModPagPredef3"
        Me.btnModPagPredef3.Size = New System.Drawing.Size(30, 30)
        Me.btnModPagPredef3.TabIndex = 639
        Me.btnModPagPredef3.TabStop = False
        Me.btnModPagPredef3.UseVisualStyleBackColor = False
        '
        'txtDescrBtn2ModPagVB
        '
        Me.txtDescrBtn2ModPagVB.Location = New System.Drawing.Point(32, 97)
        Me.txtDescrBtn2ModPagVB.MaxLength = 18
        Me.txtDescrBtn2ModPagVB.Name = "txtDescrBtn2ModPagVB"
        Me.txtDescrBtn2ModPagVB.Size = New System.Drawing.Size(353, 22)
        Me.txtDescrBtn2ModPagVB.TabIndex = 634
        '
        'btnModPagPredef2
        '
        Me.btnModPagPredef2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModPagPredef2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModPagPredef2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModPagPredef2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModPagPredef2.Image = My.Resources.Resources.w10_search_25px
        Me.btnModPagPredef2.Location = New System.Drawing.Point(387, 93)
        Me.btnModPagPredef2.Name = "btnModPagPredef2"
        Me.btnModPagPredef2.Size = New System.Drawing.Size(30, 30)
        Me.btnModPagPredef2.TabIndex = 636
        Me.btnModPagPredef2.TabStop = False
        Me.btnModPagPredef2.UseVisualStyleBackColor = False
        '
        'txtDescrBtn1ModPagVB
        '
        Me.txtDescrBtn1ModPagVB.Location = New System.Drawing.Point(32, 52)
        Me.txtDescrBtn1ModPagVB.MaxLength = 18
        Me.txtDescrBtn1ModPagVB.Name = "txtDescrBtn1ModPagVB"
        Me.txtDescrBtn1ModPagVB.Size = New System.Drawing.Size(353, 22)
        Me.txtDescrBtn1ModPagVB.TabIndex = 631
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(29, 82)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(129, 13)
        Me.Label126.TabIndex = 635
        Me.Label126.Text = "Pulsante 2 - Descrizione"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(29, 37)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(129, 13)
        Me.Label127.TabIndex = 632
        Me.Label127.Text = "Pulsante 1 - Descrizione"
        '
        'btnModPagPredef1
        '
        Me.btnModPagPredef1.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModPagPredef1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModPagPredef1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModPagPredef1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModPagPredef1.Image = My.Resources.Resources.w10_search_25px
        Me.btnModPagPredef1.Location = New System.Drawing.Point(387, 48)
        Me.btnModPagPredef1.Name = "btnModPagPredef1"
        Me.btnModPagPredef1.Size = New System.Drawing.Size(30, 30)
        Me.btnModPagPredef1.TabIndex = 633
        Me.btnModPagPredef1.TabStop = False
        Me.btnModPagPredef1.UseVisualStyleBackColor = False
        '
        'TabBarcode
        '
        Me.TabBarcode.BackColor = System.Drawing.Color.LightGray
        Me.TabBarcode.Controls.Add(Me.Panel17)
        Me.TabBarcode.Location = New System.Drawing.Point(4, 22)
        Me.TabBarcode.Name = "TabBarcode"
        Me.TabBarcode.Padding = New System.Windows.Forms.Padding(3)
        Me.TabBarcode.Size = New System.Drawing.Size(960, 577)
        Me.TabBarcode.TabIndex = 3
        Me.TabBarcode.Text = "Gestione Codici a Barre"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.SystemColors.Control
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.GroupBox2)
        Me.Panel17.Controls.Add(Me.Label169)
        Me.Panel17.Controls.Add(Me.chkInsRapidoBarcodeInDOc)
        Me.Panel17.Controls.Add(Me.lblSoloNumeri)
        Me.Panel17.Controls.Add(Me.panSpecBarcode)
        Me.Panel17.Controls.Add(Me.imgBarcode)
        Me.Panel17.Controls.Add(Me.Label138)
        Me.Panel17.Controls.Add(Me.cmbTipoBarcode)
        Me.Panel17.Controls.Add(Me.lblBarcodeBase)
        Me.Panel17.Controls.Add(Me.txtBarcodePartenza)
        Me.Panel17.Controls.Add(Me.opzBarcodeAutom)
        Me.Panel17.Controls.Add(Me.Label137)
        Me.Panel17.Location = New System.Drawing.Point(6, 5)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(948, 564)
        Me.Panel17.TabIndex = 744
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnGestioneBarcodeDuplicati)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 220)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 197)
        Me.GroupBox2.TabIndex = 908
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Manutenzione"
        '
        'btnGestioneBarcodeDuplicati
        '
        Me.btnGestioneBarcodeDuplicati.BackColor = System.Drawing.Color.GhostWhite
        Me.btnGestioneBarcodeDuplicati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGestioneBarcodeDuplicati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGestioneBarcodeDuplicati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGestioneBarcodeDuplicati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnGestioneBarcodeDuplicati.ForeColor = System.Drawing.Color.Black
        Me.btnGestioneBarcodeDuplicati.Image = My.Resources.Resources.w10_settings_22px
        Me.btnGestioneBarcodeDuplicati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGestioneBarcodeDuplicati.Location = New System.Drawing.Point(5, 35)
        Me.btnGestioneBarcodeDuplicati.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnGestioneBarcodeDuplicati.Name = "btnGestioneBarcodeDuplicati"
        Me.btnGestioneBarcodeDuplicati.Size = New System.Drawing.Size(134, 45)
        Me.btnGestioneBarcodeDuplicati.TabIndex = 907
        Me.btnGestioneBarcodeDuplicati.TabStop = False
        Me.btnGestioneBarcodeDuplicati.Text = "Gestione Barcode Duplicati"
        Me.btnGestioneBarcodeDuplicati.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnGestioneBarcodeDuplicati.UseVisualStyleBackColor = False
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.BackColor = System.Drawing.SystemColors.Info
        Me.Label169.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label169.ForeColor = System.Drawing.Color.Maroon
        Me.Label169.Location = New System.Drawing.Point(9, 163)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(293, 26)
        Me.Label169.TabIndex = 743
        Me.Label169.Text = "Se non è selezionata l'Articolo verrà inserito nelle righe " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dopo aver s" &
    "celto la quantità"
        '
        'chkInsRapidoBarcodeInDOc
        '
        Me.chkInsRapidoBarcodeInDOc.AutoSize = True
        Me.chkInsRapidoBarcodeInDOc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkInsRapidoBarcodeInDOc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkInsRapidoBarcodeInDOc.Location = New System.Drawing.Point(8, 140)
        Me.chkInsRapidoBarcodeInDOc.Name = "chkInsRapidoBarcodeInDOc"
        Me.chkInsRapidoBarcodeInDOc.Size = New System.Drawing.Size(241, 17)
        Me.chkInsRapidoBarcodeInDOc.TabIndex = 742
        Me.chkInsRapidoBarcodeInDOc.Text = "Inserimento rapido Articoli nei Documenti"
        Me.chkInsRapidoBarcodeInDOc.UseVisualStyleBackColor = True
        '
        'lblSoloNumeri
        '
        Me.lblSoloNumeri.AutoSize = True
        Me.lblSoloNumeri.Font = New System.Drawing.Font("Arial Narrow", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoloNumeri.ForeColor = System.Drawing.Color.Brown
        Me.lblSoloNumeri.Location = New System.Drawing.Point(272, 103)
        Me.lblSoloNumeri.Name = "lblSoloNumeri"
        Me.lblSoloNumeri.Size = New System.Drawing.Size(71, 16)
        Me.lblSoloNumeri.TabIndex = 625
        Me.lblSoloNumeri.Text = "Solo Numeri"
        Me.lblSoloNumeri.Visible = False
        '
        'panSpecBarcode
        '
        Me.panSpecBarcode.BackColor = System.Drawing.SystemColors.Info
        Me.panSpecBarcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panSpecBarcode.Controls.Add(Me.lblInfoBarcode)
        Me.panSpecBarcode.Location = New System.Drawing.Point(410, 130)
        Me.panSpecBarcode.Name = "panSpecBarcode"
        Me.panSpecBarcode.Size = New System.Drawing.Size(395, 256)
        Me.panSpecBarcode.TabIndex = 624
        '
        'lblInfoBarcode
        '
        Me.lblInfoBarcode.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoBarcode.Location = New System.Drawing.Point(8, 10)
        Me.lblInfoBarcode.Name = "lblInfoBarcode"
        Me.lblInfoBarcode.Size = New System.Drawing.Size(377, 232)
        Me.lblInfoBarcode.TabIndex = 0
        Me.lblInfoBarcode.Text = "Specifiche Barcode"
        '
        'imgBarcode
        '
        Me.imgBarcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgBarcode.Location = New System.Drawing.Point(410, 25)
        Me.imgBarcode.Name = "imgBarcode"
        Me.imgBarcode.Size = New System.Drawing.Size(278, 92)
        Me.imgBarcode.TabIndex = 623
        Me.imgBarcode.TabStop = False
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label138.Location = New System.Drawing.Point(9, 64)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(74, 13)
        Me.Label138.TabIndex = 622
        Me.Label138.Text = "Tipo Codifica"
        '
        'cmbTipoBarcode
        '
        Me.cmbTipoBarcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbTipoBarcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipoBarcode.BackColor = System.Drawing.Color.Lavender
        Me.cmbTipoBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoBarcode.DisplayMember = "Descrizione"
        Me.cmbTipoBarcode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoBarcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbTipoBarcode.FormattingEnabled = True
        Me.cmbTipoBarcode.Location = New System.Drawing.Point(9, 80)
        Me.cmbTipoBarcode.Name = "cmbTipoBarcode"
        Me.cmbTipoBarcode.Size = New System.Drawing.Size(211, 21)
        Me.cmbTipoBarcode.TabIndex = 621
        Me.cmbTipoBarcode.ValueMember = "IDCodiceIva"
        '
        'lblBarcodeBase
        '
        Me.lblBarcodeBase.AutoSize = True
        Me.lblBarcodeBase.Location = New System.Drawing.Point(235, 64)
        Me.lblBarcodeBase.Name = "lblBarcodeBase"
        Me.lblBarcodeBase.Size = New System.Drawing.Size(67, 13)
        Me.lblBarcodeBase.TabIndex = 620
        Me.lblBarcodeBase.Text = "codice fisso"
        Me.lblBarcodeBase.Visible = False
        '
        'txtBarcodePartenza
        '
        Me.txtBarcodePartenza.Location = New System.Drawing.Point(238, 80)
        Me.txtBarcodePartenza.MaxLength = 5
        Me.txtBarcodePartenza.Name = "txtBarcodePartenza"
        Me.txtBarcodePartenza.Size = New System.Drawing.Size(134, 22)
        Me.txtBarcodePartenza.TabIndex = 619
        Me.txtBarcodePartenza.Visible = False
        '
        'opzBarcodeAutom
        '
        Me.opzBarcodeAutom.AutoSize = True
        Me.opzBarcodeAutom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzBarcodeAutom.Location = New System.Drawing.Point(9, 32)
        Me.opzBarcodeAutom.Name = "opzBarcodeAutom"
        Me.opzBarcodeAutom.Size = New System.Drawing.Size(156, 17)
        Me.opzBarcodeAutom.TabIndex = 618
        Me.opzBarcodeAutom.Text = "Genera Automaticamente"
        Me.opzBarcodeAutom.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label137.Location = New System.Drawing.Point(4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(179, 21)
        Me.Label137.TabIndex = 579
        Me.Label137.Text = "Gestione Codice a Barre "
        '
        'TabAnagrafica
        '
        Me.TabAnagrafica.BackColor = System.Drawing.Color.LightGray
        Me.TabAnagrafica.Controls.Add(Me.Panel11)
        Me.TabAnagrafica.Controls.Add(Me.Panel6)
        Me.TabAnagrafica.Controls.Add(Me.Panel4)
        Me.TabAnagrafica.Controls.Add(Me.Panel3)
        Me.TabAnagrafica.Controls.Add(Me.Panel1)
        Me.TabAnagrafica.Location = New System.Drawing.Point(4, 44)
        Me.TabAnagrafica.Name = "TabAnagrafica"
        Me.TabAnagrafica.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAnagrafica.Size = New System.Drawing.Size(979, 615)
        Me.TabAnagrafica.TabIndex = 0
        Me.TabAnagrafica.Text = "ANAGRAFICA AZIENDA"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.SystemColors.Control
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label170)
        Me.Panel11.Controls.Add(Me.txtBanca)
        Me.Panel11.Controls.Add(Me.Label171)
        Me.Panel11.Controls.Add(Me.txtCodIBAN)
        Me.Panel11.Controls.Add(Me.btnBanca)
        Me.Panel11.Location = New System.Drawing.Point(5, 532)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(968, 79)
        Me.Panel11.TabIndex = 897
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label170.Location = New System.Drawing.Point(533, 6)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(73, 13)
        Me.Label170.TabIndex = 653
        Me.Label170.Text = "Codice IBAN:"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBanca
        '
        Me.txtBanca.AcceptsReturn = True
        Me.txtBanca.AcceptsTab = True
        Me.txtBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtBanca.Location = New System.Drawing.Point(10, 25)
        Me.txtBanca.Name = "txtBanca"
        Me.txtBanca.ReadOnly = True
        Me.txtBanca.Size = New System.Drawing.Size(519, 22)
        Me.txtBanca.TabIndex = 649
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label171.Location = New System.Drawing.Point(7, 7)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(110, 13)
        Me.Label171.TabIndex = 650
        Me.Label171.Text = "BANCA PREDEFINITA"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCodIBAN
        '
        Me.txtCodIBAN.AcceptsReturn = True
        Me.txtCodIBAN.AcceptsTab = True
        Me.txtCodIBAN.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodIBAN.Location = New System.Drawing.Point(536, 25)
        Me.txtCodIBAN.Name = "txtCodIBAN"
        Me.txtCodIBAN.ReadOnly = True
        Me.txtCodIBAN.Size = New System.Drawing.Size(281, 22)
        Me.txtCodIBAN.TabIndex = 652
        '
        'btnBanca
        '
        Me.btnBanca.BackColor = System.Drawing.Color.GhostWhite
        Me.btnBanca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBanca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnBanca.ForeColor = System.Drawing.Color.Black
        Me.btnBanca.Image = My.Resources.Resources.w10_search_25px
        Me.btnBanca.Location = New System.Drawing.Point(822, 21)
        Me.btnBanca.Name = "btnBanca"
        Me.btnBanca.Size = New System.Drawing.Size(32, 30)
        Me.btnBanca.TabIndex = 651
        Me.btnBanca.TabStop = False
        Me.btnBanca.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label58)
        Me.Panel6.Controls.Add(Me.txtCodAzienda)
        Me.Panel6.Controls.Add(Me.btnImpostaFattElett)
        Me.Panel6.Controls.Add(Me.Label15)
        Me.Panel6.Controls.Add(Me.txtCapitaleSociale)
        Me.Panel6.Controls.Add(Me.Label37)
        Me.Panel6.Controls.Add(Me.txtAmministratore)
        Me.Panel6.Controls.Add(Me.Label17)
        Me.Panel6.Controls.Add(Me.txtAttività)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.txtPIVA)
        Me.Panel6.Controls.Add(Me.Label16)
        Me.Panel6.Controls.Add(Me.txtNumCCIAA)
        Me.Panel6.Controls.Add(Me.lblCF)
        Me.Panel6.Controls.Add(Me.txtCF)
        Me.Panel6.Location = New System.Drawing.Point(5, 433)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(968, 97)
        Me.Panel6.TabIndex = 4
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label58.Location = New System.Drawing.Point(612, 53)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(86, 13)
        Me.Label58.TabIndex = 919
        Me.Label58.Text = "Codice Azienda"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCodAzienda
        '
        Me.txtCodAzienda.AcceptsReturn = True
        Me.txtCodAzienda.AcceptsTab = True
        Me.txtCodAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodAzienda.Location = New System.Drawing.Point(608, 70)
        Me.txtCodAzienda.Name = "txtCodAzienda"
        Me.txtCodAzienda.Size = New System.Drawing.Size(161, 22)
        Me.txtCodAzienda.TabIndex = 6
        '
        'btnImpostaFattElett
        '
        Me.btnImpostaFattElett.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnImpostaFattElett.BackColor = System.Drawing.Color.GhostWhite
        Me.btnImpostaFattElett.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnImpostaFattElett.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImpostaFattElett.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImpostaFattElett.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnImpostaFattElett.ForeColor = System.Drawing.Color.Black
        Me.btnImpostaFattElett.Image = My.Resources.Resources.w10_administrative_tools_32px
        Me.btnImpostaFattElett.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImpostaFattElett.Location = New System.Drawing.Point(816, 50)
        Me.btnImpostaFattElett.Name = "btnImpostaFattElett"
        Me.btnImpostaFattElett.Size = New System.Drawing.Size(142, 36)
        Me.btnImpostaFattElett.TabIndex = 917
        Me.btnImpostaFattElett.Text = "Config. Fattura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Elettronica"
        Me.btnImpostaFattElett.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImpostaFattElett.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label15.Location = New System.Drawing.Point(529, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 13)
        Me.Label15.TabIndex = 916
        Me.Label15.Text = "Capitale Sociale"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCapitaleSociale
        '
        Me.txtCapitaleSociale.AcceptsReturn = True
        Me.txtCapitaleSociale.AcceptsTab = True
        Me.txtCapitaleSociale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCapitaleSociale.Location = New System.Drawing.Point(525, 22)
        Me.txtCapitaleSociale.Name = "txtCapitaleSociale"
        Me.txtCapitaleSociale.Size = New System.Drawing.Size(161, 22)
        Me.txtCapitaleSociale.TabIndex = 3
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label37.Location = New System.Drawing.Point(376, 52)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(85, 13)
        Me.Label37.TabIndex = 13
        Me.Label37.Text = "Amministratore"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtAmministratore
        '
        Me.txtAmministratore.AcceptsReturn = True
        Me.txtAmministratore.AcceptsTab = True
        Me.txtAmministratore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtAmministratore.Location = New System.Drawing.Point(374, 70)
        Me.txtAmministratore.Name = "txtAmministratore"
        Me.txtAmministratore.Size = New System.Drawing.Size(228, 22)
        Me.txtAmministratore.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label17.Location = New System.Drawing.Point(10, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 13)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Settore / Attività"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtAttività
        '
        Me.txtAttività.AcceptsReturn = True
        Me.txtAttività.AcceptsTab = True
        Me.txtAttività.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtAttività.Location = New System.Drawing.Point(8, 70)
        Me.txtAttività.Name = "txtAttività"
        Me.txtAttività.Size = New System.Drawing.Size(360, 22)
        Me.txtAttività.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(11, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Partita IVA"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtPIVA
        '
        Me.txtPIVA.AcceptsReturn = True
        Me.txtPIVA.AcceptsTab = True
        Me.txtPIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPIVA.Location = New System.Drawing.Point(9, 22)
        Me.txtPIVA.Name = "txtPIVA"
        Me.txtPIVA.Size = New System.Drawing.Size(165, 22)
        Me.txtPIVA.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label16.Location = New System.Drawing.Point(349, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(152, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Num. R.E.A  / Num. C.C.I.A.A."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtNumCCIAA
        '
        Me.txtNumCCIAA.AcceptsReturn = True
        Me.txtNumCCIAA.AcceptsTab = True
        Me.txtNumCCIAA.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNumCCIAA.Location = New System.Drawing.Point(351, 22)
        Me.txtNumCCIAA.Name = "txtNumCCIAA"
        Me.txtNumCCIAA.Size = New System.Drawing.Size(161, 22)
        Me.txtNumCCIAA.TabIndex = 2
        '
        'lblCF
        '
        Me.lblCF.AutoSize = True
        Me.lblCF.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCF.Location = New System.Drawing.Point(181, 6)
        Me.lblCF.Name = "lblCF"
        Me.lblCF.Size = New System.Drawing.Size(79, 13)
        Me.lblCF.TabIndex = 5
        Me.lblCF.Text = "Codice Fiscale"
        Me.lblCF.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCF
        '
        Me.txtCF.AcceptsReturn = True
        Me.txtCF.AcceptsTab = True
        Me.txtCF.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCF.Location = New System.Drawing.Point(180, 22)
        Me.txtCF.Name = "txtCF"
        Me.txtCF.Size = New System.Drawing.Size(165, 22)
        Me.txtCF.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label50)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.txtFax_Sede2)
        Me.Panel4.Controls.Add(Me.txtTelefono_Sede2)
        Me.Panel4.Controls.Add(Me.Label46)
        Me.Panel4.Controls.Add(Me.txtProvincia_Sede2)
        Me.Panel4.Controls.Add(Me.Label47)
        Me.Panel4.Controls.Add(Me.txtCittà_Sede2)
        Me.Panel4.Controls.Add(Me.Label48)
        Me.Panel4.Controls.Add(Me.txtCap_Sede2)
        Me.Panel4.Controls.Add(Me.Label49)
        Me.Panel4.Controls.Add(Me.txtIndirizzo_Sede2)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.txtFax_Sede1)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.txtTelefono_Sede1)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.txtProvincia_Sede1)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.txtCittà_Sede1)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.txtCAP_Sede1)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.txtIndirizzo_Sede1)
        Me.Panel4.Location = New System.Drawing.Point(5, 246)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(968, 185)
        Me.Panel4.TabIndex = 3
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label50.Location = New System.Drawing.Point(12, 139)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(64, 15)
        Me.Label50.TabIndex = 37
        Me.Label50.Text = "Telefono 1"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label20.Location = New System.Drawing.Point(184, 139)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 13)
        Me.Label20.TabIndex = 36
        Me.Label20.Text = "Fax"
        '
        'txtFax_Sede2
        '
        Me.txtFax_Sede2.AcceptsReturn = True
        Me.txtFax_Sede2.AcceptsTab = True
        Me.txtFax_Sede2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFax_Sede2.Location = New System.Drawing.Point(180, 154)
        Me.txtFax_Sede2.Name = "txtFax_Sede2"
        Me.txtFax_Sede2.Size = New System.Drawing.Size(165, 22)
        Me.txtFax_Sede2.TabIndex = 11
        '
        'txtTelefono_Sede2
        '
        Me.txtTelefono_Sede2.AcceptsReturn = True
        Me.txtTelefono_Sede2.AcceptsTab = True
        Me.txtTelefono_Sede2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTelefono_Sede2.Location = New System.Drawing.Point(9, 154)
        Me.txtTelefono_Sede2.Name = "txtTelefono_Sede2"
        Me.txtTelefono_Sede2.Size = New System.Drawing.Size(165, 22)
        Me.txtTelefono_Sede2.TabIndex = 10
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label46.Location = New System.Drawing.Point(694, 96)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(53, 13)
        Me.Label46.TabIndex = 35
        Me.Label46.Text = "Provincia"
        '
        'txtProvincia_Sede2
        '
        Me.txtProvincia_Sede2.AcceptsReturn = True
        Me.txtProvincia_Sede2.AcceptsTab = True
        Me.txtProvincia_Sede2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtProvincia_Sede2.Location = New System.Drawing.Point(692, 112)
        Me.txtProvincia_Sede2.Name = "txtProvincia_Sede2"
        Me.txtProvincia_Sede2.Size = New System.Drawing.Size(59, 22)
        Me.txtProvincia_Sede2.TabIndex = 8
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label47.Location = New System.Drawing.Point(470, 96)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(31, 13)
        Me.Label47.TabIndex = 34
        Me.Label47.Text = "Città"
        '
        'txtCittà_Sede2
        '
        Me.txtCittà_Sede2.AcceptsReturn = True
        Me.txtCittà_Sede2.AcceptsTab = True
        Me.txtCittà_Sede2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCittà_Sede2.Location = New System.Drawing.Point(468, 112)
        Me.txtCittà_Sede2.Name = "txtCittà_Sede2"
        Me.txtCittà_Sede2.Size = New System.Drawing.Size(218, 22)
        Me.txtCittà_Sede2.TabIndex = 7
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label48.Location = New System.Drawing.Point(759, 96)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(27, 13)
        Me.Label48.TabIndex = 33
        Me.Label48.Text = "CAP"
        '
        'txtCap_Sede2
        '
        Me.txtCap_Sede2.AcceptsReturn = True
        Me.txtCap_Sede2.AcceptsTab = True
        Me.txtCap_Sede2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCap_Sede2.Location = New System.Drawing.Point(757, 112)
        Me.txtCap_Sede2.Name = "txtCap_Sede2"
        Me.txtCap_Sede2.Size = New System.Drawing.Size(59, 22)
        Me.txtCap_Sede2.TabIndex = 9
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label49.Location = New System.Drawing.Point(12, 95)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(88, 13)
        Me.Label49.TabIndex = 31
        Me.Label49.Text = "Indirizzo Sede 2"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIndirizzo_Sede2
        '
        Me.txtIndirizzo_Sede2.AcceptsReturn = True
        Me.txtIndirizzo_Sede2.AcceptsTab = True
        Me.txtIndirizzo_Sede2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIndirizzo_Sede2.Location = New System.Drawing.Point(10, 112)
        Me.txtIndirizzo_Sede2.Name = "txtIndirizzo_Sede2"
        Me.txtIndirizzo_Sede2.Size = New System.Drawing.Size(452, 22)
        Me.txtIndirizzo_Sede2.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label18.Location = New System.Drawing.Point(184, 50)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 13)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "Fax"
        '
        'txtFax_Sede1
        '
        Me.txtFax_Sede1.AcceptsReturn = True
        Me.txtFax_Sede1.AcceptsTab = True
        Me.txtFax_Sede1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFax_Sede1.Location = New System.Drawing.Point(180, 65)
        Me.txtFax_Sede1.Name = "txtFax_Sede1"
        Me.txtFax_Sede1.Size = New System.Drawing.Size(165, 22)
        Me.txtFax_Sede1.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(11, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 15)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "Telefono 1"
        '
        'txtTelefono_Sede1
        '
        Me.txtTelefono_Sede1.AcceptsReturn = True
        Me.txtTelefono_Sede1.AcceptsTab = True
        Me.txtTelefono_Sede1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTelefono_Sede1.Location = New System.Drawing.Point(9, 65)
        Me.txtTelefono_Sede1.Name = "txtTelefono_Sede1"
        Me.txtTelefono_Sede1.Size = New System.Drawing.Size(165, 22)
        Me.txtTelefono_Sede1.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(694, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Provincia"
        '
        'txtProvincia_Sede1
        '
        Me.txtProvincia_Sede1.AcceptsReturn = True
        Me.txtProvincia_Sede1.AcceptsTab = True
        Me.txtProvincia_Sede1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtProvincia_Sede1.Location = New System.Drawing.Point(692, 23)
        Me.txtProvincia_Sede1.Name = "txtProvincia_Sede1"
        Me.txtProvincia_Sede1.Size = New System.Drawing.Size(59, 22)
        Me.txtProvincia_Sede1.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label12.Location = New System.Drawing.Point(470, 7)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Città"
        '
        'txtCittà_Sede1
        '
        Me.txtCittà_Sede1.AcceptsReturn = True
        Me.txtCittà_Sede1.AcceptsTab = True
        Me.txtCittà_Sede1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCittà_Sede1.Location = New System.Drawing.Point(468, 23)
        Me.txtCittà_Sede1.Name = "txtCittà_Sede1"
        Me.txtCittà_Sede1.Size = New System.Drawing.Size(218, 22)
        Me.txtCittà_Sede1.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label13.Location = New System.Drawing.Point(759, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(27, 13)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "CAP"
        '
        'txtCAP_Sede1
        '
        Me.txtCAP_Sede1.AcceptsReturn = True
        Me.txtCAP_Sede1.AcceptsTab = True
        Me.txtCAP_Sede1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCAP_Sede1.Location = New System.Drawing.Point(757, 23)
        Me.txtCAP_Sede1.Name = "txtCAP_Sede1"
        Me.txtCAP_Sede1.Size = New System.Drawing.Size(59, 22)
        Me.txtCAP_Sede1.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label14.Location = New System.Drawing.Point(12, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 13)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Indirizzo Sede 1"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIndirizzo_Sede1
        '
        Me.txtIndirizzo_Sede1.AcceptsReturn = True
        Me.txtIndirizzo_Sede1.AcceptsTab = True
        Me.txtIndirizzo_Sede1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIndirizzo_Sede1.Location = New System.Drawing.Point(10, 23)
        Me.txtIndirizzo_Sede1.Name = "txtIndirizzo_Sede1"
        Me.txtIndirizzo_Sede1.Size = New System.Drawing.Size(452, 22)
        Me.txtIndirizzo_Sede1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnDelImage)
        Me.Panel3.Controls.Add(Me.txtNomeFileLogo)
        Me.Panel3.Controls.Add(Me.btnApriFile)
        Me.Panel3.Controls.Add(Me.opzCopiaLogoLocale)
        Me.Panel3.Controls.Add(Me.imgLogo)
        Me.Panel3.Controls.Add(Me.txtPathFIleLogo)
        Me.Panel3.Location = New System.Drawing.Point(670, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(303, 240)
        Me.Panel3.TabIndex = 2
        '
        'btnDelImage
        '
        Me.btnDelImage.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDelImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelImage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelImage.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnDelImage.ForeColor = System.Drawing.Color.Black
        Me.btnDelImage.Image = My.Resources.Resources.w10_del_logo_waste_16px
        Me.btnDelImage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelImage.Location = New System.Drawing.Point(164, 157)
        Me.btnDelImage.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnDelImage.Name = "btnDelImage"
        Me.btnDelImage.Size = New System.Drawing.Size(72, 26)
        Me.btnDelImage.TabIndex = 39
        Me.btnDelImage.TabStop = False
        Me.btnDelImage.Text = "Elimina"
        Me.btnDelImage.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnDelImage.UseVisualStyleBackColor = False
        '
        'txtNomeFileLogo
        '
        Me.txtNomeFileLogo.AcceptsReturn = True
        Me.txtNomeFileLogo.AcceptsTab = True
        Me.txtNomeFileLogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeFileLogo.Location = New System.Drawing.Point(11, 162)
        Me.txtNomeFileLogo.Name = "txtNomeFileLogo"
        Me.txtNomeFileLogo.ReadOnly = True
        Me.txtNomeFileLogo.Size = New System.Drawing.Size(29, 21)
        Me.txtNomeFileLogo.TabIndex = 595
        Me.txtNomeFileLogo.Visible = False
        '
        'btnApriFile
        '
        Me.btnApriFile.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriFile.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriFile.ForeColor = System.Drawing.Color.Black
        Me.btnApriFile.Image = My.Resources.Resources.w10_logo_add_16px
        Me.btnApriFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApriFile.Location = New System.Drawing.Point(57, 157)
        Me.btnApriFile.Name = "btnApriFile"
        Me.btnApriFile.Size = New System.Drawing.Size(103, 26)
        Me.btnApriFile.TabIndex = 38
        Me.btnApriFile.TabStop = False
        Me.btnApriFile.Text = "Carica Logo"
        Me.btnApriFile.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnApriFile.UseVisualStyleBackColor = False
        '
        'opzCopiaLogoLocale
        '
        Me.opzCopiaLogoLocale.AutoSize = True
        Me.opzCopiaLogoLocale.BackColor = System.Drawing.SystemColors.Info
        Me.opzCopiaLogoLocale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCopiaLogoLocale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCopiaLogoLocale.Location = New System.Drawing.Point(10, 208)
        Me.opzCopiaLogoLocale.Name = "opzCopiaLogoLocale"
        Me.opzCopiaLogoLocale.Size = New System.Drawing.Size(277, 30)
        Me.opzCopiaLogoLocale.TabIndex = 594
        Me.opzCopiaLogoLocale.Text = "Copia immagine in locale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Necessario se il programma risiede su sup" &
    "porto USB)"
        Me.opzCopiaLogoLocale.UseVisualStyleBackColor = False
        '
        'imgLogo
        '
        Me.imgLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imgLogo.ImageLocation = ""
        Me.imgLogo.Location = New System.Drawing.Point(54, 4)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(185, 150)
        Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgLogo.TabIndex = 0
        Me.imgLogo.TabStop = False
        '
        'txtPathFIleLogo
        '
        Me.txtPathFIleLogo.AcceptsReturn = True
        Me.txtPathFIleLogo.AcceptsTab = True
        Me.txtPathFIleLogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathFIleLogo.Location = New System.Drawing.Point(10, 187)
        Me.txtPathFIleLogo.Name = "txtPathFIleLogo"
        Me.txtPathFIleLogo.ReadOnly = True
        Me.txtPathFIleLogo.Size = New System.Drawing.Size(270, 21)
        Me.txtPathFIleLogo.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnNazioneD2)
        Me.Panel1.Controls.Add(Me.btnConfigurazione)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.txtPEC)
        Me.Panel1.Controls.Add(Me.Label143)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.TxtTelefono2)
        Me.Panel1.Controls.Add(Me.txtCodNazione)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtSitoWeb)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtNazione)
        Me.Panel1.Controls.Add(Me.txtEmail)
        Me.Panel1.Controls.Add(Me.Label144)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtFax)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtTelefono1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtPr)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtCittà)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtCAP)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtIndirizzo)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtRagSociale)
        Me.Panel1.Location = New System.Drawing.Point(5, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(661, 240)
        Me.Panel1.TabIndex = 1
        '
        'btnNazioneD2
        '
        Me.btnNazioneD2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNazioneD2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNazioneD2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNazioneD2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNazioneD2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnNazioneD2.Image = My.Resources.Resources.w10_search_25px
        Me.btnNazioneD2.Location = New System.Drawing.Point(501, 204)
        Me.btnNazioneD2.Name = "btnNazioneD2"
        Me.btnNazioneD2.Size = New System.Drawing.Size(32, 30)
        Me.btnNazioneD2.TabIndex = 714
        Me.btnNazioneD2.TabStop = False
        Me.btnNazioneD2.UseVisualStyleBackColor = False
        '
        'btnConfigurazione
        '
        Me.btnConfigurazione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfigurazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfigurazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfigurazione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfigurazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnConfigurazione.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnConfigurazione.Image = My.Resources.Resources.w10_mail_configuration_32px
        Me.btnConfigurazione.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfigurazione.Location = New System.Drawing.Point(503, 108)
        Me.btnConfigurazione.Name = "btnConfigurazione"
        Me.btnConfigurazione.Size = New System.Drawing.Size(142, 36)
        Me.btnConfigurazione.TabIndex = 919
        Me.btnConfigurazione.Text = "Configura posta"
        Me.btnConfigurazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfigurazione.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label32.Location = New System.Drawing.Point(251, 99)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(26, 13)
        Me.Label32.TabIndex = 717
        Me.Label32.Text = "PEC"
        '
        'txtPEC
        '
        Me.txtPEC.AcceptsReturn = True
        Me.txtPEC.AcceptsTab = True
        Me.txtPEC.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPEC.Location = New System.Drawing.Point(249, 117)
        Me.txtPEC.Name = "txtPEC"
        Me.txtPEC.Size = New System.Drawing.Size(230, 22)
        Me.txtPEC.TabIndex = 6
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label143.Location = New System.Drawing.Point(539, 189)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(61, 13)
        Me.Label143.TabIndex = 715
        Me.Label143.Text = "Cod. Stato"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label21.Location = New System.Drawing.Point(147, 55)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 13)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "Telefono 2"
        '
        'TxtTelefono2
        '
        Me.TxtTelefono2.AcceptsReturn = True
        Me.TxtTelefono2.AcceptsTab = True
        Me.TxtTelefono2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.TxtTelefono2.Location = New System.Drawing.Point(150, 71)
        Me.TxtTelefono2.Name = "TxtTelefono2"
        Me.TxtTelefono2.Size = New System.Drawing.Size(136, 22)
        Me.TxtTelefono2.TabIndex = 2
        '
        'txtCodNazione
        '
        Me.txtCodNazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodNazione.Location = New System.Drawing.Point(542, 208)
        Me.txtCodNazione.MaxLength = 10
        Me.txtCodNazione.Name = "txtCodNazione"
        Me.txtCodNazione.Size = New System.Drawing.Size(60, 22)
        Me.txtCodNazione.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(432, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Sito Web"
        '
        'txtSitoWeb
        '
        Me.txtSitoWeb.AcceptsReturn = True
        Me.txtSitoWeb.AcceptsTab = True
        Me.txtSitoWeb.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSitoWeb.Location = New System.Drawing.Point(430, 71)
        Me.txtSitoWeb.Name = "txtSitoWeb"
        Me.txtSitoWeb.Size = New System.Drawing.Size(215, 22)
        Me.txtSitoWeb.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(10, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "E-mail"
        '
        'txtNazione
        '
        Me.txtNazione.AcceptsReturn = True
        Me.txtNazione.AcceptsTab = True
        Me.txtNazione.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNazione.Location = New System.Drawing.Point(374, 208)
        Me.txtNazione.MaxLength = 50
        Me.txtNazione.Name = "txtNazione"
        Me.txtNazione.ReadOnly = True
        Me.txtNazione.Size = New System.Drawing.Size(124, 22)
        Me.txtNazione.TabIndex = 11
        '
        'txtEmail
        '
        Me.txtEmail.AcceptsReturn = True
        Me.txtEmail.AcceptsTab = True
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtEmail.Location = New System.Drawing.Point(8, 117)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(230, 22)
        Me.txtEmail.TabIndex = 5
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label144.Location = New System.Drawing.Point(381, 189)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(86, 13)
        Me.Label144.TabIndex = 711
        Me.Label144.Text = "Nazione / Stato"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(287, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Fax"
        '
        'txtFax
        '
        Me.txtFax.AcceptsReturn = True
        Me.txtFax.AcceptsTab = True
        Me.txtFax.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFax.Location = New System.Drawing.Point(290, 71)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(136, 22)
        Me.txtFax.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(12, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Telefono"
        '
        'txtTelefono1
        '
        Me.txtTelefono1.AcceptsReturn = True
        Me.txtTelefono1.AcceptsTab = True
        Me.txtTelefono1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTelefono1.Location = New System.Drawing.Point(10, 72)
        Me.txtTelefono1.Name = "txtTelefono1"
        Me.txtTelefono1.Size = New System.Drawing.Size(136, 22)
        Me.txtTelefono1.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(246, 189)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Provincia"
        '
        'txtPr
        '
        Me.txtPr.AcceptsReturn = True
        Me.txtPr.AcceptsTab = True
        Me.txtPr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPr.Location = New System.Drawing.Point(244, 207)
        Me.txtPr.Name = "txtPr"
        Me.txtPr.Size = New System.Drawing.Size(59, 22)
        Me.txtPr.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
    End Sub

End Class
