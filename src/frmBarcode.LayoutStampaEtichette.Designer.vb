Partial Class frmBarcode
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBarcode))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnPrintDialog = New System.Windows.Forms.Button()
        Me.btnCloseArt = New System.Windows.Forms.Button()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.btnAnteprima = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.chkCompress = New System.Windows.Forms.CheckBox()
        Me.panGestEtcCodAcquisto = New System.Windows.Forms.Panel()
        Me.chkEticConCodAcquisto = New System.Windows.Forms.CheckBox()
        Me.txtPercTrasporto = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabDatiBArcode = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnElencoEtic = New System.Windows.Forms.Button()
        Me.cmbBarcode = New System.Windows.Forms.ComboBox()
        Me.txtIDArticolo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblBarcodeSelezionati = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.lblDescrizione = New System.Windows.Forms.Label()
        Me.txtColore = New System.Windows.Forms.TextBox()
        Me.Label_Colore = New System.Windows.Forms.Label()
        Me.Label_Taglia = New System.Windows.Forms.Label()
        Me.txtTaglia = New System.Windows.Forms.TextBox()
        Me.panListiniEPrezzi = New System.Windows.Forms.Panel()
        Me.txtPrezzoListino = New System.Windows.Forms.TextBox()
        Me.lblListino = New System.Windows.Forms.Label()
        Me.lblPrzListino = New System.Windows.Forms.Label()
        Me.chkStampa = New System.Windows.Forms.CheckBox()
        Me.cmbListino = New System.Windows.Forms.ComboBox()
        Me.panCodifica = New System.Windows.Forms.Panel()
        Me.cmbTipoCodifica = New System.Windows.Forms.ComboBox()
        Me.cmbModelloEtichette = New System.Windows.Forms.ComboBox()
        Me.lblPercIngrandimento = New System.Windows.Forms.Label()
        Me.cmbPercIngrBarcode = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.panOpzLabel = New System.Windows.Forms.Panel()
        Me.opzStampaBarcode = New System.Windows.Forms.CheckBox()
        Me.opzStampaDescrizione = New System.Windows.Forms.CheckBox()
        Me.chkStringa = New System.Windows.Forms.CheckBox()
        Me.txtIntestazione = New System.Windows.Forms.TextBox()
        Me.opzStampaPrezzo = New System.Windows.Forms.CheckBox()
        Me.opzStampaIntest = New System.Windows.Forms.CheckBox()
        Me.panNumeroCopieDaStampare = New System.Windows.Forms.Panel()
        Me.txtQta = New System.Windows.Forms.TextBox()
        Me.lblNCopieDaStampare = New System.Windows.Forms.Label()
        Me.TabImpostazioni = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnPageSetupDialog = New System.Windows.Forms.Button()
        Me.btnApriElencoStampanti = New System.Windows.Forms.Button()
        Me.btnSalvaPosizParag = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtStampanteImostata = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.opzOrizzontale = New System.Windows.Forms.RadioButton()
        Me.opzVerticale = New System.Windows.Forms.RadioButton()
        Me.lblStampanteEtichettaImpostata = New System.Windows.Forms.Label()
        Me.comboPaperSize = New System.Windows.Forms.ComboBox()
        Me.grp_DimensioniPersonalizzate = New System.Windows.Forms.GroupBox()
        Me.txtHeight = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtWidth = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblVisStampanteSistema = New System.Windows.Forms.Label()
        Me.grp_FontCarattere = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnSalvaFontEDimens = New System.Windows.Forms.Button()
        Me.cmbElencoFont = New System.Windows.Forms.ComboBox()
        Me.opzCorsivo = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbDimFont = New System.Windows.Forms.ComboBox()
        Me.opzGrassetto = New System.Windows.Forms.RadioButton()
        Me.opzNormale = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.grp_posizParag = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnSalvaPosizione = New System.Windows.Forms.Button()
        Me.txtX = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtY = New System.Windows.Forms.TextBox()
        Me.PanElementi = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.opzPrezzo = New System.Windows.Forms.RadioButton()
        Me.opzImgBarcode = New System.Windows.Forms.RadioButton()
        Me.opzDescrizione = New System.Windows.Forms.RadioButton()
        Me.opzIntestazAzienda = New System.Windows.Forms.RadioButton()
        Me.opzCodAcq = New System.Windows.Forms.RadioButton()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.cmbZoomPreview = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chkFormattaPrzBarcodeDueDecimali = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.panGestEtcCodAcquisto.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabDatiBArcode.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.panListiniEPrezzi.SuspendLayout()
        Me.panCodifica.SuspendLayout()
        Me.panOpzLabel.SuspendLayout()
        Me.panNumeroCopieDaStampare.SuspendLayout()
        Me.TabImpostazioni.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grp_DimensioniPersonalizzate.SuspendLayout()
        Me.grp_FontCarattere.SuspendLayout()
        Me.grp_posizParag.SuspendLayout()
        Me.PanElementi.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.chkFormattaPrzBarcodeDueDecimali)
        Me.Panel1.Controls.Add(Me.btnPrintDialog)
        Me.Panel1.Controls.Add(Me.btnCloseArt)
        Me.Panel1.Controls.Add(Me.btnStampa)
        Me.Panel1.Controls.Add(Me.btnAnteprima)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.chkCompress)
        Me.Panel1.Location = New System.Drawing.Point(5, 606)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1006, 49)
        Me.Panel1.TabIndex = 632
        '
        'btnPrintDialog
        '
        Me.btnPrintDialog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintDialog.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPrintDialog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPrintDialog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrintDialog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrintDialog.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintDialog.ForeColor = System.Drawing.Color.Black
        Me.btnPrintDialog.Image = My.Resources.Resources.w10_label_printer_32px
        Me.btnPrintDialog.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrintDialog.Location = New System.Drawing.Point(783, 4)
        Me.btnPrintDialog.Name = "btnPrintDialog"
        Me.btnPrintDialog.Size = New System.Drawing.Size(110, 40)
        Me.btnPrintDialog.TabIndex = 897
        Me.btnPrintDialog.Text = "Scegli" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "stampante"
        Me.btnPrintDialog.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrintDialog.UseVisualStyleBackColor = False
        '
        'btnCloseArt
        '
        Me.btnCloseArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseArt.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCloseArt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCloseArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCloseArt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseArt.ForeColor = System.Drawing.Color.Black
        Me.btnCloseArt.Image = My.Resources.Resources.win10_exit_32px
        Me.btnCloseArt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseArt.Location = New System.Drawing.Point(893, 4)
        Me.btnCloseArt.Name = "btnCloseArt"
        Me.btnCloseArt.Size = New System.Drawing.Size(110, 40)
        Me.btnCloseArt.TabIndex = 894
        Me.btnCloseArt.Text = "Chiudi"
        Me.btnCloseArt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCloseArt.UseVisualStyleBackColor = False
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampa.ForeColor = System.Drawing.Color.Black
        Me.btnStampa.Image = My.Resources.Resources.w10_print_32px
        Me.btnStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampa.Location = New System.Drawing.Point(673, 4)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(110, 40)
        Me.btnStampa.TabIndex = 895
        Me.btnStampa.Text = "Stampa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "diretta"
        Me.btnStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampa.UseVisualStyleBackColor = False
        '
        'btnAnteprima
        '
        Me.btnAnteprima.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAnteprima.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnteprima.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnteprima.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnteprima.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnteprima.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnteprima.ForeColor = System.Drawing.Color.Black
        Me.btnAnteprima.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnAnteprima.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnteprima.Location = New System.Drawing.Point(563, 4)
        Me.btnAnteprima.Name = "btnAnteprima"
        Me.btnAnteprima.Size = New System.Drawing.Size(110, 40)
        Me.btnAnteprima.TabIndex = 896
        Me.btnAnteprima.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di stampa"
        Me.btnAnteprima.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnteprima.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(435, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(101, 40)
        Me.Button2.TabIndex = 778
        Me.Button2.Text = "Info Dim. Foglio"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'chkCompress
        '
        Me.chkCompress.AutoSize = True
        Me.chkCompress.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkCompress.Location = New System.Drawing.Point(4, 24)
        Me.chkCompress.Name = "chkCompress"
        Me.chkCompress.Size = New System.Drawing.Size(169, 17)
        Me.chkCompress.TabIndex = 7
        Me.chkCompress.Text = "Compressione dati numerici"
        Me.chkCompress.Visible = False
        '
        'panGestEtcCodAcquisto
        '
        Me.panGestEtcCodAcquisto.BackColor = System.Drawing.SystemColors.Info
        Me.panGestEtcCodAcquisto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panGestEtcCodAcquisto.Controls.Add(Me.chkEticConCodAcquisto)
        Me.panGestEtcCodAcquisto.Controls.Add(Me.txtPercTrasporto)
        Me.panGestEtcCodAcquisto.Controls.Add(Me.Label16)
        Me.panGestEtcCodAcquisto.Controls.Add(Me.Label17)
        Me.panGestEtcCodAcquisto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.panGestEtcCodAcquisto.Location = New System.Drawing.Point(209, 481)
        Me.panGestEtcCodAcquisto.Name = "panGestEtcCodAcquisto"
        Me.panGestEtcCodAcquisto.Size = New System.Drawing.Size(198, 82)
        Me.panGestEtcCodAcquisto.TabIndex = 780
        '
        'chkEticConCodAcquisto
        '
        Me.chkEticConCodAcquisto.AutoSize = True
        Me.chkEticConCodAcquisto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkEticConCodAcquisto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkEticConCodAcquisto.ForeColor = System.Drawing.Color.Black
        Me.chkEticConCodAcquisto.Location = New System.Drawing.Point(29, 9)
        Me.chkEticConCodAcquisto.Name = "chkEticConCodAcquisto"
        Me.chkEticConCodAcquisto.Size = New System.Drawing.Size(139, 17)
        Me.chkEticConCodAcquisto.TabIndex = 714
        Me.chkEticConCodAcquisto.Text = "Stampa Cod. Acquisto"
        Me.chkEticConCodAcquisto.UseVisualStyleBackColor = True
        '
        'txtPercTrasporto
        '
        Me.txtPercTrasporto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPercTrasporto.Location = New System.Drawing.Point(60, 53)
        Me.txtPercTrasporto.Name = "txtPercTrasporto"
        Me.txtPercTrasporto.Size = New System.Drawing.Size(77, 22)
        Me.txtPercTrasporto.TabIndex = 711
        Me.txtPercTrasporto.Text = "5"
        Me.txtPercTrasporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label16.Location = New System.Drawing.Point(140, 58)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 13)
        Me.Label16.TabIndex = 713
        Me.Label16.Text = "%"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label17.Location = New System.Drawing.Point(57, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 13)
        Me.Label17.TabIndex = 712
        Me.Label17.Text = "Perc. Trasporto"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabDatiBArcode)
        Me.TabControl1.Controls.Add(Me.TabImpostazioni)
        Me.TabControl1.Location = New System.Drawing.Point(5, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(420, 596)
        Me.TabControl1.TabIndex = 637
        '
        'TabDatiBArcode
        '
        Me.TabDatiBArcode.BackColor = System.Drawing.Color.GhostWhite
        Me.TabDatiBArcode.Controls.Add(Me.FlowLayoutPanel1)
        Me.TabDatiBArcode.Controls.Add(Me.panGestEtcCodAcquisto)
        Me.TabDatiBArcode.Controls.Add(Me.panNumeroCopieDaStampare)
        Me.TabDatiBArcode.Location = New System.Drawing.Point(4, 22)
        Me.TabDatiBArcode.Name = "TabDatiBArcode"
        Me.TabDatiBArcode.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDatiBArcode.Size = New System.Drawing.Size(412, 570)
        Me.TabDatiBArcode.TabIndex = 0
        Me.TabDatiBArcode.Text = "Dettagli Etichetta"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel6)
        Me.FlowLayoutPanel1.Controls.Add(Me.panListiniEPrezzi)
        Me.FlowLayoutPanel1.Controls.Add(Me.panCodifica)
        Me.FlowLayoutPanel1.Controls.Add(Me.panOpzLabel)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(2, 1)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(410, 474)
        Me.FlowLayoutPanel1.TabIndex = 776
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnElencoEtic)
        Me.Panel4.Controls.Add(Me.cmbBarcode)
        Me.Panel4.Controls.Add(Me.txtIDArticolo)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.lblBarcodeSelezionati)
        Me.Panel4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(402, 73)
        Me.Panel4.TabIndex = 794
        '
        'btnElencoEtic
        '
        Me.btnElencoEtic.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElencoEtic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoEtic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoEtic.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoEtic.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElencoEtic.ForeColor = System.Drawing.Color.Black
        Me.btnElencoEtic.Image = My.Resources.Resources.w10_barcode_reader_32px
        Me.btnElencoEtic.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElencoEtic.Location = New System.Drawing.Point(218, 13)
        Me.btnElencoEtic.Name = "btnElencoEtic"
        Me.btnElencoEtic.Size = New System.Drawing.Size(169, 40)
        Me.btnElencoEtic.TabIndex = 898
        Me.btnElencoEtic.Text = "Barcode associati"
        Me.btnElencoEtic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElencoEtic.UseVisualStyleBackColor = False
        '
        'cmbBarcode
        '
        Me.cmbBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbBarcode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbBarcode.Location = New System.Drawing.Point(7, 24)
        Me.cmbBarcode.Name = "cmbBarcode"
        Me.cmbBarcode.Size = New System.Drawing.Size(205, 21)
        Me.cmbBarcode.TabIndex = 636
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDArticolo.Location = New System.Drawing.Point(153, 5)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.Size = New System.Drawing.Size(59, 22)
        Me.txtIDArticolo.TabIndex = 24
        Me.txtIDArticolo.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Codice a Barre"
        '
        'lblBarcodeSelezionati
        '
        Me.lblBarcodeSelezionati.AutoSize = True
        Me.lblBarcodeSelezionati.BackColor = System.Drawing.Color.Transparent
        Me.lblBarcodeSelezionati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblBarcodeSelezionati.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblBarcodeSelezionati.Location = New System.Drawing.Point(8, 48)
        Me.lblBarcodeSelezionati.Name = "lblBarcodeSelezionati"
        Me.lblBarcodeSelezionati.Size = New System.Drawing.Size(191, 13)
        Me.lblBarcodeSelezionati.TabIndex = 798
        Me.lblBarcodeSelezionati.Text = "Barcode selezionati per la stampa: 1"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.txtDescrizione)
        Me.Panel6.Controls.Add(Me.lblDescrizione)
        Me.Panel6.Controls.Add(Me.txtColore)
        Me.Panel6.Controls.Add(Me.Label_Colore)
        Me.Panel6.Controls.Add(Me.Label_Taglia)
        Me.Panel6.Controls.Add(Me.txtTaglia)
        Me.Panel6.Location = New System.Drawing.Point(3, 82)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(402, 117)
        Me.Panel6.TabIndex = 806
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizione.Location = New System.Drawing.Point(7, 22)
        Me.txtDescrizione.Multiline = True
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(380, 50)
        Me.txtDescrizione.TabIndex = 14
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblDescrizione.Location = New System.Drawing.Point(8, 6)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(109, 13)
        Me.lblDescrizione.TabIndex = 15
        Me.lblDescrizione.Text = "Descrizione Articolo"
        '
        'txtColore
        '
        Me.txtColore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtColore.Location = New System.Drawing.Point(7, 91)
        Me.txtColore.Name = "txtColore"
        Me.txtColore.ReadOnly = True
        Me.txtColore.Size = New System.Drawing.Size(167, 22)
        Me.txtColore.TabIndex = 802
        Me.txtColore.Visible = False
        '
        'Label_Colore
        '
        Me.Label_Colore.AutoSize = True
        Me.Label_Colore.BackColor = System.Drawing.Color.Transparent
        Me.Label_Colore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label_Colore.Location = New System.Drawing.Point(8, 77)
        Me.Label_Colore.Name = "Label_Colore"
        Me.Label_Colore.Size = New System.Drawing.Size(41, 13)
        Me.Label_Colore.TabIndex = 803
        Me.Label_Colore.Text = "Colore"
        Me.Label_Colore.Visible = False
        '
        'Label_Taglia
        '
        Me.Label_Taglia.AutoSize = True
        Me.Label_Taglia.BackColor = System.Drawing.Color.Transparent
        Me.Label_Taglia.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label_Taglia.Location = New System.Drawing.Point(220, 77)
        Me.Label_Taglia.Name = "Label_Taglia"
        Me.Label_Taglia.Size = New System.Drawing.Size(36, 13)
        Me.Label_Taglia.TabIndex = 804
        Me.Label_Taglia.Text = "Taglia"
        Me.Label_Taglia.Visible = False
        '
        'txtTaglia
        '
        Me.txtTaglia.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTaglia.Location = New System.Drawing.Point(220, 91)
        Me.txtTaglia.Name = "txtTaglia"
        Me.txtTaglia.ReadOnly = True
        Me.txtTaglia.Size = New System.Drawing.Size(167, 22)
        Me.txtTaglia.TabIndex = 800
        Me.txtTaglia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTaglia.Visible = False
        '
        'panListiniEPrezzi
        '
        Me.panListiniEPrezzi.BackColor = System.Drawing.SystemColors.Control
        Me.panListiniEPrezzi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panListiniEPrezzi.Controls.Add(Me.txtPrezzoListino)
        Me.panListiniEPrezzi.Controls.Add(Me.lblListino)
        Me.panListiniEPrezzi.Controls.Add(Me.lblPrzListino)
        Me.panListiniEPrezzi.Controls.Add(Me.chkStampa)
        Me.panListiniEPrezzi.Controls.Add(Me.cmbListino)
        Me.panListiniEPrezzi.Location = New System.Drawing.Point(3, 205)
        Me.panListiniEPrezzi.Name = "panListiniEPrezzi"
        Me.panListiniEPrezzi.Size = New System.Drawing.Size(402, 70)
        Me.panListiniEPrezzi.TabIndex = 807
        '
        'txtPrezzoListino
        '
        Me.txtPrezzoListino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrezzoListino.Location = New System.Drawing.Point(220, 21)
        Me.txtPrezzoListino.Name = "txtPrezzoListino"
        Me.txtPrezzoListino.Size = New System.Drawing.Size(167, 22)
        Me.txtPrezzoListino.TabIndex = 16
        '
        'lblListino
        '
        Me.lblListino.AutoSize = True
        Me.lblListino.BackColor = System.Drawing.Color.Transparent
        Me.lblListino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblListino.Location = New System.Drawing.Point(8, 6)
        Me.lblListino.Name = "lblListino"
        Me.lblListino.Size = New System.Drawing.Size(41, 13)
        Me.lblListino.TabIndex = 130
        Me.lblListino.Text = "Listino"
        '
        'lblPrzListino
        '
        Me.lblPrzListino.AutoSize = True
        Me.lblPrzListino.BackColor = System.Drawing.Color.Transparent
        Me.lblPrzListino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblPrzListino.Location = New System.Drawing.Point(220, 5)
        Me.lblPrzListino.Name = "lblPrzListino"
        Me.lblPrzListino.Size = New System.Drawing.Size(87, 13)
        Me.lblPrzListino.TabIndex = 17
        Me.lblPrzListino.Text = "Prz.Listino Ivato"
        '
        'chkStampa
        '
        Me.chkStampa.AutoSize = True
        Me.chkStampa.BackColor = System.Drawing.Color.Transparent
        Me.chkStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkStampa.Location = New System.Drawing.Point(8, 49)
        Me.chkStampa.Name = "chkStampa"
        Me.chkStampa.Size = New System.Drawing.Size(131, 17)
        Me.chkStampa.TabIndex = 805
        Me.chkStampa.Text = "Incluso nella stampa"
        Me.chkStampa.UseVisualStyleBackColor = False
        '
        'cmbListino
        '
        Me.cmbListino.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbListino.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbListino.BackColor = System.Drawing.Color.Lavender
        Me.cmbListino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino.DisplayMember = "Descrizione"
        Me.cmbListino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbListino.FormattingEnabled = True
        Me.cmbListino.Location = New System.Drawing.Point(7, 22)
        Me.cmbListino.Name = "cmbListino"
        Me.cmbListino.Size = New System.Drawing.Size(167, 21)
        Me.cmbListino.TabIndex = 134
        Me.cmbListino.ValueMember = "IDListino"
        '
        'panCodifica
        '
        Me.panCodifica.BackColor = System.Drawing.SystemColors.Control
        Me.panCodifica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panCodifica.Controls.Add(Me.cmbTipoCodifica)
        Me.panCodifica.Controls.Add(Me.cmbModelloEtichette)
        Me.panCodifica.Controls.Add(Me.lblPercIngrandimento)
        Me.panCodifica.Controls.Add(Me.cmbPercIngrBarcode)
        Me.panCodifica.Controls.Add(Me.Label7)
        Me.panCodifica.Controls.Add(Me.Label14)
        Me.panCodifica.Location = New System.Drawing.Point(3, 281)
        Me.panCodifica.Name = "panCodifica"
        Me.panCodifica.Size = New System.Drawing.Size(402, 98)
        Me.panCodifica.TabIndex = 795
        '
        'cmbTipoCodifica
        '
        Me.cmbTipoCodifica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoCodifica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoCodifica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbTipoCodifica.Location = New System.Drawing.Point(7, 25)
        Me.cmbTipoCodifica.Name = "cmbTipoCodifica"
        Me.cmbTipoCodifica.Size = New System.Drawing.Size(167, 21)
        Me.cmbTipoCodifica.TabIndex = 4
        '
        'cmbModelloEtichette
        '
        Me.cmbModelloEtichette.BackColor = System.Drawing.Color.Lavender
        Me.cmbModelloEtichette.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbModelloEtichette.DisplayMember = "Magazzino"
        Me.cmbModelloEtichette.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModelloEtichette.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbModelloEtichette.FormattingEnabled = True
        Me.cmbModelloEtichette.Items.AddRange(New Object() {"Etichette 60 x 45 mm", "Etichette 40 x 25 mm"})
        Me.cmbModelloEtichette.Location = New System.Drawing.Point(218, 25)
        Me.cmbModelloEtichette.Name = "cmbModelloEtichette"
        Me.cmbModelloEtichette.Size = New System.Drawing.Size(167, 21)
        Me.cmbModelloEtichette.TabIndex = 634
        Me.cmbModelloEtichette.ValueMember = "IDMagazzino"
        Me.cmbModelloEtichette.Visible = False
        '
        'lblPercIngrandimento
        '
        Me.lblPercIngrandimento.AutoSize = True
        Me.lblPercIngrandimento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblPercIngrandimento.Location = New System.Drawing.Point(8, 55)
        Me.lblPercIngrandimento.Name = "lblPercIngrandimento"
        Me.lblPercIngrandimento.Size = New System.Drawing.Size(154, 13)
        Me.lblPercIngrandimento.TabIndex = 793
        Me.lblPercIngrandimento.Text = "% di ingrandimento barcode"
        '
        'cmbPercIngrBarcode
        '
        Me.cmbPercIngrBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPercIngrBarcode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPercIngrBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbPercIngrBarcode.Items.AddRange(New Object() {"0,80", "0,85", "0,90", "0,95", "1,00", "1,05", "1,10", "1,15", "1,20", "1,25", "1,30", "1,35", "1,40", "1,45", "1,50", "1,55", "1,60", "1,65", "1,70", "1,75", "1,80", "1,85", "1,90", "1,95", "2,00"})
        Me.cmbPercIngrBarcode.Location = New System.Drawing.Point(7, 71)
        Me.cmbPercIngrBarcode.Name = "cmbPercIngrBarcode"
        Me.cmbPercIngrBarcode.Size = New System.Drawing.Size(167, 21)
        Me.cmbPercIngrBarcode.TabIndex = 792
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(8, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Tipo di codifica"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label14.Location = New System.Drawing.Point(216, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(98, 13)
        Me.Label14.TabIndex = 635
        Me.Label14.Text = "Modello etichette"
        Me.Label14.Visible = False
        '
        'panOpzLabel
        '
        Me.panOpzLabel.BackColor = System.Drawing.SystemColors.Control
        Me.panOpzLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panOpzLabel.Controls.Add(Me.opzStampaBarcode)
        Me.panOpzLabel.Controls.Add(Me.opzStampaDescrizione)
        Me.panOpzLabel.Controls.Add(Me.chkStringa)
        Me.panOpzLabel.Controls.Add(Me.txtIntestazione)
        Me.panOpzLabel.Controls.Add(Me.opzStampaPrezzo)
        Me.panOpzLabel.Controls.Add(Me.opzStampaIntest)
        Me.panOpzLabel.Location = New System.Drawing.Point(3, 385)
        Me.panOpzLabel.Name = "panOpzLabel"
        Me.panOpzLabel.Size = New System.Drawing.Size(402, 85)
        Me.panOpzLabel.TabIndex = 808
        '
        'opzStampaBarcode
        '
        Me.opzStampaBarcode.AutoSize = True
        Me.opzStampaBarcode.Checked = True
        Me.opzStampaBarcode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzStampaBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzStampaBarcode.Location = New System.Drawing.Point(10, 10)
        Me.opzStampaBarcode.Name = "opzStampaBarcode"
        Me.opzStampaBarcode.Size = New System.Drawing.Size(142, 17)
        Me.opzStampaBarcode.TabIndex = 796
        Me.opzStampaBarcode.Text = "Stampa Codice A Barre"
        '
        'opzStampaDescrizione
        '
        Me.opzStampaDescrizione.AutoSize = True
        Me.opzStampaDescrizione.Checked = True
        Me.opzStampaDescrizione.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzStampaDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzStampaDescrizione.Location = New System.Drawing.Point(10, 33)
        Me.opzStampaDescrizione.Name = "opzStampaDescrizione"
        Me.opzStampaDescrizione.Size = New System.Drawing.Size(126, 17)
        Me.opzStampaDescrizione.TabIndex = 135
        Me.opzStampaDescrizione.Text = "Stampa Descrizione"
        '
        'chkStringa
        '
        Me.chkStringa.AutoSize = True
        Me.chkStringa.Checked = True
        Me.chkStringa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStringa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkStringa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkStringa.Location = New System.Drawing.Point(197, 10)
        Me.chkStringa.Name = "chkStringa"
        Me.chkStringa.Size = New System.Drawing.Size(116, 17)
        Me.chkStringa.TabIndex = 6
        Me.chkStringa.Text = "Visualizza Stringa"
        '
        'txtIntestazione
        '
        Me.txtIntestazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIntestazione.Location = New System.Drawing.Point(124, 54)
        Me.txtIntestazione.Name = "txtIntestazione"
        Me.txtIntestazione.Size = New System.Drawing.Size(173, 22)
        Me.txtIntestazione.TabIndex = 795
        Me.txtIntestazione.Visible = False
        '
        'opzStampaPrezzo
        '
        Me.opzStampaPrezzo.AutoSize = True
        Me.opzStampaPrezzo.Checked = True
        Me.opzStampaPrezzo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzStampaPrezzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaPrezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzStampaPrezzo.Location = New System.Drawing.Point(197, 33)
        Me.opzStampaPrezzo.Name = "opzStampaPrezzo"
        Me.opzStampaPrezzo.Size = New System.Drawing.Size(100, 17)
        Me.opzStampaPrezzo.TabIndex = 136
        Me.opzStampaPrezzo.Text = "Stampa Prezzo"
        '
        'opzStampaIntest
        '
        Me.opzStampaIntest.AutoSize = True
        Me.opzStampaIntest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaIntest.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzStampaIntest.ForeColor = System.Drawing.Color.Black
        Me.opzStampaIntest.Location = New System.Drawing.Point(10, 56)
        Me.opzStampaIntest.Name = "opzStampaIntest"
        Me.opzStampaIntest.Size = New System.Drawing.Size(108, 17)
        Me.opzStampaIntest.TabIndex = 794
        Me.opzStampaIntest.Text = "Stampa Azienda"
        '
        'panNumeroCopieDaStampare
        '
        Me.panNumeroCopieDaStampare.BackColor = System.Drawing.SystemColors.Info
        Me.panNumeroCopieDaStampare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panNumeroCopieDaStampare.Controls.Add(Me.txtQta)
        Me.panNumeroCopieDaStampare.Controls.Add(Me.lblNCopieDaStampare)
        Me.panNumeroCopieDaStampare.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.panNumeroCopieDaStampare.Location = New System.Drawing.Point(6, 481)
        Me.panNumeroCopieDaStampare.Name = "panNumeroCopieDaStampare"
        Me.panNumeroCopieDaStampare.Size = New System.Drawing.Size(198, 82)
        Me.panNumeroCopieDaStampare.TabIndex = 809
        '
        'txtQta
        '
        Me.txtQta.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtQta.Location = New System.Drawing.Point(56, 53)
        Me.txtQta.Name = "txtQta"
        Me.txtQta.Size = New System.Drawing.Size(72, 22)
        Me.txtQta.TabIndex = 794
        Me.txtQta.Text = "1"
        Me.txtQta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNCopieDaStampare
        '
        Me.lblNCopieDaStampare.AutoSize = True
        Me.lblNCopieDaStampare.BackColor = System.Drawing.Color.Transparent
        Me.lblNCopieDaStampare.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNCopieDaStampare.Location = New System.Drawing.Point(39, 32)
        Me.lblNCopieDaStampare.Name = "lblNCopieDaStampare"
        Me.lblNCopieDaStampare.Size = New System.Drawing.Size(118, 13)
        Me.lblNCopieDaStampare.TabIndex = 795
        Me.lblNCopieDaStampare.Text = "N° Copie da stampare"
        '
        'TabImpostazioni
        '
        Me.TabImpostazioni.BackColor = System.Drawing.Color.GhostWhite
        Me.TabImpostazioni.Controls.Add(Me.Panel3)
        Me.TabImpostazioni.Controls.Add(Me.grp_FontCarattere)
        Me.TabImpostazioni.Controls.Add(Me.grp_posizParag)
        Me.TabImpostazioni.Controls.Add(Me.PanElementi)
        Me.TabImpostazioni.Location = New System.Drawing.Point(4, 22)
        Me.TabImpostazioni.Name = "TabImpostazioni"
        Me.TabImpostazioni.Padding = New System.Windows.Forms.Padding(3)
        Me.TabImpostazioni.Size = New System.Drawing.Size(412, 570)
        Me.TabImpostazioni.TabIndex = 1
        Me.TabImpostazioni.Text = "Impostazioni"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnPageSetupDialog)
        Me.Panel3.Controls.Add(Me.btnApriElencoStampanti)
        Me.Panel3.Controls.Add(Me.btnSalvaPosizParag)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.txtStampanteImostata)
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Controls.Add(Me.lblStampanteEtichettaImpostata)
        Me.Panel3.Controls.Add(Me.comboPaperSize)
        Me.Panel3.Controls.Add(Me.grp_DimensioniPersonalizzate)
        Me.Panel3.Controls.Add(Me.lblVisStampanteSistema)
        Me.Panel3.Location = New System.Drawing.Point(5, 303)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(402, 261)
        Me.Panel3.TabIndex = 798
        '
        'btnPageSetupDialog
        '
        Me.btnPageSetupDialog.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPageSetupDialog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPageSetupDialog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPageSetupDialog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPageSetupDialog.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPageSetupDialog.ForeColor = System.Drawing.Color.Black
        Me.btnPageSetupDialog.Image = My.Resources.Resources.w10_settings_32px
        Me.btnPageSetupDialog.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPageSetupDialog.Location = New System.Drawing.Point(280, 103)
        Me.btnPageSetupDialog.Name = "btnPageSetupDialog"
        Me.btnPageSetupDialog.Size = New System.Drawing.Size(110, 40)
        Me.btnPageSetupDialog.TabIndex = 897
        Me.btnPageSetupDialog.Text = "Configura"
        Me.btnPageSetupDialog.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPageSetupDialog.UseVisualStyleBackColor = False
        '
        'btnApriElencoStampanti
        '
        Me.btnApriElencoStampanti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriElencoStampanti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriElencoStampanti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriElencoStampanti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriElencoStampanti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriElencoStampanti.Image = My.Resources.Resources.w10_search_25px
        Me.btnApriElencoStampanti.Location = New System.Drawing.Point(218, 65)
        Me.btnApriElencoStampanti.Name = "btnApriElencoStampanti"
        Me.btnApriElencoStampanti.Size = New System.Drawing.Size(30, 30)
        Me.btnApriElencoStampanti.TabIndex = 897
        Me.btnApriElencoStampanti.TabStop = False
        Me.btnApriElencoStampanti.UseVisualStyleBackColor = False
        '
        'btnSalvaPosizParag
        '
        Me.btnSalvaPosizParag.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalvaPosizParag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalvaPosizParag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalvaPosizParag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalvaPosizParag.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvaPosizParag.ForeColor = System.Drawing.Color.Black
        Me.btnSalvaPosizParag.Image = My.Resources.Resources.w10_save_close_32px
        Me.btnSalvaPosizParag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalvaPosizParag.Location = New System.Drawing.Point(280, 184)
        Me.btnSalvaPosizParag.Name = "btnSalvaPosizParag"
        Me.btnSalvaPosizParag.Size = New System.Drawing.Size(110, 40)
        Me.btnSalvaPosizParag.TabIndex = 896
        Me.btnSalvaPosizParag.Text = "Salva"
        Me.btnSalvaPosizParag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalvaPosizParag.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Location = New System.Drawing.Point(25, 97)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 13)
        Me.Label15.TabIndex = 763
        Me.Label15.Text = "Formato carta "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(25, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(182, 13)
        Me.Label10.TabIndex = 741
        Me.Label10.Text = "Seleziona Stampante per Etichetta"
        '
        'txtStampanteImostata
        '
        Me.txtStampanteImostata.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtStampanteImostata.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtStampanteImostata.Location = New System.Drawing.Point(25, 69)
        Me.txtStampanteImostata.Name = "txtStampanteImostata"
        Me.txtStampanteImostata.ReadOnly = True
        Me.txtStampanteImostata.Size = New System.Drawing.Size(187, 22)
        Me.txtStampanteImostata.TabIndex = 778
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.opzOrizzontale)
        Me.GroupBox3.Controls.Add(Me.opzVerticale)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(24, 143)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(222, 51)
        Me.GroupBox3.TabIndex = 761
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Orientamento di Stampa"
        '
        'opzOrizzontale
        '
        Me.opzOrizzontale.AutoSize = True
        Me.opzOrizzontale.Checked = True
        Me.opzOrizzontale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzOrizzontale.Location = New System.Drawing.Point(9, 25)
        Me.opzOrizzontale.Name = "opzOrizzontale"
        Me.opzOrizzontale.Size = New System.Drawing.Size(84, 17)
        Me.opzOrizzontale.TabIndex = 716
        Me.opzOrizzontale.TabStop = True
        Me.opzOrizzontale.Text = "Orizzontale"
        Me.opzOrizzontale.UseVisualStyleBackColor = True
        '
        'opzVerticale
        '
        Me.opzVerticale.AutoSize = True
        Me.opzVerticale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzVerticale.Location = New System.Drawing.Point(107, 25)
        Me.opzVerticale.Name = "opzVerticale"
        Me.opzVerticale.Size = New System.Drawing.Size(68, 17)
        Me.opzVerticale.TabIndex = 717
        Me.opzVerticale.Text = "Verticale"
        Me.opzVerticale.UseVisualStyleBackColor = True
        '
        'lblStampanteEtichettaImpostata
        '
        Me.lblStampanteEtichettaImpostata.AutoSize = True
        Me.lblStampanteEtichettaImpostata.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblStampanteEtichettaImpostata.ForeColor = System.Drawing.Color.Navy
        Me.lblStampanteEtichettaImpostata.Location = New System.Drawing.Point(25, 26)
        Me.lblStampanteEtichettaImpostata.Name = "lblStampanteEtichettaImpostata"
        Me.lblStampanteEtichettaImpostata.Size = New System.Drawing.Size(187, 13)
        Me.lblStampanteEtichettaImpostata.TabIndex = 768
        Me.lblStampanteEtichettaImpostata.Text = "Stampante per Etichetta impostata:"
        '
        'comboPaperSize
        '
        Me.comboPaperSize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.comboPaperSize.Enabled = False
        Me.comboPaperSize.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.comboPaperSize.FormattingEnabled = True
        Me.comboPaperSize.Location = New System.Drawing.Point(25, 113)
        Me.comboPaperSize.Name = "comboPaperSize"
        Me.comboPaperSize.Size = New System.Drawing.Size(221, 21)
        Me.comboPaperSize.TabIndex = 764
        '
        'grp_DimensioniPersonalizzate
        '
        Me.grp_DimensioniPersonalizzate.Controls.Add(Me.txtHeight)
        Me.grp_DimensioniPersonalizzate.Controls.Add(Me.Label12)
        Me.grp_DimensioniPersonalizzate.Controls.Add(Me.txtWidth)
        Me.grp_DimensioniPersonalizzate.Controls.Add(Me.Label4)
        Me.grp_DimensioniPersonalizzate.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.grp_DimensioniPersonalizzate.ForeColor = System.Drawing.Color.Navy
        Me.grp_DimensioniPersonalizzate.Location = New System.Drawing.Point(24, 203)
        Me.grp_DimensioniPersonalizzate.Name = "grp_DimensioniPersonalizzate"
        Me.grp_DimensioniPersonalizzate.Size = New System.Drawing.Size(222, 51)
        Me.grp_DimensioniPersonalizzate.TabIndex = 762
        Me.grp_DimensioniPersonalizzate.TabStop = False
        Me.grp_DimensioniPersonalizzate.Text = "Dimensioni Foglio in millimetri"
        '
        'txtHeight
        '
        Me.txtHeight.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtHeight.Location = New System.Drawing.Point(67, 27)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.ReadOnly = True
        Me.txtHeight.Size = New System.Drawing.Size(53, 22)
        Me.txtHeight.TabIndex = 714
        Me.txtHeight.Text = "1"
        Me.txtHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 13)
        Me.Label12.TabIndex = 713
        Me.Label12.Text = "W"
        '
        'txtWidth
        '
        Me.txtWidth.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtWidth.Location = New System.Drawing.Point(6, 27)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.ReadOnly = True
        Me.txtWidth.Size = New System.Drawing.Size(53, 22)
        Me.txtWidth.TabIndex = 710
        Me.txtWidth.Text = "1"
        Me.txtWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(75, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 13)
        Me.Label4.TabIndex = 715
        Me.Label4.Text = "H"
        '
        'lblVisStampanteSistema
        '
        Me.lblVisStampanteSistema.AutoSize = True
        Me.lblVisStampanteSistema.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblVisStampanteSistema.ForeColor = System.Drawing.Color.Navy
        Me.lblVisStampanteSistema.Location = New System.Drawing.Point(25, 7)
        Me.lblVisStampanteSistema.Name = "lblVisStampanteSistema"
        Me.lblVisStampanteSistema.Size = New System.Drawing.Size(179, 13)
        Me.lblVisStampanteSistema.TabIndex = 766
        Me.lblVisStampanteSistema.Text = "Stampante di sistema predefinita:"
        '
        'grp_FontCarattere
        '
        Me.grp_FontCarattere.BackColor = System.Drawing.SystemColors.Control
        Me.grp_FontCarattere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grp_FontCarattere.Controls.Add(Me.Label21)
        Me.grp_FontCarattere.Controls.Add(Me.btnSalvaFontEDimens)
        Me.grp_FontCarattere.Controls.Add(Me.cmbElencoFont)
        Me.grp_FontCarattere.Controls.Add(Me.opzCorsivo)
        Me.grp_FontCarattere.Controls.Add(Me.Label11)
        Me.grp_FontCarattere.Controls.Add(Me.cmbDimFont)
        Me.grp_FontCarattere.Controls.Add(Me.opzGrassetto)
        Me.grp_FontCarattere.Controls.Add(Me.opzNormale)
        Me.grp_FontCarattere.Controls.Add(Me.Label23)
        Me.grp_FontCarattere.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.grp_FontCarattere.Location = New System.Drawing.Point(5, 192)
        Me.grp_FontCarattere.Name = "grp_FontCarattere"
        Me.grp_FontCarattere.Size = New System.Drawing.Size(402, 105)
        Me.grp_FontCarattere.TabIndex = 797
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label21.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label21.Location = New System.Drawing.Point(8, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(154, 13)
        Me.Label21.TabIndex = 897
        Me.Label21.Text = "Font e dimensione carattere "
        '
        'btnSalvaFontEDimens
        '
        Me.btnSalvaFontEDimens.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalvaFontEDimens.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalvaFontEDimens.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalvaFontEDimens.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalvaFontEDimens.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvaFontEDimens.ForeColor = System.Drawing.Color.Black
        Me.btnSalvaFontEDimens.Image = My.Resources.Resources.w10_save_close_32px
        Me.btnSalvaFontEDimens.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalvaFontEDimens.Location = New System.Drawing.Point(280, 44)
        Me.btnSalvaFontEDimens.Name = "btnSalvaFontEDimens"
        Me.btnSalvaFontEDimens.Size = New System.Drawing.Size(110, 40)
        Me.btnSalvaFontEDimens.TabIndex = 895
        Me.btnSalvaFontEDimens.Text = "Salva"
        Me.btnSalvaFontEDimens.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalvaFontEDimens.UseVisualStyleBackColor = False
        '
        'cmbElencoFont
        '
        Me.cmbElencoFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbElencoFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbElencoFont.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbElencoFont.Location = New System.Drawing.Point(92, 54)
        Me.cmbElencoFont.Name = "cmbElencoFont"
        Me.cmbElencoFont.Size = New System.Drawing.Size(169, 21)
        Me.cmbElencoFont.TabIndex = 782
        '
        'opzCorsivo
        '
        Me.opzCorsivo.AutoSize = True
        Me.opzCorsivo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCorsivo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCorsivo.Location = New System.Drawing.Point(104, 81)
        Me.opzCorsivo.Name = "opzCorsivo"
        Me.opzCorsivo.Size = New System.Drawing.Size(63, 17)
        Me.opzCorsivo.TabIndex = 785
        Me.opzCorsivo.Text = "Corsivo"
        Me.opzCorsivo.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(25, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 781
        Me.Label11.Text = "Dim. Font:"
        '
        'cmbDimFont
        '
        Me.cmbDimFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbDimFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDimFont.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbDimFont.Items.AddRange(New Object() {"7,5", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22"})
        Me.cmbDimFont.Location = New System.Drawing.Point(28, 54)
        Me.cmbDimFont.Name = "cmbDimFont"
        Me.cmbDimFont.Size = New System.Drawing.Size(58, 21)
        Me.cmbDimFont.TabIndex = 780
        '
        'opzGrassetto
        '
        Me.opzGrassetto.AutoSize = True
        Me.opzGrassetto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzGrassetto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzGrassetto.Location = New System.Drawing.Point(176, 81)
        Me.opzGrassetto.Name = "opzGrassetto"
        Me.opzGrassetto.Size = New System.Drawing.Size(74, 17)
        Me.opzGrassetto.TabIndex = 786
        Me.opzGrassetto.Text = "Grassetto"
        Me.opzGrassetto.UseVisualStyleBackColor = True
        '
        'opzNormale
        '
        Me.opzNormale.AutoSize = True
        Me.opzNormale.Checked = True
        Me.opzNormale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzNormale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzNormale.Location = New System.Drawing.Point(28, 81)
        Me.opzNormale.Name = "opzNormale"
        Me.opzNormale.Size = New System.Drawing.Size(68, 17)
        Me.opzNormale.TabIndex = 779
        Me.opzNormale.TabStop = True
        Me.opzNormale.Text = "Normale"
        Me.opzNormale.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label23.Location = New System.Drawing.Point(97, 38)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 13)
        Me.Label23.TabIndex = 783
        Me.Label23.Text = "Font"
        '
        'grp_posizParag
        '
        Me.grp_posizParag.BackColor = System.Drawing.SystemColors.Control
        Me.grp_posizParag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grp_posizParag.Controls.Add(Me.Label20)
        Me.grp_posizParag.Controls.Add(Me.btnSalvaPosizione)
        Me.grp_posizParag.Controls.Add(Me.txtX)
        Me.grp_posizParag.Controls.Add(Me.Label9)
        Me.grp_posizParag.Controls.Add(Me.Label18)
        Me.grp_posizParag.Controls.Add(Me.txtY)
        Me.grp_posizParag.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.grp_posizParag.Location = New System.Drawing.Point(5, 101)
        Me.grp_posizParag.Name = "grp_posizParag"
        Me.grp_posizParag.Size = New System.Drawing.Size(402, 85)
        Me.grp_posizParag.TabIndex = 796
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label20.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label20.Location = New System.Drawing.Point(8, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(83, 13)
        Me.Label20.TabIndex = 896
        Me.Label20.Text = "Posiz. Elementi"
        '
        'btnSalvaPosizione
        '
        Me.btnSalvaPosizione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalvaPosizione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalvaPosizione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalvaPosizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalvaPosizione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalvaPosizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvaPosizione.ForeColor = System.Drawing.Color.Black
        Me.btnSalvaPosizione.Image = My.Resources.Resources.w10_save_close_32px
        Me.btnSalvaPosizione.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalvaPosizione.Location = New System.Drawing.Point(280, 31)
        Me.btnSalvaPosizione.Name = "btnSalvaPosizione"
        Me.btnSalvaPosizione.Size = New System.Drawing.Size(110, 40)
        Me.btnSalvaPosizione.TabIndex = 895
        Me.btnSalvaPosizione.Text = "Salva"
        Me.btnSalvaPosizione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalvaPosizione.UseVisualStyleBackColor = False
        '
        'txtX
        '
        Me.txtX.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtX.Location = New System.Drawing.Point(166, 44)
        Me.txtX.Name = "txtX"
        Me.txtX.Size = New System.Drawing.Size(61, 22)
        Me.txtX.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(146, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "X"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label18.Location = New System.Drawing.Point(50, 47)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(12, 13)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "Y"
        '
        'txtY
        '
        Me.txtY.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtY.Location = New System.Drawing.Point(70, 44)
        Me.txtY.Name = "txtY"
        Me.txtY.Size = New System.Drawing.Size(61, 22)
        Me.txtY.TabIndex = 7
        '
        'PanElementi
        '
        Me.PanElementi.BackColor = System.Drawing.SystemColors.Control
        Me.PanElementi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanElementi.Controls.Add(Me.Label19)
        Me.PanElementi.Controls.Add(Me.opzPrezzo)
        Me.PanElementi.Controls.Add(Me.opzImgBarcode)
        Me.PanElementi.Controls.Add(Me.opzDescrizione)
        Me.PanElementi.Controls.Add(Me.opzIntestazAzienda)
        Me.PanElementi.Controls.Add(Me.opzCodAcq)
        Me.PanElementi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanElementi.Location = New System.Drawing.Point(5, 6)
        Me.PanElementi.Name = "PanElementi"
        Me.PanElementi.Size = New System.Drawing.Size(402, 89)
        Me.PanElementi.TabIndex = 795
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label19.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label19.Location = New System.Drawing.Point(8, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(192, 13)
        Me.Label19.TabIndex = 794
        Me.Label19.Text = "Selezionare elementi da configurare"
        '
        'opzPrezzo
        '
        Me.opzPrezzo.AutoSize = True
        Me.opzPrezzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPrezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzPrezzo.Location = New System.Drawing.Point(144, 41)
        Me.opzPrezzo.Name = "opzPrezzo"
        Me.opzPrezzo.Size = New System.Drawing.Size(100, 17)
        Me.opzPrezzo.TabIndex = 789
        Me.opzPrezzo.Text = "Prezzo Vendita"
        Me.opzPrezzo.UseVisualStyleBackColor = True
        '
        'opzImgBarcode
        '
        Me.opzImgBarcode.AutoSize = True
        Me.opzImgBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzImgBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzImgBarcode.Location = New System.Drawing.Point(85, 61)
        Me.opzImgBarcode.Name = "opzImgBarcode"
        Me.opzImgBarcode.Size = New System.Drawing.Size(89, 17)
        Me.opzImgBarcode.TabIndex = 793
        Me.opzImgBarcode.Text = "Img Barcode"
        Me.opzImgBarcode.UseVisualStyleBackColor = True
        '
        'opzDescrizione
        '
        Me.opzDescrizione.AutoSize = True
        Me.opzDescrizione.Checked = True
        Me.opzDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzDescrizione.Location = New System.Drawing.Point(41, 41)
        Me.opzDescrizione.Name = "opzDescrizione"
        Me.opzDescrizione.Size = New System.Drawing.Size(84, 17)
        Me.opzDescrizione.TabIndex = 790
        Me.opzDescrizione.TabStop = True
        Me.opzDescrizione.Text = "Descrizione"
        Me.opzDescrizione.UseVisualStyleBackColor = True
        '
        'opzIntestazAzienda
        '
        Me.opzIntestazAzienda.AutoSize = True
        Me.opzIntestazAzienda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzIntestazAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzIntestazAzienda.Location = New System.Drawing.Point(263, 41)
        Me.opzIntestazAzienda.Name = "opzIntestazAzienda"
        Me.opzIntestazAzienda.Size = New System.Drawing.Size(99, 17)
        Me.opzIntestazAzienda.TabIndex = 792
        Me.opzIntestazAzienda.Text = "Nome Azienda"
        Me.opzIntestazAzienda.UseVisualStyleBackColor = True
        '
        'opzCodAcq
        '
        Me.opzCodAcq.AutoSize = True
        Me.opzCodAcq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCodAcq.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCodAcq.Location = New System.Drawing.Point(211, 61)
        Me.opzCodAcq.Name = "opzCodAcq"
        Me.opzCodAcq.Size = New System.Drawing.Size(108, 17)
        Me.opzCodAcq.TabIndex = 791
        Me.opzCodAcq.Text = "Codice Acquisto"
        Me.opzCodAcq.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.PrintPreviewControl1)
        Me.Panel2.Location = New System.Drawing.Point(427, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(584, 574)
        Me.Panel2.TabIndex = 638
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(3, 3)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(578, 568)
        Me.PrintPreviewControl1.TabIndex = 775
        '
        'cmbZoomPreview
        '
        Me.cmbZoomPreview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbZoomPreview.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZoomPreview.FormattingEnabled = True
        Me.cmbZoomPreview.Items.AddRange(New Object() {"1,0", "1,1", "1,2", "1,3", "1,4", "1,5", "1,6", "1,7", "1,8", "1,9", "2,0"})
        Me.cmbZoomPreview.Location = New System.Drawing.Point(521, 2)
        Me.cmbZoomPreview.Name = "cmbZoomPreview"
        Me.cmbZoomPreview.Size = New System.Drawing.Size(121, 21)
        Me.cmbZoomPreview.TabIndex = 796
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label13.Location = New System.Drawing.Point(429, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(79, 13)
        Me.Label13.TabIndex = 797
        Me.Label13.Text = "Zoom preview"
        '
        'chkFormattaPrzBarcodeDueDecimali
        '
        Me.chkFormattaPrzBarcodeDueDecimali.AutoSize = True
        Me.chkFormattaPrzBarcodeDueDecimali.Checked = True
        Me.chkFormattaPrzBarcodeDueDecimali.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFormattaPrzBarcodeDueDecimali.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkFormattaPrzBarcodeDueDecimali.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkFormattaPrzBarcodeDueDecimali.ForeColor = System.Drawing.Color.White
        Me.chkFormattaPrzBarcodeDueDecimali.Location = New System.Drawing.Point(4, 4)
        Me.chkFormattaPrzBarcodeDueDecimali.Name = "chkFormattaPrzBarcodeDueDecimali"
        Me.chkFormattaPrzBarcodeDueDecimali.Size = New System.Drawing.Size(289, 17)
        Me.chkFormattaPrzBarcodeDueDecimali.TabIndex = 898
        Me.chkFormattaPrzBarcodeDueDecimali.Text = "Formatta il prezzo nella stampa sempre a 2 decimali"
        '
        'frmBarcode
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1012, 658)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmbZoomPreview)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBarcode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Crea e Stampa Barcode "
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.panGestEtcCodAcquisto.ResumeLayout(False)
        Me.panGestEtcCodAcquisto.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabDatiBArcode.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.panListiniEPrezzi.ResumeLayout(False)
        Me.panListiniEPrezzi.PerformLayout()
        Me.panCodifica.ResumeLayout(False)
        Me.panCodifica.PerformLayout()
        Me.panOpzLabel.ResumeLayout(False)
        Me.panOpzLabel.PerformLayout()
        Me.panNumeroCopieDaStampare.ResumeLayout(False)
        Me.panNumeroCopieDaStampare.PerformLayout()
        Me.TabImpostazioni.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grp_DimensioniPersonalizzate.ResumeLayout(False)
        Me.grp_DimensioniPersonalizzate.PerformLayout()
        Me.grp_FontCarattere.ResumeLayout(False)
        Me.grp_FontCarattere.PerformLayout()
        Me.grp_posizParag.ResumeLayout(False)
        Me.grp_posizParag.PerformLayout()
        Me.PanElementi.ResumeLayout(False)
        Me.PanElementi.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
