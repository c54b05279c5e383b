Partial Class ImportaArticoli
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nella finestra dell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportaArticoli))
        Me.txtCodExc = New System.Windows.Forms.TextBox()
        Me.btnLeggiExcelEChiudiProcesso = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCancella = New System.Windows.Forms.LinkLabel()
        Me.txtPercorsoFile = New System.Windows.Forms.TextBox()
        Me.opzVisualizzaFileExcel = New System.Windows.Forms.CheckBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.cmbElencoFogli = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbGiacenza = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.chkPrzAcqusitoIvato = New System.Windows.Forms.CheckBox()
        Me.cmbUltimoFornitore = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cmbCollezione = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cmbSottoCategoria = New System.Windows.Forms.ComboBox()
        Me.cmbMarca = New System.Windows.Forms.ComboBox()
        Me.Marca = New System.Windows.Forms.Label()
        Me.PanAnagrafica = New System.Windows.Forms.Panel()
        Me.btnClienti = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.txtIDAnagr = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkListiniIvati = New System.Windows.Forms.CheckBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.panListini = New System.Windows.Forms.Panel()
        Me.chkArrotonda = New System.Windows.Forms.CheckBox()
        Me.cmbListino10 = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cmbListino9 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cmbListino8 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cmbListino7 = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmbListino6 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmbListino5 = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmbListino4 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cmbListino3 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmbListino2 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cmbListino1 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chkAggListini = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cmbUbicazione = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lnkAssociaCodiciIva = New System.Windows.Forms.LinkLabel()
        Me.cmbCodiciIva = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lnkAssociaTipologie = New System.Windows.Forms.LinkLabel()
        Me.cmbTipologiaArt = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmbCodContropartitaVen = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbCodContropartitaAcq = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbAliqIva = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmbBarcode = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbNote = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbPrzFornitoreImp = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbSconto3 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbSconto2 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbSconto1 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbMisure = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbEcoContributo = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbUM = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbDescrizione = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbCodFornitore = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbCodArticolo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblCompletato = New System.Windows.Forms.Label()
        Me.lblAvanzamento = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.txtNumRighe = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnImportaDati = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnCerca = New System.Windows.Forms.Button()
        Me.btnVisualizzaDati = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.PanAnagrafica.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.panListini.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCodExc
        '
        Me.txtCodExc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodExc.Location = New System.Drawing.Point(837, 5)
        Me.txtCodExc.Multiline = True
        Me.txtCodExc.Name = "txtCodExc"
        Me.txtCodExc.Size = New System.Drawing.Size(59, 38)
        Me.txtCodExc.TabIndex = 2
        Me.txtCodExc.Visible = False
        '
        'btnLeggiExcelEChiudiProcesso
        '
        Me.btnLeggiExcelEChiudiProcesso.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnLeggiExcelEChiudiProcesso.Location = New System.Drawing.Point(985, 29)
        Me.btnLeggiExcelEChiudiProcesso.Name = "btnLeggiExcelEChiudiProcesso"
        Me.btnLeggiExcelEChiudiProcesso.Size = New System.Drawing.Size(146, 20)
        Me.btnLeggiExcelEChiudiProcesso.TabIndex = 3
        Me.btnLeggiExcelEChiudiProcesso.Text = "test  scrivi Leggi e chiudi processo"
        Me.btnLeggiExcelEChiudiProcesso.UseVisualStyleBackColor = True
        Me.btnLeggiExcelEChiudiProcesso.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(256, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Imposta il percorso del file excel"
        '
        'lblCancella
        '
        Me.lblCancella.AutoSize = True
        Me.lblCancella.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCancella.Location = New System.Drawing.Point(334, 6)
        Me.lblCancella.Name = "lblCancella"
        Me.lblCancella.Size = New System.Drawing.Size(50, 13)
        Me.lblCancella.TabIndex = 712
        Me.lblCancella.TabStop = True
        Me.lblCancella.Text = "Cancella"
        '
        'txtPercorsoFile
        '
        Me.txtPercorsoFile.BackColor = System.Drawing.Color.White
        Me.txtPercorsoFile.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPercorsoFile.Location = New System.Drawing.Point(3, 21)
        Me.txtPercorsoFile.Name = "txtPercorsoFile"
        Me.txtPercorsoFile.ReadOnly = True
        Me.txtPercorsoFile.Size = New System.Drawing.Size(387, 22)
        Me.txtPercorsoFile.TabIndex = 4
        '
        'opzVisualizzaFileExcel
        '
        Me.opzVisualizzaFileExcel.AutoSize = True
        Me.opzVisualizzaFileExcel.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzVisualizzaFileExcel.Location = New System.Drawing.Point(988, 12)
        Me.opzVisualizzaFileExcel.Name = "opzVisualizzaFileExcel"
        Me.opzVisualizzaFileExcel.Size = New System.Drawing.Size(95, 17)
        Me.opzVisualizzaFileExcel.TabIndex = 714
        Me.opzVisualizzaFileExcel.Text = "VIsualizza file"
        Me.opzVisualizzaFileExcel.UseVisualStyleBackColor = True
        Me.opzVisualizzaFileExcel.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(3, 62)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1133, 148)
        Me.DataGridView1.TabIndex = 2
        '
        'cmbElencoFogli
        '
        Me.cmbElencoFogli.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbElencoFogli.FormattingEnabled = True
        Me.cmbElencoFogli.Location = New System.Drawing.Point(444, 22)
        Me.cmbElencoFogli.Name = "cmbElencoFogli"
        Me.cmbElencoFogli.Size = New System.Drawing.Size(185, 21)
        Me.cmbElencoFogli.TabIndex = 718
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(441, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 719
        Me.Label2.Text = "Fogli di Lavoro"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmbGiacenza)
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.chkPrzAcqusitoIvato)
        Me.Panel1.Controls.Add(Me.cmbUltimoFornitore)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.cmbCollezione)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.cmbSottoCategoria)
        Me.Panel1.Controls.Add(Me.cmbMarca)
        Me.Panel1.Controls.Add(Me.Marca)
        Me.Panel1.Controls.Add(Me.PanAnagrafica)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.cmbUbicazione)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.lnkAssociaCodiciIva)
        Me.Panel1.Controls.Add(Me.cmbCodiciIva)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.lnkAssociaTipologie)
        Me.Panel1.Controls.Add(Me.cmbTipologiaArt)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.cmbCodContropartitaVen)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.cmbCodContropartitaAcq)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.cmbCategoria)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.cmbAliqIva)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.cmbBarcode)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.cmbNote)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.cmbPrzFornitoreImp)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.cmbSconto3)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.cmbSconto2)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.cmbSconto1)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.cmbMisure)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.cmbEcoContributo)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.cmbUM)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.cmbDescrizione)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.cmbCodFornitore)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cmbCodArticolo)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel1.Location = New System.Drawing.Point(4, 214)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1130, 409)
        Me.Panel1.TabIndex = 3
        '
        'cmbGiacenza
        '
        Me.cmbGiacenza.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbGiacenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbGiacenza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGiacenza.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbGiacenza.FormattingEnabled = True
        Me.cmbGiacenza.Location = New System.Drawing.Point(821, 89)
        Me.cmbGiacenza.Name = "cmbGiacenza"
        Me.cmbGiacenza.Size = New System.Drawing.Size(170, 21)
        Me.cmbGiacenza.TabIndex = 833
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label47.Location = New System.Drawing.Point(820, 73)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(53, 13)
        Me.Label47.TabIndex = 834
        Me.Label47.Text = "Giacenza"
        '
        'chkPrzAcqusitoIvato
        '
        Me.chkPrzAcqusitoIvato.AutoSize = True
        Me.chkPrzAcqusitoIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkPrzAcqusitoIvato.Location = New System.Drawing.Point(229, 135)
        Me.chkPrzAcqusitoIvato.Name = "chkPrzAcqusitoIvato"
        Me.chkPrzAcqusitoIvato.Size = New System.Drawing.Size(51, 17)
        Me.chkPrzAcqusitoIvato.TabIndex = 832
        Me.chkPrzAcqusitoIvato.Text = "Ivato"
        Me.chkPrzAcqusitoIvato.UseVisualStyleBackColor = True
        '
        'cmbUltimoFornitore
        '
        Me.cmbUltimoFornitore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbUltimoFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbUltimoFornitore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUltimoFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbUltimoFornitore.FormattingEnabled = True
        Me.cmbUltimoFornitore.Location = New System.Drawing.Point(643, 89)
        Me.cmbUltimoFornitore.Name = "cmbUltimoFornitore"
        Me.cmbUltimoFornitore.Size = New System.Drawing.Size(170, 21)
        Me.cmbUltimoFornitore.TabIndex = 830
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label46.Location = New System.Drawing.Point(642, 73)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(92, 13)
        Me.Label46.TabIndex = 831
        Me.Label46.Text = "Ultimo Fornitore"
        '
        'cmbCollezione
        '
        Me.cmbCollezione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCollezione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCollezione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCollezione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCollezione.FormattingEnabled = True
        Me.cmbCollezione.Location = New System.Drawing.Point(465, 89)
        Me.cmbCollezione.Name = "cmbCollezione"
        Me.cmbCollezione.Size = New System.Drawing.Size(170, 21)
        Me.cmbCollezione.TabIndex = 828
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label45.Location = New System.Drawing.Point(464, 73)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(61, 13)
        Me.Label45.TabIndex = 829
        Me.Label45.Text = "Collezione"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label44.Location = New System.Drawing.Point(287, 73)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(83, 13)
        Me.Label44.TabIndex = 827
        Me.Label44.Text = "Sottocategoria"
        '
        'cmbSottoCategoria
        '
        Me.cmbSottoCategoria.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbSottoCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbSottoCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSottoCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbSottoCategoria.FormattingEnabled = True
        Me.cmbSottoCategoria.Location = New System.Drawing.Point(288, 89)
        Me.cmbSottoCategoria.Name = "cmbSottoCategoria"
        Me.cmbSottoCategoria.Size = New System.Drawing.Size(170, 21)
        Me.cmbSottoCategoria.TabIndex = 826
        '
        'cmbMarca
        '
        Me.cmbMarca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbMarca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMarca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMarca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbMarca.FormattingEnabled = True
        Me.cmbMarca.Location = New System.Drawing.Point(821, 133)
        Me.cmbMarca.Name = "cmbMarca"
        Me.cmbMarca.Size = New System.Drawing.Size(170, 21)
        Me.cmbMarca.TabIndex = 824
        '
        'Marca
        '
        Me.Marca.AutoSize = True
        Me.Marca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Marca.Location = New System.Drawing.Point(821, 117)
        Me.Marca.Name = "Marca"
        Me.Marca.Size = New System.Drawing.Size(38, 13)
        Me.Marca.TabIndex = 825
        Me.Marca.Text = "Marca"
        '
        'PanAnagrafica
        '
        Me.PanAnagrafica.BackColor = System.Drawing.SystemColors.Control
        Me.PanAnagrafica.Controls.Add(Me.btnClienti)
        Me.PanAnagrafica.Controls.Add(Me.LinkLabel1)
        Me.PanAnagrafica.Controls.Add(Me.txtIDAnagr)
        Me.PanAnagrafica.Controls.Add(Me.Label43)
        Me.PanAnagrafica.Controls.Add(Me.txtCercaXNominativo)
        Me.PanAnagrafica.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.PanAnagrafica.Controls.Add(Me.Label41)
        Me.PanAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanAnagrafica.Location = New System.Drawing.Point(643, 166)
        Me.PanAnagrafica.Name = "PanAnagrafica"
        Me.PanAnagrafica.Size = New System.Drawing.Size(392, 84)
        Me.PanAnagrafica.TabIndex = 822
        '
        'btnClienti
        '
        Me.btnClienti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClienti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClienti.Image = My.Resources.Resources.w10_search_25px
        Me.btnClienti.Location = New System.Drawing.Point(281, 40)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(30, 30)
        Me.btnClienti.TabIndex = 823
        Me.btnClienti.TabStop = False
        Me.btnClienti.UseVisualStyleBackColor = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.LinkLabel1.Location = New System.Drawing.Point(209, 29)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(50, 13)
        Me.LinkLabel1.TabIndex = 822
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Cancella"
        '
        'txtIDAnagr
        '
        Me.txtIDAnagr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDAnagr.Location = New System.Drawing.Point(187, 3)
        Me.txtIDAnagr.Name = "txtIDAnagr"
        Me.txtIDAnagr.Size = New System.Drawing.Size(70, 22)
        Me.txtIDAnagr.TabIndex = 821
        Me.txtIDAnagr.Visible = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label43.Location = New System.Drawing.Point(3, 4)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(102, 13)
        Me.Label43.TabIndex = 744
        Me.Label43.Text = "Altre informazioni:"
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(30, 44)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(227, 22)
        Me.txtCercaXNominativo.TabIndex = 819
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(256, 44)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 820
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(27, 28)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(172, 13)
        Me.Label41.TabIndex = 818
        Me.Label41.Text = "Fornitore di intera importazione"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label42.Location = New System.Drawing.Point(53, 232)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(54, 13)
        Me.Label42.TabIndex = 821
        Me.Label42.Text = "Colonna:"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.chkListiniIvati)
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Controls.Add(Me.panListini)
        Me.Panel3.Controls.Add(Me.chkAggListini)
        Me.Panel3.Location = New System.Drawing.Point(54, 258)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(990, 142)
        Me.Panel3.TabIndex = 816
        '
        'chkListiniIvati
        '
        Me.chkListiniIvati.AutoSize = True
        Me.chkListiniIvati.Location = New System.Drawing.Point(155, 3)
        Me.chkListiniIvati.Name = "chkListiniIvati"
        Me.chkListiniIvati.Size = New System.Drawing.Size(80, 17)
        Me.chkListiniIvati.TabIndex = 833
        Me.chkListiniIvati.Text = "Listini ivati"
        Me.chkListiniIvati.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(238, 4)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(617, 26)
        Me.Label40.TabIndex = 817
        Me.Label40.Text = resources.GetString("Label40.Text")
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panListini
        '
        Me.panListini.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.panListini.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panListini.Controls.Add(Me.chkArrotonda)
        Me.panListini.Controls.Add(Me.cmbListino10)
        Me.panListini.Controls.Add(Me.Label39)
        Me.panListini.Controls.Add(Me.cmbListino9)
        Me.panListini.Controls.Add(Me.Label38)
        Me.panListini.Controls.Add(Me.cmbListino8)
        Me.panListini.Controls.Add(Me.Label37)
        Me.panListini.Controls.Add(Me.cmbListino7)
        Me.panListini.Controls.Add(Me.Label36)
        Me.panListini.Controls.Add(Me.cmbListino6)
        Me.panListini.Controls.Add(Me.Label35)
        Me.panListini.Controls.Add(Me.cmbListino5)
        Me.panListini.Controls.Add(Me.Label34)
        Me.panListini.Controls.Add(Me.cmbListino4)
        Me.panListini.Controls.Add(Me.Label33)
        Me.panListini.Controls.Add(Me.cmbListino3)
        Me.panListini.Controls.Add(Me.Label32)
        Me.panListini.Controls.Add(Me.cmbListino2)
        Me.panListini.Controls.Add(Me.Label31)
        Me.panListini.Controls.Add(Me.cmbListino1)
        Me.panListini.Controls.Add(Me.Label30)
        Me.panListini.Enabled = False
        Me.panListini.Location = New System.Drawing.Point(12, 37)
        Me.panListini.Name = "panListini"
        Me.panListini.Size = New System.Drawing.Size(968, 101)
        Me.panListini.TabIndex = 816
        '
        'chkArrotonda
        '
        Me.chkArrotonda.AutoSize = True
        Me.chkArrotonda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkArrotonda.Location = New System.Drawing.Point(852, 3)
        Me.chkArrotonda.Name = "chkArrotonda"
        Me.chkArrotonda.Size = New System.Drawing.Size(115, 17)
        Me.chkArrotonda.TabIndex = 818
        Me.chkArrotonda.Text = "Arrotonda Prezzo"
        Me.chkArrotonda.UseVisualStyleBackColor = True
        '
        'cmbListino10
        '
        Me.cmbListino10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbListino10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino10.FormattingEnabled = True
        Me.cmbListino10.Location = New System.Drawing.Point(747, 70)
        Me.cmbListino10.Name = "cmbListino10"
        Me.cmbListino10.Size = New System.Drawing.Size(170, 21)
        Me.cmbListino10.TabIndex = 760
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(750, 54)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(56, 13)
        Me.Label39.TabIndex = 761
        Me.Label39.Text = "Listino 10"
        '
        'cmbListino9
        '
        Me.cmbListino9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbListino9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino9.FormattingEnabled = True
        Me.cmbListino9.Location = New System.Drawing.Point(569, 70)
        Me.cmbListino9.Name = "cmbListino9"
        Me.cmbListino9.Size = New System.Drawing.Size(170, 21)
        Me.cmbListino9.TabIndex = 758
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(572, 54)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(50, 13)
        Me.Label38.TabIndex = 759
        Me.Label38.Text = "Listino 9"
        '
        'cmbListino8
        '
        Me.cmbListino8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbListino8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino8.FormattingEnabled = True
        Me.cmbListino8.Location = New System.Drawing.Point(391, 70)
        Me.cmbListino8.Name = "cmbListino8"
        Me.cmbListino8.Size = New System.Drawing.Size(170, 21)
        Me.cmbListino8.TabIndex = 756
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(396, 54)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(50, 13)
        Me.Label37.TabIndex = 757
        Me.Label37.Text = "Listino 8"
        '
        'cmbListino7
        '
        Me.cmbListino7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbListino7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino7.FormattingEnabled = True
        Me.cmbListino7.Location = New System.Drawing.Point(214, 70)
        Me.cmbListino7.Name = "cmbListino7"
        Me.cmbListino7.Size = New System.Drawing.Size(170, 21)
        Me.cmbListino7.TabIndex = 754
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(216, 54)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(50, 13)
        Me.Label36.TabIndex = 755
        Me.Label36.Text = "Listino 7"
        '
        'cmbListino6
        '
        Me.cmbListino6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbListino6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino6.FormattingEnabled = True
        Me.cmbListino6.Location = New System.Drawing.Point(35, 70)
        Me.cmbListino6.Name = "cmbListino6"
        Me.cmbListino6.Size = New System.Drawing.Size(170, 21)
        Me.cmbListino6.TabIndex = 752
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(35, 54)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(50, 13)
        Me.Label35.TabIndex = 753
        Me.Label35.Text = "Listino 6"
        '
        'cmbListino5
        '
        Me.cmbListino5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbListino5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino5.FormattingEnabled = True
        Me.cmbListino5.Location = New System.Drawing.Point(747, 27)
        Me.cmbListino5.Name = "cmbListino5"
        Me.cmbListino5.Size = New System.Drawing.Size(170, 21)
        Me.cmbListino5.TabIndex = 750
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(750, 11)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(50, 13)
        Me.Label34.TabIndex = 751
        Me.Label34.Text = "Listino 5"
        '
        'cmbListino4
        '
        Me.cmbListino4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbListino4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino4.FormattingEnabled = True
        Me.cmbListino4.Location = New System.Drawing.Point(569, 27)
        Me.cmbListino4.Name = "cmbListino4"
        Me.cmbListino4.Size = New System.Drawing.Size(170, 21)
        Me.cmbListino4.TabIndex = 748
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(572, 11)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(50, 13)
        Me.Label33.TabIndex = 749
        Me.Label33.Text = "Listino 4"
        '
        'cmbListino3
        '
        Me.cmbListino3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbListino3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino3.FormattingEnabled = True
        Me.cmbListino3.Location = New System.Drawing.Point(391, 27)
        Me.cmbListino3.Name = "cmbListino3"
        Me.cmbListino3.Size = New System.Drawing.Size(170, 21)
        Me.cmbListino3.TabIndex = 746
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(396, 11)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 13)
        Me.Label32.TabIndex = 747
        Me.Label32.Text = "Listino 3"
        '
        'cmbListino2
        '
        Me.cmbListino2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbListino2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino2.FormattingEnabled = True
        Me.cmbListino2.Location = New System.Drawing.Point(214, 27)
        Me.cmbListino2.Name = "cmbListino2"
        Me.cmbListino2.Size = New System.Drawing.Size(170, 21)
        Me.cmbListino2.TabIndex = 744
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(216, 11)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(50, 13)
        Me.Label31.TabIndex = 745
        Me.Label31.Text = "Listino 2"
        '
        'cmbListino1
        '
        Me.cmbListino1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbListino1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino1.FormattingEnabled = True
        Me.cmbListino1.Location = New System.Drawing.Point(35, 27)
        Me.cmbListino1.Name = "cmbListino1"
        Me.cmbListino1.Size = New System.Drawing.Size(170, 21)
        Me.cmbListino1.TabIndex = 742
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(35, 11)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(50, 13)
        Me.Label30.TabIndex = 743
        Me.Label30.Text = "Listino 1"
        '
        'chkAggListini
        '
        Me.chkAggListini.AutoSize = True
        Me.chkAggListini.Location = New System.Drawing.Point(6, 3)
        Me.chkAggListini.Name = "chkAggListini"
        Me.chkAggListini.Size = New System.Drawing.Size(149, 17)
        Me.chkAggListini.TabIndex = 815
        Me.chkAggListini.Text = "Aggiorna Listini Vendita"
        Me.chkAggListini.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label29.Location = New System.Drawing.Point(53, 92)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(54, 13)
        Me.Label29.TabIndex = 814
        Me.Label29.Text = "Colonna:"
        '
        'cmbUbicazione
        '
        Me.cmbUbicazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbUbicazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbUbicazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUbicazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbUbicazione.FormattingEnabled = True
        Me.cmbUbicazione.Location = New System.Drawing.Point(465, 229)
        Me.cmbUbicazione.Name = "cmbUbicazione"
        Me.cmbUbicazione.Size = New System.Drawing.Size(174, 21)
        Me.cmbUbicazione.TabIndex = 15
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label28.Location = New System.Drawing.Point(465, 214)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(105, 13)
        Me.Label28.TabIndex = 811
        Me.Label28.Text = "Ubicazione In mag."
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label27.ForeColor = System.Drawing.Color.DarkRed
        Me.Label27.Location = New System.Drawing.Point(313, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(507, 13)
        Me.Label27.TabIndex = 800
        Me.Label27.Text = "* Codice Articolo: selezione obbligatoria per verificare e aggiornare gli articoli" &
    " già presenti nel Db"
        '
        'lnkAssociaCodiciIva
        '
        Me.lnkAssociaCodiciIva.AutoSize = True
        Me.lnkAssociaCodiciIva.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkAssociaCodiciIva.Location = New System.Drawing.Point(560, 118)
        Me.lnkAssociaCodiciIva.Name = "lnkAssociaCodiciIva"
        Me.lnkAssociaCodiciIva.Size = New System.Drawing.Size(80, 13)
        Me.lnkAssociaCodiciIva.TabIndex = 799
        Me.lnkAssociaCodiciIva.TabStop = True
        Me.lnkAssociaCodiciIva.Text = "Associa Codici"
        '
        'cmbCodiciIva
        '
        Me.cmbCodiciIva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCodiciIva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodiciIva.DropDownHeight = 120
        Me.cmbCodiciIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiciIva.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCodiciIva.FormattingEnabled = True
        Me.cmbCodiciIva.IntegralHeight = False
        Me.cmbCodiciIva.Location = New System.Drawing.Point(465, 133)
        Me.cmbCodiciIva.Name = "cmbCodiciIva"
        Me.cmbCodiciIva.Size = New System.Drawing.Size(170, 21)
        Me.cmbCodiciIva.TabIndex = 12
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label26.Location = New System.Drawing.Point(465, 118)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(59, 13)
        Me.Label26.TabIndex = 797
        Me.Label26.Text = "Codice Iva"
        '
        'lnkAssociaTipologie
        '
        Me.lnkAssociaTipologie.AutoSize = True
        Me.lnkAssociaTipologie.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkAssociaTipologie.Location = New System.Drawing.Point(183, 214)
        Me.lnkAssociaTipologie.Name = "lnkAssociaTipologie"
        Me.lnkAssociaTipologie.Size = New System.Drawing.Size(95, 13)
        Me.lnkAssociaTipologie.TabIndex = 796
        Me.lnkAssociaTipologie.TabStop = True
        Me.lnkAssociaTipologie.Text = "Associa tipologie"
        '
        'cmbTipologiaArt
        '
        Me.cmbTipologiaArt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbTipologiaArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipologiaArt.DropDownHeight = 120
        Me.cmbTipologiaArt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipologiaArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbTipologiaArt.FormattingEnabled = True
        Me.cmbTipologiaArt.IntegralHeight = False
        Me.cmbTipologiaArt.Location = New System.Drawing.Point(109, 229)
        Me.cmbTipologiaArt.Name = "cmbTipologiaArt"
        Me.cmbTipologiaArt.Size = New System.Drawing.Size(170, 21)
        Me.cmbTipologiaArt.TabIndex = 19
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label25.Location = New System.Drawing.Point(109, 214)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 13)
        Me.Label25.TabIndex = 794
        Me.Label25.Text = "Tipologia"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label24.Location = New System.Drawing.Point(415, 166)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(46, 13)
        Me.Label24.TabIndex = 793
        Me.Label24.Text = "Vendite"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label23.Location = New System.Drawing.Point(235, 166)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 13)
        Me.Label23.TabIndex = 792
        Me.Label23.Text = "Acquisti"
        '
        'cmbCodContropartitaVen
        '
        Me.cmbCodContropartitaVen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCodContropartitaVen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodContropartitaVen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodContropartitaVen.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCodContropartitaVen.FormattingEnabled = True
        Me.cmbCodContropartitaVen.Location = New System.Drawing.Point(288, 181)
        Me.cmbCodContropartitaVen.Name = "cmbCodContropartitaVen"
        Me.cmbCodContropartitaVen.Size = New System.Drawing.Size(170, 21)
        Me.cmbCodContropartitaVen.TabIndex = 17
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label22.Location = New System.Drawing.Point(287, 166)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(101, 13)
        Me.Label22.TabIndex = 790
        Me.Label22.Text = "Cod.Contropartita"
        '
        'cmbCodContropartitaAcq
        '
        Me.cmbCodContropartitaAcq.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCodContropartitaAcq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodContropartitaAcq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodContropartitaAcq.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCodContropartitaAcq.FormattingEnabled = True
        Me.cmbCodContropartitaAcq.Location = New System.Drawing.Point(109, 181)
        Me.cmbCodContropartitaAcq.Name = "cmbCodContropartitaAcq"
        Me.cmbCodContropartitaAcq.Size = New System.Drawing.Size(170, 21)
        Me.cmbCodContropartitaAcq.TabIndex = 16
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label21.Location = New System.Drawing.Point(109, 166)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(101, 13)
        Me.Label21.TabIndex = 788
        Me.Label21.Text = "Cod.Contropartita" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cmbCategoria
        '
        Me.cmbCategoria.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCategoria.FormattingEnabled = True
        Me.cmbCategoria.Location = New System.Drawing.Point(109, 89)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(170, 21)
        Me.cmbCategoria.TabIndex = 6
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label20.Location = New System.Drawing.Point(109, 73)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 13)
        Me.Label20.TabIndex = 786
        Me.Label20.Text = "Categoria"
        '
        'cmbAliqIva
        '
        Me.cmbAliqIva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbAliqIva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAliqIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAliqIva.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbAliqIva.FormattingEnabled = True
        Me.cmbAliqIva.Location = New System.Drawing.Point(288, 133)
        Me.cmbAliqIva.Name = "cmbAliqIva"
        Me.cmbAliqIva.Size = New System.Drawing.Size(170, 21)
        Me.cmbAliqIva.TabIndex = 11
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label18.Location = New System.Drawing.Point(287, 118)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 13)
        Me.Label18.TabIndex = 784
        Me.Label18.Text = "% Aliquota Iva"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label19.Location = New System.Drawing.Point(53, 184)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 13)
        Me.Label19.TabIndex = 783
        Me.Label19.Text = "Colonna:"
        '
        'cmbBarcode
        '
        Me.cmbBarcode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbBarcode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbBarcode.FormattingEnabled = True
        Me.cmbBarcode.Location = New System.Drawing.Point(465, 48)
        Me.cmbBarcode.Name = "cmbBarcode"
        Me.cmbBarcode.Size = New System.Drawing.Size(170, 21)
        Me.cmbBarcode.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label17.Location = New System.Drawing.Point(465, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 746
        Me.Label17.Text = "Barcode"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label16.Location = New System.Drawing.Point(53, 136)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 13)
        Me.Label16.TabIndex = 745
        Me.Label16.Text = "Colonna:"
        '
        'cmbNote
        '
        Me.cmbNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbNote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNote.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNote.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbNote.FormattingEnabled = True
        Me.cmbNote.Location = New System.Drawing.Point(643, 133)
        Me.cmbNote.Name = "cmbNote"
        Me.cmbNote.Size = New System.Drawing.Size(170, 21)
        Me.cmbNote.TabIndex = 13
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label15.Location = New System.Drawing.Point(643, 118)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 13)
        Me.Label15.TabIndex = 743
        Me.Label15.Text = "Note Articolo"
        '
        'cmbPrzFornitoreImp
        '
        Me.cmbPrzFornitoreImp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbPrzFornitoreImp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPrzFornitoreImp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrzFornitoreImp.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbPrzFornitoreImp.FormattingEnabled = True
        Me.cmbPrzFornitoreImp.Location = New System.Drawing.Point(109, 133)
        Me.cmbPrzFornitoreImp.Name = "cmbPrzFornitoreImp"
        Me.cmbPrzFornitoreImp.Size = New System.Drawing.Size(114, 21)
        Me.cmbPrzFornitoreImp.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label14.Location = New System.Drawing.Point(109, 117)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 13)
        Me.Label14.TabIndex = 741
        Me.Label14.Text = "Prz. Acq"
        '
        'cmbSconto3
        '
        Me.cmbSconto3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbSconto3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbSconto3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSconto3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbSconto3.FormattingEnabled = True
        Me.cmbSconto3.Location = New System.Drawing.Point(1015, 51)
        Me.cmbSconto3.Name = "cmbSconto3"
        Me.cmbSconto3.Size = New System.Drawing.Size(61, 21)
        Me.cmbSconto3.TabIndex = 9
        Me.cmbSconto3.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label12.Location = New System.Drawing.Point(1013, 34)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 13)
        Me.Label12.TabIndex = 739
        Me.Label12.Text = "% Sconto 3"
        Me.Label12.Visible = False
        '
        'cmbSconto2
        '
        Me.cmbSconto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbSconto2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbSconto2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSconto2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbSconto2.FormattingEnabled = True
        Me.cmbSconto2.Location = New System.Drawing.Point(1015, 91)
        Me.cmbSconto2.Name = "cmbSconto2"
        Me.cmbSconto2.Size = New System.Drawing.Size(61, 21)
        Me.cmbSconto2.TabIndex = 8
        Me.cmbSconto2.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(1015, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 13)
        Me.Label11.TabIndex = 737
        Me.Label11.Text = "% Sconto 2"
        Me.Label11.Visible = False
        '
        'cmbSconto1
        '
        Me.cmbSconto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbSconto1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbSconto1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSconto1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbSconto1.FormattingEnabled = True
        Me.cmbSconto1.Location = New System.Drawing.Point(1015, 127)
        Me.cmbSconto1.Name = "cmbSconto1"
        Me.cmbSconto1.Size = New System.Drawing.Size(61, 21)
        Me.cmbSconto1.TabIndex = 7
        Me.cmbSconto1.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(1015, 111)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 13)
        Me.Label10.TabIndex = 735
        Me.Label10.Text = "% Sconto 1"
        Me.Label10.Visible = False
        '
        'cmbMisure
        '
        Me.cmbMisure.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbMisure.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMisure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMisure.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbMisure.FormattingEnabled = True
        Me.cmbMisure.Location = New System.Drawing.Point(288, 229)
        Me.cmbMisure.Name = "cmbMisure"
        Me.cmbMisure.Size = New System.Drawing.Size(170, 21)
        Me.cmbMisure.TabIndex = 14
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(287, 214)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 733
        Me.Label9.Text = "Misure"
        '
        'cmbEcoContributo
        '
        Me.cmbEcoContributo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbEcoContributo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbEcoContributo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEcoContributo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbEcoContributo.FormattingEnabled = True
        Me.cmbEcoContributo.Location = New System.Drawing.Point(465, 181)
        Me.cmbEcoContributo.Name = "cmbEcoContributo"
        Me.cmbEcoContributo.Size = New System.Drawing.Size(170, 21)
        Me.cmbEcoContributo.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(465, 166)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 13)
        Me.Label8.TabIndex = 731
        Me.Label8.Text = "Eco Contributo"
        '
        'cmbUM
        '
        Me.cmbUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbUM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbUM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUM.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbUM.FormattingEnabled = True
        Me.cmbUM.Location = New System.Drawing.Point(821, 48)
        Me.cmbUM.Name = "cmbUM"
        Me.cmbUM.Size = New System.Drawing.Size(170, 21)
        Me.cmbUM.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(821, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 13)
        Me.Label7.TabIndex = 729
        Me.Label7.Text = "Unità di Misura"
        '
        'cmbDescrizione
        '
        Me.cmbDescrizione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbDescrizione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbDescrizione.FormattingEnabled = True
        Me.cmbDescrizione.Location = New System.Drawing.Point(643, 48)
        Me.cmbDescrizione.Name = "cmbDescrizione"
        Me.cmbDescrizione.Size = New System.Drawing.Size(170, 21)
        Me.cmbDescrizione.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(643, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 13)
        Me.Label6.TabIndex = 727
        Me.Label6.Text = "Descrizione"
        '
        'cmbCodFornitore
        '
        Me.cmbCodFornitore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCodFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodFornitore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCodFornitore.FormattingEnabled = True
        Me.cmbCodFornitore.Location = New System.Drawing.Point(288, 48)
        Me.cmbCodFornitore.Name = "cmbCodFornitore"
        Me.cmbCodFornitore.Size = New System.Drawing.Size(170, 21)
        Me.cmbCodFornitore.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(287, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 725
        Me.Label5.Text = "CodiceFornitore"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(53, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 724
        Me.Label4.Text = "Colonna:"
        '
        'cmbCodArticolo
        '
        Me.cmbCodArticolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCodArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodArticolo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCodArticolo.FormattingEnabled = True
        Me.cmbCodArticolo.Location = New System.Drawing.Point(109, 48)
        Me.cmbCodArticolo.Name = "cmbCodArticolo"
        Me.cmbCodArticolo.Size = New System.Drawing.Size(170, 21)
        Me.cmbCodArticolo.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(109, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 13)
        Me.Label3.TabIndex = 722
        Me.Label3.Text = "Codice Articolo *"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(7, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(173, 17)
        Me.Label13.TabIndex = 721
        Me.Label13.Text = "Associa le colonne ai campi"
        '
        'lblCompletato
        '
        Me.lblCompletato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCompletato.AutoSize = True
        Me.lblCompletato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCompletato.ForeColor = System.Drawing.Color.White
        Me.lblCompletato.Location = New System.Drawing.Point(626, 32)
        Me.lblCompletato.Name = "lblCompletato"
        Me.lblCompletato.Size = New System.Drawing.Size(70, 13)
        Me.lblCompletato.TabIndex = 813
        Me.lblCompletato.Text = "Completato!"
        Me.lblCompletato.Visible = False
        '
        'lblAvanzamento
        '
        Me.lblAvanzamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAvanzamento.AutoSize = True
        Me.lblAvanzamento.ForeColor = System.Drawing.Color.White
        Me.lblAvanzamento.Location = New System.Drawing.Point(75, 2)
        Me.lblAvanzamento.Name = "lblAvanzamento"
        Me.lblAvanzamento.Size = New System.Drawing.Size(106, 13)
        Me.lblAvanzamento.TabIndex = 812
        Me.lblAvanzamento.Text = "Stato trasferimento"
        Me.lblAvanzamento.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(75, 15)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(623, 15)
        Me.ProgressBar1.TabIndex = 779
        Me.ProgressBar1.Visible = False
        '
        'txtNumRighe
        '
        Me.txtNumRighe.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNumRighe.Location = New System.Drawing.Point(776, 13)
        Me.txtNumRighe.Name = "txtNumRighe"
        Me.txtNumRighe.Size = New System.Drawing.Size(52, 22)
        Me.txtNumRighe.TabIndex = 723
        Me.txtNumRighe.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Button1.Location = New System.Drawing.Point(902, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(38, 23)
        Me.Button1.TabIndex = 724
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnImportaDati)
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Controls.Add(Me.lblCompletato)
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Controls.Add(Me.lblAvanzamento)
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel2.Location = New System.Drawing.Point(5, 626)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1130, 50)
        Me.Panel2.TabIndex = 814
        '
        'btnImportaDati
        '
        Me.btnImportaDati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportaDati.BackColor = System.Drawing.Color.GhostWhite
        Me.btnImportaDati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnImportaDati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImportaDati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImportaDati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportaDati.ForeColor = System.Drawing.Color.Black
        Me.btnImportaDati.Image = My.Resources.Resources.w10_database_import_32px
        Me.btnImportaDati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImportaDati.Location = New System.Drawing.Point(870, 4)
        Me.btnImportaDati.Name = "btnImportaDati"
        Me.btnImportaDati.Size = New System.Drawing.Size(125, 40)
        Me.btnImportaDati.TabIndex = 835
        Me.btnImportaDati.TabStop = False
        Me.btnImportaDati.Text = "Importa dati"
        Me.btnImportaDati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImportaDati.UseVisualStyleBackColor = False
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
        Me.btnClose.Image = My.Resources.Resources.win10_exit_32px
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(995, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(125, 40)
        Me.btnClose.TabIndex = 836
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnCerca
        '
        Me.btnCerca.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCerca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCerca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCerca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerca.Image = My.Resources.Resources.w10_search_25px
        Me.btnCerca.Location = New System.Drawing.Point(395, 17)
        Me.btnCerca.Name = "btnCerca"
        Me.btnCerca.Size = New System.Drawing.Size(30, 30)
        Me.btnCerca.TabIndex = 815
        Me.btnCerca.TabStop = False
        Me.btnCerca.UseVisualStyleBackColor = False
        '
        'btnVisualizzaDati
        '
        Me.btnVisualizzaDati.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVisualizzaDati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisualizzaDati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVisualizzaDati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisualizzaDati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisualizzaDati.ForeColor = System.Drawing.Color.Black
        Me.btnVisualizzaDati.Image = My.Resources.Resources.w10_excel_32px
        Me.btnVisualizzaDati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVisualizzaDati.Location = New System.Drawing.Point(635, 6)
        Me.btnVisualizzaDati.Name = "btnVisualizzaDati"
        Me.btnVisualizzaDati.Size = New System.Drawing.Size(125, 40)
        Me.btnVisualizzaDati.TabIndex = 816
        Me.btnVisualizzaDati.TabStop = False
        Me.btnVisualizzaDati.Text = "Visualizza file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "da importare"
        Me.btnVisualizzaDati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVisualizzaDati.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.txtPercorsoFile)
        Me.Panel4.Controls.Add(Me.btnVisualizzaDati)
        Me.Panel4.Controls.Add(Me.txtCodExc)
        Me.Panel4.Controls.Add(Me.btnCerca)
        Me.Panel4.Controls.Add(Me.btnLeggiExcelEChiudiProcesso)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.lblCancella)
        Me.Panel4.Controls.Add(Me.txtNumRighe)
        Me.Panel4.Controls.Add(Me.opzVisualizzaFileExcel)
        Me.Panel4.Controls.Add(Me.cmbElencoFogli)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(3, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1133, 55)
        Me.Panel4.TabIndex = 817
        '
        'ImportaArticoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1140, 681)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImportaArticoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importa Articoli"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanAnagrafica.ResumeLayout(False)
        Me.PanAnagrafica.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.panListini.ResumeLayout(False)
        Me.panListini.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
