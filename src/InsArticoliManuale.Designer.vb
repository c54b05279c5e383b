Imports System.ComponentModel

Partial Class InsArticoliManuale
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InsArticoliManuale))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.cmbCodiceIVA = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblPrzVenIvaCompr = New System.Windows.Forms.Label()
        Me.txtPrzVenditaIVATO = New System.Windows.Forms.TextBox()
        Me.lblPrzV = New System.Windows.Forms.Label()
        Me.txtPrezzoVendita = New System.Windows.Forms.TextBox()
        Me.cmbUM = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtScontoAcq3 = New System.Windows.Forms.TextBox()
        Me.txtScontoAcq2 = New System.Windows.Forms.TextBox()
        Me.txtScontoAcq1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnAggiungiInDoc = New System.Windows.Forms.Button()
        Me.txtPrzAcq4Dec = New System.Windows.Forms.TextBox()
        Me.txtPrzVen4Dec = New System.Windows.Forms.TextBox()
        Me.txtNumDoc = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtQtà = New System.Windows.Forms.TextBox()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIDCLiente = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.opzNota = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnViewCat = New System.Windows.Forms.Button()
        Me.btnDescIVA = New System.Windows.Forms.Button()
        Me.btnViewUM = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPrzAcqIvaIncl = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtPrzAcqIvaEscl = New System.Windows.Forms.TextBox()
        Me.chkGestisciCosti = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtScontoAcq4 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtScontoAcq5 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BtnMarcaArt = New System.Windows.Forms.Button()
        Me.btnViewSottoCat = New System.Windows.Forms.Button()
        Me.cmbMarca = New System.Windows.Forms.ComboBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.cmbSottoCat = New System.Windows.Forms.ComboBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtIDConto = New System.Windows.Forms.TextBox()
        Me.lblErr = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.btnApriDlgConti = New System.Windows.Forms.Button()
        Me.btnApriElenco = New System.Windows.Forms.Button()
        Me.txtDescrizioneConto = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtCodConto = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 498
        Me.Label1.Text = "Descrizione"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.BackColor = System.Drawing.Color.White
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizione.Location = New System.Drawing.Point(12, 26)
        Me.txtDescrizione.MaxLength = 4000
        Me.txtDescrizione.Multiline = True
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescrizione.Size = New System.Drawing.Size(508, 104)
        Me.txtDescrizione.TabIndex = 0
        '
        'cmbCodiceIVA
        '
        Me.cmbCodiceIVA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCodiceIVA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCodiceIVA.BackColor = System.Drawing.Color.Lavender
        Me.cmbCodiceIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodiceIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiceIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCodiceIVA.FormattingEnabled = True
        Me.cmbCodiceIVA.Location = New System.Drawing.Point(12, 250)
        Me.cmbCodiceIVA.Name = "cmbCodiceIVA"
        Me.cmbCodiceIVA.Size = New System.Drawing.Size(303, 21)
        Me.cmbCodiceIVA.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 233)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 501
        Me.Label5.Text = "Aliq. IVA (%)"
        '
        'lblPrzVenIvaCompr
        '
        Me.lblPrzVenIvaCompr.AutoSize = True
        Me.lblPrzVenIvaCompr.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrzVenIvaCompr.Location = New System.Drawing.Point(210, 12)
        Me.lblPrzVenIvaCompr.Name = "lblPrzVenIvaCompr"
        Me.lblPrzVenIvaCompr.Size = New System.Drawing.Size(126, 13)
        Me.lblPrzVenIvaCompr.TabIndex = 505
        Me.lblPrzVenIvaCompr.Text = "Prz.Vendita (Iva Inclusa)"
        '
        'txtPrzVenditaIVATO
        '
        Me.txtPrzVenditaIVATO.AcceptsReturn = True
        Me.txtPrzVenditaIVATO.AcceptsTab = True
        Me.txtPrzVenditaIVATO.BackColor = System.Drawing.Color.LightYellow
        Me.txtPrzVenditaIVATO.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrzVenditaIVATO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzVenditaIVATO.Location = New System.Drawing.Point(212, 27)
        Me.txtPrzVenditaIVATO.Name = "txtPrzVenditaIVATO"
        Me.txtPrzVenditaIVATO.Size = New System.Drawing.Size(115, 23)
        Me.txtPrzVenditaIVATO.TabIndex = 9
        Me.txtPrzVenditaIVATO.Text = "0,00"
        Me.txtPrzVenditaIVATO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPrzV
        '
        Me.lblPrzV.AutoSize = True
        Me.lblPrzV.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrzV.Location = New System.Drawing.Point(81, 12)
        Me.lblPrzV.Name = "lblPrzV"
        Me.lblPrzV.Size = New System.Drawing.Size(115, 13)
        Me.lblPrzV.TabIndex = 504
        Me.lblPrzV.Text = "Prz. Vendita (Iva escl.)"
        '
        'txtPrezzoVendita
        '
        Me.txtPrezzoVendita.AcceptsReturn = True
        Me.txtPrezzoVendita.AcceptsTab = True
        Me.txtPrezzoVendita.BackColor = System.Drawing.Color.Azure
        Me.txtPrezzoVendita.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrezzoVendita.ForeColor = System.Drawing.Color.Blue
        Me.txtPrezzoVendita.Location = New System.Drawing.Point(82, 27)
        Me.txtPrezzoVendita.Name = "txtPrezzoVendita"
        Me.txtPrezzoVendita.Size = New System.Drawing.Size(115, 23)
        Me.txtPrezzoVendita.TabIndex = 8
        Me.txtPrezzoVendita.Text = "0,00"
        Me.txtPrezzoVendita.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbUM
        '
        Me.cmbUM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbUM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbUM.DisplayMember = "UM"
        Me.cmbUM.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUM.FormattingEnabled = True
        Me.cmbUM.Location = New System.Drawing.Point(369, 250)
        Me.cmbUM.MaxLength = 10
        Me.cmbUM.Name = "cmbUM"
        Me.cmbUM.Size = New System.Drawing.Size(118, 21)
        Me.cmbUM.TabIndex = 5
        Me.cmbUM.ValueMember = "UM"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(369, 233)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 509
        Me.Label4.Text = "U.M."
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(493, 12)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(63, 13)
        Me.Label64.TabIndex = 515
        Me.Label64.Text = "% sconto 3"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(425, 12)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(63, 13)
        Me.Label65.TabIndex = 514
        Me.Label65.Text = "% sconto 2"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(364, 12)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(63, 13)
        Me.Label66.TabIndex = 513
        Me.Label66.Text = "% sconto 1"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtScontoAcq3
        '
        Me.txtScontoAcq3.BackColor = System.Drawing.Color.White
        Me.txtScontoAcq3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScontoAcq3.Location = New System.Drawing.Point(492, 27)
        Me.txtScontoAcq3.Name = "txtScontoAcq3"
        Me.txtScontoAcq3.Size = New System.Drawing.Size(61, 23)
        Me.txtScontoAcq3.TabIndex = 12
        Me.txtScontoAcq3.Text = "0"
        Me.txtScontoAcq3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtScontoAcq2
        '
        Me.txtScontoAcq2.BackColor = System.Drawing.Color.White
        Me.txtScontoAcq2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScontoAcq2.Location = New System.Drawing.Point(428, 27)
        Me.txtScontoAcq2.Name = "txtScontoAcq2"
        Me.txtScontoAcq2.Size = New System.Drawing.Size(61, 23)
        Me.txtScontoAcq2.TabIndex = 11
        Me.txtScontoAcq2.Text = "0"
        Me.txtScontoAcq2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtScontoAcq1
        '
        Me.txtScontoAcq1.BackColor = System.Drawing.Color.White
        Me.txtScontoAcq1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScontoAcq1.Location = New System.Drawing.Point(364, 27)
        Me.txtScontoAcq1.Name = "txtScontoAcq1"
        Me.txtScontoAcq1.Size = New System.Drawing.Size(61, 23)
        Me.txtScontoAcq1.TabIndex = 10
        Me.txtScontoAcq1.Text = "0"
        Me.txtScontoAcq1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 519
        Me.Label2.Text = "Codice articolo"
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.AcceptsReturn = True
        Me.txtCodArticolo.AcceptsTab = True
        Me.txtCodArticolo.BackColor = System.Drawing.SystemColors.Window
        Me.txtCodArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodArticolo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCodArticolo.Location = New System.Drawing.Point(14, 28)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(229, 22)
        Me.txtCodArticolo.TabIndex = 0
        Me.txtCodArticolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnAnnulla)
        Me.Panel1.Controls.Add(Me.btnAggiungiInDoc)
        Me.Panel1.Location = New System.Drawing.Point(6, 414)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(841, 48)
        Me.Panel1.TabIndex = 15
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnnulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.ForeColor = System.Drawing.Color.Black
        Me.btnAnnulla.Image = My.Resources.Resources.w10_return_32px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(720, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 8
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnAggiungiInDoc
        '
        Me.btnAggiungiInDoc.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAggiungiInDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiInDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungiInDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiInDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiInDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungiInDoc.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungiInDoc.Image = My.Resources.Resources.w10_add_32px
        Me.btnAggiungiInDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungiInDoc.Location = New System.Drawing.Point(610, 4)
        Me.btnAggiungiInDoc.Name = "btnAggiungiInDoc"
        Me.btnAggiungiInDoc.Size = New System.Drawing.Size(110, 40)
        Me.btnAggiungiInDoc.TabIndex = 546
        Me.btnAggiungiInDoc.Text = "Inserisci"
        Me.btnAggiungiInDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungiInDoc.UseVisualStyleBackColor = False
        '
        'txtPrzAcq4Dec
        '
        Me.txtPrzAcq4Dec.AcceptsReturn = True
        Me.txtPrzAcq4Dec.AcceptsTab = True
        Me.txtPrzAcq4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzAcq4Dec.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrzAcq4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzAcq4Dec.Location = New System.Drawing.Point(274, 30)
        Me.txtPrzAcq4Dec.Name = "txtPrzAcq4Dec"
        Me.txtPrzAcq4Dec.Size = New System.Drawing.Size(34, 22)
        Me.txtPrzAcq4Dec.TabIndex = 546
        Me.txtPrzAcq4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrzAcq4Dec.Visible = False
        '
        'txtPrzVen4Dec
        '
        Me.txtPrzVen4Dec.AcceptsReturn = True
        Me.txtPrzVen4Dec.AcceptsTab = True
        Me.txtPrzVen4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzVen4Dec.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrzVen4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzVen4Dec.Location = New System.Drawing.Point(224, 30)
        Me.txtPrzVen4Dec.Name = "txtPrzVen4Dec"
        Me.txtPrzVen4Dec.Size = New System.Drawing.Size(38, 22)
        Me.txtPrzVen4Dec.TabIndex = 545
        Me.txtPrzVen4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrzVen4Dec.Visible = False
        '
        'txtNumDoc
        '
        Me.txtNumDoc.AcceptsReturn = True
        Me.txtNumDoc.AcceptsTab = True
        Me.txtNumDoc.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNumDoc.Location = New System.Drawing.Point(750, 253)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Size = New System.Drawing.Size(67, 22)
        Me.txtNumDoc.TabIndex = 527
        Me.txtNumDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumDoc.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(28, 11)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(25, 13)
        Me.Label27.TabIndex = 525
        Me.Label27.Text = "Qtà"
        '
        'txtQtà
        '
        Me.txtQtà.AcceptsReturn = True
        Me.txtQtà.AcceptsTab = True
        Me.txtQtà.BackColor = System.Drawing.SystemColors.Window
        Me.txtQtà.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtà.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtQtà.Location = New System.Drawing.Point(10, 27)
        Me.txtQtà.Name = "txtQtà"
        Me.txtQtà.Size = New System.Drawing.Size(61, 23)
        Me.txtQtà.TabIndex = 7
        Me.txtQtà.Text = "1"
        Me.txtQtà.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbCategoria
        '
        Me.cmbCategoria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCategoria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCategoria.DisplayMember = "UM"
        Me.cmbCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCategoria.FormattingEnabled = True
        Me.cmbCategoria.Location = New System.Drawing.Point(14, 70)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(229, 21)
        Me.cmbCategoria.TabIndex = 1
        Me.cmbCategoria.TabStop = False
        Me.cmbCategoria.ValueMember = "UM"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 533
        Me.Label3.Text = "Categoria"
        '
        'txtIDCLiente
        '
        Me.txtIDCLiente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDCLiente.Location = New System.Drawing.Point(688, 251)
        Me.txtIDCLiente.Name = "txtIDCLiente"
        Me.txtIDCLiente.Size = New System.Drawing.Size(50, 22)
        Me.txtIDCLiente.TabIndex = 536
        Me.txtIDCLiente.TabStop = False
        Me.txtIDCLiente.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(685, 234)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 537
        Me.Label6.Text = "IDAnagrafica"
        Me.Label6.Visible = False
        '
        'opzNota
        '
        Me.opzNota.AutoSize = True
        Me.opzNota.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzNota.Location = New System.Drawing.Point(13, 6)
        Me.opzNota.Name = "opzNota"
        Me.opzNota.Size = New System.Drawing.Size(115, 17)
        Me.opzNota.TabIndex = 1
        Me.opzNota.Text = "Inserimento Nota"
        Me.opzNota.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Info
        Me.Panel2.Controls.Add(Me.opzNota)
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(12, 134)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(189, 27)
        Me.Panel2.TabIndex = 0
        '
        'btnViewCat
        '
        Me.btnViewCat.BackColor = System.Drawing.Color.GhostWhite
        Me.btnViewCat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewCat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewCat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewCat.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewCat.Image = My.Resources.Resources.w10_search_25px
        Me.btnViewCat.Location = New System.Drawing.Point(249, 65)
        Me.btnViewCat.Name = "btnViewCat"
        Me.btnViewCat.Size = New System.Drawing.Size(30, 30)
        Me.btnViewCat.TabIndex = 535
        Me.btnViewCat.TabStop = False
        Me.btnViewCat.UseVisualStyleBackColor = False
        '
        'btnDescIVA
        '
        Me.btnDescIVA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDescIVA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDescIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDescIVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDescIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDescIVA.Image = My.Resources.Resources.w10_search_25px
        Me.btnDescIVA.Location = New System.Drawing.Point(319, 245)
        Me.btnDescIVA.Name = "btnDescIVA"
        Me.btnDescIVA.Size = New System.Drawing.Size(32, 30)
        Me.btnDescIVA.TabIndex = 534
        Me.btnDescIVA.TabStop = False
        Me.btnDescIVA.UseVisualStyleBackColor = False
        '
        'btnViewUM
        '
        Me.btnViewUM.BackColor = System.Drawing.Color.GhostWhite
        Me.btnViewUM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewUM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewUM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewUM.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewUM.Image = My.Resources.Resources.w10_search_25px
        Me.btnViewUM.Location = New System.Drawing.Point(490, 245)
        Me.btnViewUM.Name = "btnViewUM"
        Me.btnViewUM.Size = New System.Drawing.Size(30, 30)
        Me.btnViewUM.TabIndex = 526
        Me.btnViewUM.TabStop = False
        Me.btnViewUM.UseVisualStyleBackColor = False
        Me.btnViewUM.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(466, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(132, 13)
        Me.Label7.TabIndex = 550
        Me.Label7.Text = "Prz.Acquisto (Iva Inclusa)"
        '
        'txtPrzAcqIvaIncl
        '
        Me.txtPrzAcqIvaIncl.AcceptsReturn = True
        Me.txtPrzAcqIvaIncl.AcceptsTab = True
        Me.txtPrzAcqIvaIncl.BackColor = System.Drawing.Color.White
        Me.txtPrzAcqIvaIncl.Enabled = False
        Me.txtPrzAcqIvaIncl.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrzAcqIvaIncl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPrzAcqIvaIncl.Location = New System.Drawing.Point(475, 30)
        Me.txtPrzAcqIvaIncl.Name = "txtPrzAcqIvaIncl"
        Me.txtPrzAcqIvaIncl.Size = New System.Drawing.Size(115, 23)
        Me.txtPrzAcqIvaIncl.TabIndex = 548
        Me.txtPrzAcqIvaIncl.TabStop = False
        Me.txtPrzAcqIvaIncl.Text = "0,00"
        Me.txtPrzAcqIvaIncl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(329, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 13)
        Me.Label8.TabIndex = 549
        Me.Label8.Text = "Prz. Acquisto (Iva escl.)"
        '
        'txtPrzAcqIvaEscl
        '
        Me.txtPrzAcqIvaEscl.AcceptsReturn = True
        Me.txtPrzAcqIvaEscl.AcceptsTab = True
        Me.txtPrzAcqIvaEscl.BackColor = System.Drawing.Color.White
        Me.txtPrzAcqIvaEscl.Enabled = False
        Me.txtPrzAcqIvaEscl.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrzAcqIvaEscl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPrzAcqIvaEscl.Location = New System.Drawing.Point(330, 30)
        Me.txtPrzAcqIvaEscl.Name = "txtPrzAcqIvaEscl"
        Me.txtPrzAcqIvaEscl.Size = New System.Drawing.Size(115, 23)
        Me.txtPrzAcqIvaEscl.TabIndex = 547
        Me.txtPrzAcqIvaEscl.TabStop = False
        Me.txtPrzAcqIvaEscl.Text = "0,00"
        Me.txtPrzAcqIvaEscl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkGestisciCosti
        '
        Me.chkGestisciCosti.AutoSize = True
        Me.chkGestisciCosti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkGestisciCosti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGestisciCosti.Location = New System.Drawing.Point(40, 33)
        Me.chkGestisciCosti.Name = "chkGestisciCosti"
        Me.chkGestisciCosti.Size = New System.Drawing.Size(94, 17)
        Me.chkGestisciCosti.TabIndex = 552
        Me.chkGestisciCosti.Text = "Gestisci Costi"
        Me.chkGestisciCosti.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(162, 17)
        Me.Label9.TabIndex = 551
        Me.Label9.Text = "Costo prodotto / Servizio"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(558, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 553
        Me.Label10.Text = "% sconto 4"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtScontoAcq4
        '
        Me.txtScontoAcq4.BackColor = System.Drawing.Color.White
        Me.txtScontoAcq4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScontoAcq4.Location = New System.Drawing.Point(556, 27)
        Me.txtScontoAcq4.Name = "txtScontoAcq4"
        Me.txtScontoAcq4.Size = New System.Drawing.Size(61, 23)
        Me.txtScontoAcq4.TabIndex = 13
        Me.txtScontoAcq4.Text = "0"
        Me.txtScontoAcq4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(622, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 555
        Me.Label11.Text = "% sconto 5"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtScontoAcq5
        '
        Me.txtScontoAcq5.BackColor = System.Drawing.Color.White
        Me.txtScontoAcq5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScontoAcq5.Location = New System.Drawing.Point(620, 27)
        Me.txtScontoAcq5.Name = "txtScontoAcq5"
        Me.txtScontoAcq5.Size = New System.Drawing.Size(61, 23)
        Me.txtScontoAcq5.TabIndex = 14
        Me.txtScontoAcq5.Text = "0"
        Me.txtScontoAcq5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.txtIDConto)
        Me.GroupBox1.Controls.Add(Me.lblErr)
        Me.GroupBox1.Controls.Add(Me.Label101)
        Me.GroupBox1.Controls.Add(Me.btnApriDlgConti)
        Me.GroupBox1.Controls.Add(Me.btnApriElenco)
        Me.GroupBox1.Controls.Add(Me.txtDescrizioneConto)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtCodConto)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.txtIDCLiente)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtNumDoc)
        Me.GroupBox1.Controls.Add(Me.txtDescrizione)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbCodiceIVA)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.btnDescIVA)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.btnViewUM)
        Me.GroupBox1.Controls.Add(Me.cmbUM)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(843, 285)
        Me.GroupBox1.TabIndex = 545
        Me.GroupBox1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Info
        Me.Panel3.Controls.Add(Me.BtnMarcaArt)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.btnViewSottoCat)
        Me.Panel3.Controls.Add(Me.cmbMarca)
        Me.Panel3.Controls.Add(Me.Label106)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.cmbSottoCat)
        Me.Panel3.Controls.Add(Me.btnViewCat)
        Me.Panel3.Controls.Add(Me.Label107)
        Me.Panel3.Controls.Add(Me.txtCodArticolo)
        Me.Panel3.Controls.Add(Me.cmbCategoria)
        Me.Panel3.Location = New System.Drawing.Point(544, 26)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(291, 188)
        Me.Panel3.TabIndex = 1012
        '
        'BtnMarcaArt
        '
        Me.BtnMarcaArt.BackColor = System.Drawing.Color.GhostWhite
        Me.BtnMarcaArt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnMarcaArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnMarcaArt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMarcaArt.Image = My.Resources.Resources.w10_search_25px
        Me.BtnMarcaArt.Location = New System.Drawing.Point(249, 147)
        Me.BtnMarcaArt.Name = "BtnMarcaArt"
        Me.BtnMarcaArt.Size = New System.Drawing.Size(30, 30)
        Me.BtnMarcaArt.TabIndex = 1009
        Me.BtnMarcaArt.TabStop = False
        Me.BtnMarcaArt.UseVisualStyleBackColor = False
        '
        'btnViewSottoCat
        '
        Me.btnViewSottoCat.BackColor = System.Drawing.Color.GhostWhite
        Me.btnViewSottoCat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewSottoCat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewSottoCat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewSottoCat.Image = My.Resources.Resources.w10_search_25px
        Me.btnViewSottoCat.Location = New System.Drawing.Point(249, 106)
        Me.btnViewSottoCat.Name = "btnViewSottoCat"
        Me.btnViewSottoCat.Size = New System.Drawing.Size(30, 30)
        Me.btnViewSottoCat.TabIndex = 1011
        Me.btnViewSottoCat.TabStop = False
        Me.btnViewSottoCat.UseVisualStyleBackColor = False
        '
        'cmbMarca
        '
        Me.cmbMarca.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbMarca.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbMarca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMarca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbMarca.FormattingEnabled = True
        Me.cmbMarca.Location = New System.Drawing.Point(14, 152)
        Me.cmbMarca.Name = "cmbMarca"
        Me.cmbMarca.Size = New System.Drawing.Size(229, 21)
        Me.cmbMarca.TabIndex = 3
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(14, 138)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(38, 13)
        Me.Label106.TabIndex = 1008
        Me.Label106.Text = "Marca"
        '
        'cmbSottoCat
        '
        Me.cmbSottoCat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbSottoCat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSottoCat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbSottoCat.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbSottoCat.FormattingEnabled = True
        Me.cmbSottoCat.Location = New System.Drawing.Point(14, 111)
        Me.cmbSottoCat.Name = "cmbSottoCat"
        Me.cmbSottoCat.Size = New System.Drawing.Size(229, 21)
        Me.cmbSottoCat.TabIndex = 2
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(14, 92)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(83, 13)
        Me.Label107.TabIndex = 1010
        Me.Label107.Text = "Sottocategoria"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox2.Controls.Add(Me.chkGestisciCosti)
        Me.GroupBox2.Controls.Add(Me.txtPrzAcqIvaIncl)
        Me.GroupBox2.Controls.Add(Me.txtPrzAcq4Dec)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtPrzAcqIvaEscl)
        Me.GroupBox2.Controls.Add(Me.txtPrzVen4Dec)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 296)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(843, 55)
        Me.GroupBox2.TabIndex = 546
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox3.Controls.Add(Me.txtPrezzoVendita)
        Me.GroupBox3.Controls.Add(Me.txtScontoAcq5)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label64)
        Me.GroupBox3.Controls.Add(Me.lblPrzV)
        Me.GroupBox3.Controls.Add(Me.Label65)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.txtPrzVenditaIVATO)
        Me.GroupBox3.Controls.Add(Me.txtScontoAcq3)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtScontoAcq1)
        Me.GroupBox3.Controls.Add(Me.txtQtà)
        Me.GroupBox3.Controls.Add(Me.txtScontoAcq2)
        Me.GroupBox3.Controls.Add(Me.txtScontoAcq4)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.lblPrzVenIvaCompr)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 356)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(844, 55)
        Me.GroupBox3.TabIndex = 547
        Me.GroupBox3.TabStop = False
        '
        'txtIDConto
        '
        Me.txtIDConto.Location = New System.Drawing.Point(529, 191)
        Me.txtIDConto.Name = "txtIDConto"
        Me.txtIDConto.Size = New System.Drawing.Size(10, 22)
        Me.txtIDConto.TabIndex = 1021
        Me.txtIDConto.Visible = False
        '
        'lblErr
        '
        Me.lblErr.AutoSize = True
        Me.lblErr.BackColor = System.Drawing.Color.Maroon
        Me.lblErr.ForeColor = System.Drawing.Color.White
        Me.lblErr.Location = New System.Drawing.Point(127, 214)
        Me.lblErr.Name = "lblErr"
        Me.lblErr.Size = New System.Drawing.Size(98, 13)
        Me.lblErr.TabIndex = 1020
        Me.lblErr.Text = "Conto inesistente"
        Me.lblErr.Visible = False
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.White
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(11, 211)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(110, 15)
        Me.Label101.TabIndex = 1019
        Me.Label101.Text = "+'Invio' per ricerca"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnApriDlgConti
        '
        Me.btnApriDlgConti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgConti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgConti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgConti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgConti.Location = New System.Drawing.Point(468, 189)
        Me.btnApriDlgConti.Name = "btnApriDlgConti"
        Me.btnApriDlgConti.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgConti.TabIndex = 1018
        Me.btnApriDlgConti.Text = "v"
        Me.btnApriDlgConti.UseVisualStyleBackColor = True
        '
        'btnApriElenco
        '
        Me.btnApriElenco.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriElenco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriElenco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriElenco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriElenco.Image = My.Resources.Resources.w10_search_25px
        Me.btnApriElenco.Location = New System.Drawing.Point(491, 185)
        Me.btnApriElenco.Name = "btnApriElenco"
        Me.btnApriElenco.Size = New System.Drawing.Size(32, 30)
        Me.btnApriElenco.TabIndex = 1017
        Me.btnApriElenco.TabStop = False
        Me.btnApriElenco.UseVisualStyleBackColor = False
        '
        'txtDescrizioneConto
        '
        Me.txtDescrizioneConto.BackColor = System.Drawing.Color.White
        Me.txtDescrizioneConto.Location = New System.Drawing.Point(124, 189)
        Me.txtDescrizioneConto.Name = "txtDescrizioneConto"
        Me.txtDescrizioneConto.ReadOnly = True
        Me.txtDescrizioneConto.Size = New System.Drawing.Size(363, 22)
        Me.txtDescrizioneConto.TabIndex = 1016
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(121, 172)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 1015
        Me.Label12.Text = "Descrizione"
        '
        'txtCodConto
        '
        Me.txtCodConto.Location = New System.Drawing.Point(11, 189)
        Me.txtCodConto.Name = "txtCodConto"
        Me.txtCodConto.Size = New System.Drawing.Size(110, 22)
        Me.txtCodConto.TabIndex = 1014
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 172)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 13)
        Me.Label13.TabIndex = 1013
        Me.Label13.Text = "Codice Conto"
        '
        'InsArticoliManuale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(852, 467)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InsArticoliManuale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Inserimento Libero"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
