Partial Class Form_Pagamento
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Pagamento))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDescrizioneDOc = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtIDDoc = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtIDCliente = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbAccreditoIn = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblNominativoBancaRif = New System.Windows.Forms.Label()
        Me.txtBancaRif = New System.Windows.Forms.TextBox()
        Me.txtIDFornitore = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtNumRiga = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtIDTipoDoc = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnConfermaPagato = New System.Windows.Forms.Button()
        Me.panOggettiNascosti = New System.Windows.Forms.Panel()
        Me.txtDataDoc = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtNumDoc = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtSaldoResiduo = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.opzDocSaldato = New System.Windows.Forms.CheckBox()
        Me.txtImportoDoc = New System.Windows.Forms.TextBox()
        Me.txtTotSaldato = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDataSaldoDoc = New System.Windows.Forms.MaskedTextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtIDPagamento = New System.Windows.Forms.TextBox()
        Me.panScadenze = New System.Windows.Forms.Panel()
        Me.dteDataPagamento = New System.Windows.Forms.DateTimePicker()
        Me.opzStatoSaldo = New System.Windows.Forms.CheckBox()
        Me.lblRataSaldata = New System.Windows.Forms.Label()
        Me.btnRataSaldata = New System.Windows.Forms.Button()
        Me.lblRataNonSaldata = New System.Windows.Forms.Label()
        Me.btnRataNonSaldata = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblImportoResiduo = New System.Windows.Forms.Label()
        Me.lblImportoSaldato = New System.Windows.Forms.Label()
        Me.opzUscita = New System.Windows.Forms.RadioButton()
        Me.opzEntrata = New System.Windows.Forms.RadioButton()
        Me.lblTipoPagamento = New System.Windows.Forms.Label()
        Me.txtImportoSaldato = New System.Windows.Forms.TextBox()
        Me.txtImportoResiduo = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtImporto = New System.Windows.Forms.TextBox()
        Me.lblImporto = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.dteDataScadenza = New System.Windows.Forms.DateTimePicker()
        Me.lblDataScadenza = New System.Windows.Forms.Label()
        Me.panStatoAssegni = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.dteDataversAssegni = New System.Windows.Forms.DateTimePicker()
        Me.txtDataVersAssegno = New System.Windows.Forms.MaskedTextBox()
        Me.chkAssegnoIncassato = New System.Windows.Forms.CheckBox()
        Me.txtNotePagamento = New System.Windows.Forms.TextBox()
        Me.lblCCNum = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbTipoPagamento = New System.Windows.Forms.ComboBox()
        Me.txtModPagamento = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.opzGiornoCorr = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblValIban = New System.Windows.Forms.Label()
        Me.lblValCCNum = New System.Windows.Forms.Label()
        Me.lblIban = New System.Windows.Forms.Label()
        Me.lnkAnnullaAssociazione = New System.Windows.Forms.LinkLabel()
        Me.txtBancaAzienda = New System.Windows.Forms.TextBox()
        Me.txtIDBancaNs = New System.Windows.Forms.TextBox()
        Me.lblErr = New System.Windows.Forms.Label()
        Me.btnBanca = New System.Windows.Forms.Button()
        Me.txtIDConto = New System.Windows.Forms.TextBox()
        Me.lblBancaRifAzienda = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.btnApriDlgConti = New System.Windows.Forms.Button()
        Me.btnApriElenco = New System.Windows.Forms.Button()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtConto = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.panAltreInfo = New System.Windows.Forms.Panel()
        Me.txtIDBancaNominativo = New System.Windows.Forms.TextBox()
        Me.btnbancaRifInformazioni = New System.Windows.Forms.Button()
        Me.panParziali = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnAddParziali = New System.Windows.Forms.Button()
        Me.txtImportoPagato = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtDescrizionePagamento = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.dgDettParziali = New System.Windows.Forms.DataGridView()
        Me.col_IDDettPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DescrizionePagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ImportoPagato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colElimina = New System.Windows.Forms.DataGridViewImageColumn()
        Me.dteDataPagamParz = New System.Windows.Forms.DateTimePicker()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5.SuspendLayout()
        Me.panOggettiNascosti.SuspendLayout()
        Me.panScadenze.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.panStatoAssegni.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.panAltreInfo.SuspendLayout()
        Me.panParziali.SuspendLayout()
        CType(Me.dgDettParziali, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(191, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 602
        Me.Label10.Text = "Descrizione"
        Me.Label10.Visible = False
        '
        'txtDescrizioneDOc
        '
        Me.txtDescrizioneDOc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDescrizioneDOc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizioneDOc.Location = New System.Drawing.Point(190, 23)
        Me.txtDescrizioneDOc.Name = "txtDescrizioneDOc"
        Me.txtDescrizioneDOc.ReadOnly = True
        Me.txtDescrizioneDOc.Size = New System.Drawing.Size(67, 22)
        Me.txtDescrizioneDOc.TabIndex = 1
        Me.txtDescrizioneDOc.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 598
        Me.Label7.Text = "ID Doc"
        Me.Label7.Visible = False
        '
        'txtIDDoc
        '
        Me.txtIDDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDDoc.Location = New System.Drawing.Point(6, 21)
        Me.txtIDDoc.Name = "txtIDDoc"
        Me.txtIDDoc.Size = New System.Drawing.Size(38, 22)
        Me.txtIDDoc.TabIndex = 597
        Me.txtIDDoc.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(208, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 596
        Me.Label4.Text = "ID Cliente"
        Me.Label4.Visible = False
        '
        'txtIDCliente
        '
        Me.txtIDCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDCliente.Location = New System.Drawing.Point(210, 21)
        Me.txtIDCliente.Name = "txtIDCliente"
        Me.txtIDCliente.Size = New System.Drawing.Size(38, 22)
        Me.txtIDCliente.TabIndex = 595
        Me.txtIDCliente.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 190)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 610
        Me.Label3.Text = "Accredito In Conto"
        '
        'cmbAccreditoIn
        '
        Me.cmbAccreditoIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAccreditoIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccreditoIn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAccreditoIn.FormattingEnabled = True
        Me.cmbAccreditoIn.Items.AddRange(New Object() {"Banca", "Cassa", "Fuori Cassa\Storno Fattura"})
        Me.cmbAccreditoIn.Location = New System.Drawing.Point(4, 205)
        Me.cmbAccreditoIn.Name = "cmbAccreditoIn"
        Me.cmbAccreditoIn.Size = New System.Drawing.Size(174, 21)
        Me.cmbAccreditoIn.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 234)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 13)
        Me.Label5.TabIndex = 654
        Me.Label5.Text = "Banca Rif. predef."
        '
        'lblNominativoBancaRif
        '
        Me.lblNominativoBancaRif.AutoSize = True
        Me.lblNominativoBancaRif.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNominativoBancaRif.Location = New System.Drawing.Point(112, 234)
        Me.lblNominativoBancaRif.Name = "lblNominativoBancaRif"
        Me.lblNominativoBancaRif.Size = New System.Drawing.Size(66, 13)
        Me.lblNominativoBancaRif.TabIndex = 652
        Me.lblNominativoBancaRif.Text = "Nominativo"
        '
        'txtBancaRif
        '
        Me.txtBancaRif.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtBancaRif.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBancaRif.Location = New System.Drawing.Point(6, 250)
        Me.txtBancaRif.Name = "txtBancaRif"
        Me.txtBancaRif.ReadOnly = True
        Me.txtBancaRif.Size = New System.Drawing.Size(370, 22)
        Me.txtBancaRif.TabIndex = 650
        '
        'txtIDFornitore
        '
        Me.txtIDFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDFornitore.Location = New System.Drawing.Point(50, 21)
        Me.txtIDFornitore.Name = "txtIDFornitore"
        Me.txtIDFornitore.Size = New System.Drawing.Size(38, 22)
        Me.txtIDFornitore.TabIndex = 627
        Me.txtIDFornitore.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(50, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(42, 13)
        Me.Label17.TabIndex = 628
        Me.Label17.Text = "IDForn"
        Me.Label17.Visible = False
        '
        'txtNumRiga
        '
        Me.txtNumRiga.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumRiga.Location = New System.Drawing.Point(162, 21)
        Me.txtNumRiga.Name = "txtNumRiga"
        Me.txtNumRiga.Size = New System.Drawing.Size(45, 22)
        Me.txtNumRiga.TabIndex = 615
        Me.txtNumRiga.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(159, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 13)
        Me.Label14.TabIndex = 616
        Me.Label14.Text = "numRiga"
        Me.Label14.Visible = False
        '
        'txtIDTipoDoc
        '
        Me.txtIDTipoDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDTipoDoc.Location = New System.Drawing.Point(94, 21)
        Me.txtIDTipoDoc.Name = "txtIDTipoDoc"
        Me.txtIDTipoDoc.Size = New System.Drawing.Size(51, 22)
        Me.txtIDTipoDoc.TabIndex = 615
        Me.txtIDTipoDoc.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(91, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 616
        Me.Label8.Text = "IDTipoDoc"
        Me.Label8.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.btnAnnulla)
        Me.Panel5.Controls.Add(Me.btnConfermaPagato)
        Me.Panel5.Controls.Add(Me.txtIDFornitore)
        Me.Panel5.Controls.Add(Me.txtNumRiga)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.panOggettiNascosti)
        Me.Panel5.Controls.Add(Me.txtIDCliente)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.txtIDTipoDoc)
        Me.Panel5.Controls.Add(Me.txtIDDoc)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(5, 636)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(934, 50)
        Me.Panel5.TabIndex = 671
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
        Me.btnAnnulla.Image = CType(resources.GetObject("btnAnnulla.Image"), System.Drawing.Image)
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(817, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 670
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnConfermaPagato
        '
        Me.btnConfermaPagato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfermaPagato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaPagato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaPagato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaPagato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaPagato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfermaPagato.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaPagato.Image = CType(resources.GetObject("btnConfermaPagato.Image"), System.Drawing.Image)
        Me.btnConfermaPagato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaPagato.Location = New System.Drawing.Point(707, 4)
        Me.btnConfermaPagato.Name = "btnConfermaPagato"
        Me.btnConfermaPagato.Size = New System.Drawing.Size(110, 40)
        Me.btnConfermaPagato.TabIndex = 669
        Me.btnConfermaPagato.Text = "Conferma"
        Me.btnConfermaPagato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaPagato.UseVisualStyleBackColor = False
        '
        'panOggettiNascosti
        '
        Me.panOggettiNascosti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panOggettiNascosti.Controls.Add(Me.txtDataDoc)
        Me.panOggettiNascosti.Controls.Add(Me.Label13)
        Me.panOggettiNascosti.Controls.Add(Me.txtNumDoc)
        Me.panOggettiNascosti.Controls.Add(Me.Label12)
        Me.panOggettiNascosti.Controls.Add(Me.Label6)
        Me.panOggettiNascosti.Controls.Add(Me.Label15)
        Me.panOggettiNascosti.Controls.Add(Me.txtSaldoResiduo)
        Me.panOggettiNascosti.Controls.Add(Me.Label43)
        Me.panOggettiNascosti.Controls.Add(Me.opzDocSaldato)
        Me.panOggettiNascosti.Controls.Add(Me.txtImportoDoc)
        Me.panOggettiNascosti.Controls.Add(Me.txtTotSaldato)
        Me.panOggettiNascosti.Controls.Add(Me.Label11)
        Me.panOggettiNascosti.Controls.Add(Me.Label9)
        Me.panOggettiNascosti.Location = New System.Drawing.Point(291, 5)
        Me.panOggettiNascosti.Name = "panOggettiNascosti"
        Me.panOggettiNascosti.Size = New System.Drawing.Size(326, 39)
        Me.panOggettiNascosti.TabIndex = 672
        Me.panOggettiNascosti.Visible = False
        '
        'txtDataDoc
        '
        Me.txtDataDoc.BackColor = System.Drawing.SystemColors.Control
        Me.txtDataDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataDoc.Location = New System.Drawing.Point(4, 21)
        Me.txtDataDoc.Name = "txtDataDoc"
        Me.txtDataDoc.ReadOnly = True
        Me.txtDataDoc.Size = New System.Drawing.Size(46, 22)
        Me.txtDataDoc.TabIndex = 2
        Me.txtDataDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDataDoc.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(0, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(94, 13)
        Me.Label13.TabIndex = 605
        Me.Label13.Text = "Data Documento"
        Me.Label13.Visible = False
        '
        'txtNumDoc
        '
        Me.txtNumDoc.BackColor = System.Drawing.SystemColors.Control
        Me.txtNumDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.Location = New System.Drawing.Point(10, 63)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.ReadOnly = True
        Me.txtNumDoc.Size = New System.Drawing.Size(81, 22)
        Me.txtNumDoc.TabIndex = 603
        Me.txtNumDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumDoc.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 13)
        Me.Label12.TabIndex = 604
        Me.Label12.Text = "Num.Doc."
        Me.Label12.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 137)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 13)
        Me.Label6.TabIndex = 649
        Me.Label6.Text = "Importo Rata "
        Me.Label6.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(13, 184)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 13)
        Me.Label15.TabIndex = 626
        Me.Label15.Text = "Saldo Residuo"
        Me.Label15.Visible = False
        '
        'txtSaldoResiduo
        '
        Me.txtSaldoResiduo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSaldoResiduo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldoResiduo.ForeColor = System.Drawing.Color.Black
        Me.txtSaldoResiduo.Location = New System.Drawing.Point(101, 176)
        Me.txtSaldoResiduo.Name = "txtSaldoResiduo"
        Me.txtSaldoResiduo.ReadOnly = True
        Me.txtSaldoResiduo.Size = New System.Drawing.Size(74, 23)
        Me.txtSaldoResiduo.TabIndex = 625
        Me.txtSaldoResiduo.Text = "0,00"
        Me.txtSaldoResiduo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldoResiduo.Visible = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(79, 39)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(89, 13)
        Me.Label43.TabIndex = 656
        Me.Label43.Text = "Data Saldo Doc."
        Me.Label43.Visible = False
        '
        'opzDocSaldato
        '
        Me.opzDocSaldato.AutoSize = True
        Me.opzDocSaldato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDocSaldato.Enabled = False
        Me.opzDocSaldato.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.opzDocSaldato.ForeColor = System.Drawing.Color.Black
        Me.opzDocSaldato.Location = New System.Drawing.Point(74, 17)
        Me.opzDocSaldato.Name = "opzDocSaldato"
        Me.opzDocSaldato.Size = New System.Drawing.Size(71, 21)
        Me.opzDocSaldato.TabIndex = 639
        Me.opzDocSaldato.TabStop = False
        Me.opzDocSaldato.Text = "Saldato"
        Me.opzDocSaldato.UseVisualStyleBackColor = True
        Me.opzDocSaldato.Visible = False
        '
        'txtImportoDoc
        '
        Me.txtImportoDoc.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtImportoDoc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoDoc.ForeColor = System.Drawing.Color.Black
        Me.txtImportoDoc.Location = New System.Drawing.Point(10, 107)
        Me.txtImportoDoc.Name = "txtImportoDoc"
        Me.txtImportoDoc.ReadOnly = True
        Me.txtImportoDoc.Size = New System.Drawing.Size(104, 23)
        Me.txtImportoDoc.TabIndex = 3
        Me.txtImportoDoc.Text = "0,00"
        Me.txtImportoDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtImportoDoc.Visible = False
        '
        'txtTotSaldato
        '
        Me.txtTotSaldato.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotSaldato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotSaldato.ForeColor = System.Drawing.Color.Black
        Me.txtTotSaldato.Location = New System.Drawing.Point(104, 155)
        Me.txtTotSaldato.Name = "txtTotSaldato"
        Me.txtTotSaldato.ReadOnly = True
        Me.txtTotSaldato.Size = New System.Drawing.Size(74, 23)
        Me.txtTotSaldato.TabIndex = 623
        Me.txtTotSaldato.Text = "0,00"
        Me.txtTotSaldato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotSaldato.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(80, 137)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 13)
        Me.Label11.TabIndex = 624
        Me.Label11.Text = "Tot. Saldato"
        Me.Label11.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 13)
        Me.Label9.TabIndex = 618
        Me.Label9.Text = "Importo Doc."
        Me.Label9.Visible = False
        '
        'txtDataSaldoDoc
        '
        Me.txtDataSaldoDoc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDataSaldoDoc.Enabled = False
        Me.txtDataSaldoDoc.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDataSaldoDoc.Location = New System.Drawing.Point(663, 46)
        Me.txtDataSaldoDoc.Mask = "00/00/0000"
        Me.txtDataSaldoDoc.Name = "txtDataSaldoDoc"
        Me.txtDataSaldoDoc.Size = New System.Drawing.Size(96, 23)
        Me.txtDataSaldoDoc.TabIndex = 655
        Me.txtDataSaldoDoc.ValidatingType = GetType(Date)
        Me.txtDataSaldoDoc.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(391, 7)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(76, 13)
        Me.Label30.TabIndex = 674
        Me.Label30.Text = "IDPagamento"
        Me.Label30.Visible = False
        '
        'txtIDPagamento
        '
        Me.txtIDPagamento.Location = New System.Drawing.Point(394, 22)
        Me.txtIDPagamento.Name = "txtIDPagamento"
        Me.txtIDPagamento.Size = New System.Drawing.Size(73, 22)
        Me.txtIDPagamento.TabIndex = 673
        Me.txtIDPagamento.Visible = False
        '
        'panScadenze
        '
        Me.panScadenze.BackColor = System.Drawing.SystemColors.ControlLight
        Me.panScadenze.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panScadenze.Controls.Add(Me.dteDataPagamento)
        Me.panScadenze.Controls.Add(Me.opzStatoSaldo)
        Me.panScadenze.Controls.Add(Me.lblRataSaldata)
        Me.panScadenze.Controls.Add(Me.btnRataSaldata)
        Me.panScadenze.Controls.Add(Me.lblRataNonSaldata)
        Me.panScadenze.Controls.Add(Me.btnRataNonSaldata)
        Me.panScadenze.Controls.Add(Me.Panel1)
        Me.panScadenze.Controls.Add(Me.Label23)
        Me.panScadenze.Controls.Add(Me.txtImporto)
        Me.panScadenze.Controls.Add(Me.lblImporto)
        Me.panScadenze.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panScadenze.Location = New System.Drawing.Point(5, 296)
        Me.panScadenze.Name = "panScadenze"
        Me.panScadenze.Size = New System.Drawing.Size(933, 90)
        Me.panScadenze.TabIndex = 653
        '
        'dteDataPagamento
        '
        Me.dteDataPagamento.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataPagamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataPagamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataPagamento.Location = New System.Drawing.Point(391, 51)
        Me.dteDataPagamento.Name = "dteDataPagamento"
        Me.dteDataPagamento.Size = New System.Drawing.Size(118, 23)
        Me.dteDataPagamento.TabIndex = 948
        Me.dteDataPagamento.Visible = False
        '
        'opzStatoSaldo
        '
        Me.opzStatoSaldo.AutoSize = True
        Me.opzStatoSaldo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStatoSaldo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzStatoSaldo.ForeColor = System.Drawing.Color.Black
        Me.opzStatoSaldo.Location = New System.Drawing.Point(515, 52)
        Me.opzStatoSaldo.Name = "opzStatoSaldo"
        Me.opzStatoSaldo.Size = New System.Drawing.Size(114, 21)
        Me.opzStatoSaldo.TabIndex = 639
        Me.opzStatoSaldo.TabStop = False
        Me.opzStatoSaldo.Text = "Saldata in data"
        Me.opzStatoSaldo.UseVisualStyleBackColor = True
        Me.opzStatoSaldo.Visible = False
        '
        'lblRataSaldata
        '
        Me.lblRataSaldata.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRataSaldata.ForeColor = System.Drawing.Color.Green
        Me.lblRataSaldata.Location = New System.Drawing.Point(276, 40)
        Me.lblRataSaldata.Name = "lblRataSaldata"
        Me.lblRataSaldata.Size = New System.Drawing.Size(115, 45)
        Me.lblRataSaldata.TabIndex = 706
        Me.lblRataSaldata.Text = "Salda in data..."
        Me.lblRataSaldata.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRataSaldata
        '
        Me.btnRataSaldata.BackColor = System.Drawing.Color.White
        Me.btnRataSaldata.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnRataSaldata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRataSaldata.Location = New System.Drawing.Point(237, 45)
        Me.btnRataSaldata.Name = "btnRataSaldata"
        Me.btnRataSaldata.Size = New System.Drawing.Size(35, 35)
        Me.btnRataSaldata.TabIndex = 705
        Me.btnRataSaldata.UseVisualStyleBackColor = False
        '
        'lblRataNonSaldata
        '
        Me.lblRataNonSaldata.AutoSize = True
        Me.lblRataNonSaldata.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRataNonSaldata.ForeColor = System.Drawing.Color.DarkRed
        Me.lblRataNonSaldata.Location = New System.Drawing.Point(147, 54)
        Me.lblRataNonSaldata.Name = "lblRataNonSaldata"
        Me.lblRataNonSaldata.Size = New System.Drawing.Size(77, 17)
        Me.lblRataNonSaldata.TabIndex = 2
        Me.lblRataNonSaldata.Text = "non saldata"
        '
        'btnRataNonSaldata
        '
        Me.btnRataNonSaldata.BackColor = System.Drawing.Color.White
        Me.btnRataNonSaldata.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnRataNonSaldata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRataNonSaldata.Location = New System.Drawing.Point(109, 45)
        Me.btnRataNonSaldata.Name = "btnRataNonSaldata"
        Me.btnRataNonSaldata.Size = New System.Drawing.Size(35, 35)
        Me.btnRataNonSaldata.TabIndex = 704
        Me.btnRataNonSaldata.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblImportoResiduo)
        Me.Panel1.Controls.Add(Me.lblImportoSaldato)
        Me.Panel1.Controls.Add(Me.opzUscita)
        Me.Panel1.Controls.Add(Me.opzEntrata)
        Me.Panel1.Controls.Add(Me.lblTipoPagamento)
        Me.Panel1.Controls.Add(Me.txtImportoSaldato)
        Me.Panel1.Controls.Add(Me.txtImportoResiduo)
        Me.Panel1.Location = New System.Drawing.Point(-1, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(933, 29)
        Me.Panel1.TabIndex = 661
        '
        'lblImportoResiduo
        '
        Me.lblImportoResiduo.AutoSize = True
        Me.lblImportoResiduo.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImportoResiduo.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblImportoResiduo.Location = New System.Drawing.Point(552, 2)
        Me.lblImportoResiduo.Name = "lblImportoResiduo"
        Me.lblImportoResiduo.Size = New System.Drawing.Size(104, 21)
        Me.lblImportoResiduo.TabIndex = 3
        Me.lblImportoResiduo.Text = "Tot. Residuo:"
        '
        'lblImportoSaldato
        '
        Me.lblImportoSaldato.AutoSize = True
        Me.lblImportoSaldato.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImportoSaldato.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblImportoSaldato.Location = New System.Drawing.Point(330, 2)
        Me.lblImportoSaldato.Name = "lblImportoSaldato"
        Me.lblImportoSaldato.Size = New System.Drawing.Size(102, 21)
        Me.lblImportoSaldato.TabIndex = 2
        Me.lblImportoSaldato.Text = "Tot. Saldato:"
        '
        'opzUscita
        '
        Me.opzUscita.AutoSize = True
        Me.opzUscita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUscita.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzUscita.Location = New System.Drawing.Point(214, 4)
        Me.opzUscita.Name = "opzUscita"
        Me.opzUscita.Size = New System.Drawing.Size(61, 21)
        Me.opzUscita.TabIndex = 1
        Me.opzUscita.TabStop = True
        Me.opzUscita.Text = "Uscita"
        Me.opzUscita.UseVisualStyleBackColor = True
        '
        'opzEntrata
        '
        Me.opzEntrata.AutoSize = True
        Me.opzEntrata.Checked = True
        Me.opzEntrata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEntrata.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzEntrata.Location = New System.Drawing.Point(118, 4)
        Me.opzEntrata.Name = "opzEntrata"
        Me.opzEntrata.Size = New System.Drawing.Size(67, 21)
        Me.opzEntrata.TabIndex = 0
        Me.opzEntrata.TabStop = True
        Me.opzEntrata.Text = "Entrata"
        Me.opzEntrata.UseVisualStyleBackColor = True
        '
        'lblTipoPagamento
        '
        Me.lblTipoPagamento.AutoSize = True
        Me.lblTipoPagamento.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoPagamento.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblTipoPagamento.Location = New System.Drawing.Point(9, 2)
        Me.lblTipoPagamento.Name = "lblTipoPagamento"
        Me.lblTipoPagamento.Size = New System.Drawing.Size(79, 21)
        Me.lblTipoPagamento.TabIndex = 0
        Me.lblTipoPagamento.Text = "Scadenza"
        '
        'txtImportoSaldato
        '
        Me.txtImportoSaldato.BackColor = System.Drawing.SystemColors.Window
        Me.txtImportoSaldato.Font = New System.Drawing.Font("Segoe UI", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoSaldato.ForeColor = System.Drawing.Color.Green
        Me.txtImportoSaldato.Location = New System.Drawing.Point(436, 0)
        Me.txtImportoSaldato.Name = "txtImportoSaldato"
        Me.txtImportoSaldato.ReadOnly = True
        Me.txtImportoSaldato.Size = New System.Drawing.Size(97, 27)
        Me.txtImportoSaldato.TabIndex = 657
        Me.txtImportoSaldato.Text = "0,00"
        Me.txtImportoSaldato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImportoResiduo
        '
        Me.txtImportoResiduo.BackColor = System.Drawing.SystemColors.Window
        Me.txtImportoResiduo.Font = New System.Drawing.Font("Segoe UI", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoResiduo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtImportoResiduo.Location = New System.Drawing.Point(657, 0)
        Me.txtImportoResiduo.Name = "txtImportoResiduo"
        Me.txtImportoResiduo.ReadOnly = True
        Me.txtImportoResiduo.Size = New System.Drawing.Size(97, 27)
        Me.txtImportoResiduo.TabIndex = 659
        Me.txtImportoResiduo.Text = "0,00"
        Me.txtImportoResiduo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(3, -1)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(0, 13)
        Me.Label23.TabIndex = 656
        '
        'txtImporto
        '
        Me.txtImporto.BackColor = System.Drawing.SystemColors.Window
        Me.txtImporto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporto.ForeColor = System.Drawing.Color.Black
        Me.txtImporto.Location = New System.Drawing.Point(4, 50)
        Me.txtImporto.Name = "txtImporto"
        Me.txtImporto.Size = New System.Drawing.Size(97, 25)
        Me.txtImporto.TabIndex = 647
        Me.txtImporto.Text = "0,00"
        Me.txtImporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblImporto
        '
        Me.lblImporto.AutoSize = True
        Me.lblImporto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporto.Location = New System.Drawing.Point(5, 34)
        Me.lblImporto.Name = "lblImporto"
        Me.lblImporto.Size = New System.Drawing.Size(48, 13)
        Me.lblImporto.TabIndex = 651
        Me.lblImporto.Text = "Importo"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(3, 7)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 13)
        Me.Label21.TabIndex = 670
        Me.Label21.Text = "Note Pagamento"
        '
        'dteDataScadenza
        '
        Me.dteDataScadenza.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataScadenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataScadenza.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataScadenza.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataScadenza.Location = New System.Drawing.Point(4, 22)
        Me.dteDataScadenza.Name = "dteDataScadenza"
        Me.dteDataScadenza.Size = New System.Drawing.Size(175, 23)
        Me.dteDataScadenza.TabIndex = 645
        '
        'lblDataScadenza
        '
        Me.lblDataScadenza.AutoSize = True
        Me.lblDataScadenza.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataScadenza.Location = New System.Drawing.Point(8, 6)
        Me.lblDataScadenza.Name = "lblDataScadenza"
        Me.lblDataScadenza.Size = New System.Drawing.Size(82, 13)
        Me.lblDataScadenza.TabIndex = 648
        Me.lblDataScadenza.Text = "Data Scadenza"
        '
        'panStatoAssegni
        '
        Me.panStatoAssegni.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panStatoAssegni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panStatoAssegni.Controls.Add(Me.Label20)
        Me.panStatoAssegni.Controls.Add(Me.dteDataversAssegni)
        Me.panStatoAssegni.Controls.Add(Me.txtDataVersAssegno)
        Me.panStatoAssegni.Controls.Add(Me.chkAssegnoIncassato)
        Me.panStatoAssegni.Enabled = False
        Me.panStatoAssegni.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panStatoAssegni.Location = New System.Drawing.Point(4, 232)
        Me.panStatoAssegni.Name = "panStatoAssegni"
        Me.panStatoAssegni.Size = New System.Drawing.Size(487, 43)
        Me.panStatoAssegni.TabIndex = 669
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(126, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(93, 13)
        Me.Label20.TabIndex = 670
        Me.Label20.Text = "Data versamento"
        '
        'dteDataversAssegni
        '
        Me.dteDataversAssegni.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataversAssegni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataversAssegni.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataversAssegni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataversAssegni.Location = New System.Drawing.Point(250, 17)
        Me.dteDataversAssegni.Name = "dteDataversAssegni"
        Me.dteDataversAssegni.Size = New System.Drawing.Size(17, 23)
        Me.dteDataversAssegni.TabIndex = 658
        Me.dteDataversAssegni.TabStop = False
        '
        'txtDataVersAssegno
        '
        Me.txtDataVersAssegno.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataVersAssegno.Location = New System.Drawing.Point(126, 17)
        Me.txtDataVersAssegno.Mask = "00/00/0000"
        Me.txtDataVersAssegno.Name = "txtDataVersAssegno"
        Me.txtDataVersAssegno.Size = New System.Drawing.Size(141, 23)
        Me.txtDataVersAssegno.TabIndex = 657
        Me.txtDataVersAssegno.ValidatingType = GetType(Date)
        '
        'chkAssegnoIncassato
        '
        Me.chkAssegnoIncassato.AutoSize = True
        Me.chkAssegnoIncassato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAssegnoIncassato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAssegnoIncassato.Location = New System.Drawing.Point(287, 20)
        Me.chkAssegnoIncassato.Name = "chkAssegnoIncassato"
        Me.chkAssegnoIncassato.Size = New System.Drawing.Size(121, 17)
        Me.chkAssegnoIncassato.TabIndex = 640
        Me.chkAssegnoIncassato.TabStop = False
        Me.chkAssegnoIncassato.Text = "Assegno Incassato"
        Me.chkAssegnoIncassato.UseVisualStyleBackColor = True
        '
        'txtNotePagamento
        '
        Me.txtNotePagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotePagamento.Location = New System.Drawing.Point(3, 28)
        Me.txtNotePagamento.Multiline = True
        Me.txtNotePagamento.Name = "txtNotePagamento"
        Me.txtNotePagamento.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotePagamento.Size = New System.Drawing.Size(409, 189)
        Me.txtNotePagamento.TabIndex = 0
        '
        'lblCCNum
        '
        Me.lblCCNum.AutoSize = True
        Me.lblCCNum.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCNum.Location = New System.Drawing.Point(9, 162)
        Me.lblCCNum.Name = "lblCCNum"
        Me.lblCCNum.Size = New System.Drawing.Size(55, 13)
        Me.lblCCNum.TabIndex = 666
        Me.lblCCNum.Text = "C/C Num."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(191, 190)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 13)
        Me.Label1.TabIndex = 660
        Me.Label1.Text = "Tipo di pagamento"
        '
        'cmbTipoPagamento
        '
        Me.cmbTipoPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoPagamento.FormattingEnabled = True
        Me.cmbTipoPagamento.Location = New System.Drawing.Point(186, 205)
        Me.cmbTipoPagamento.Name = "cmbTipoPagamento"
        Me.cmbTipoPagamento.Size = New System.Drawing.Size(307, 21)
        Me.cmbTipoPagamento.TabIndex = 659
        '
        'txtModPagamento
        '
        Me.txtModPagamento.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtModPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModPagamento.Location = New System.Drawing.Point(263, 23)
        Me.txtModPagamento.Name = "txtModPagamento"
        Me.txtModPagamento.ReadOnly = True
        Me.txtModPagamento.Size = New System.Drawing.Size(128, 22)
        Me.txtModPagamento.TabIndex = 661
        Me.txtModPagamento.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(263, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(128, 13)
        Me.Label33.TabIndex = 614
        Me.Label33.Text = "Modalità di pagamento"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label33.Visible = False
        '
        'opzGiornoCorr
        '
        Me.opzGiornoCorr.AutoSize = True
        Me.opzGiornoCorr.BackColor = System.Drawing.Color.DarkBlue
        Me.opzGiornoCorr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.opzGiornoCorr.Checked = True
        Me.opzGiornoCorr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzGiornoCorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzGiornoCorr.ForeColor = System.Drawing.Color.White
        Me.opzGiornoCorr.Location = New System.Drawing.Point(71, 114)
        Me.opzGiornoCorr.Name = "opzGiornoCorr"
        Me.opzGiornoCorr.Size = New System.Drawing.Size(80, 19)
        Me.opzGiornoCorr.TabIndex = 635
        Me.opzGiornoCorr.TabStop = True
        Me.opzGiornoCorr.Text = "Scadenza"
        Me.opzGiornoCorr.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Controls.Add(Me.lblValIban)
        Me.Panel4.Controls.Add(Me.txtIDPagamento)
        Me.Panel4.Controls.Add(Me.lblValCCNum)
        Me.Panel4.Controls.Add(Me.lblIban)
        Me.Panel4.Controls.Add(Me.lnkAnnullaAssociazione)
        Me.Panel4.Controls.Add(Me.txtBancaAzienda)
        Me.Panel4.Controls.Add(Me.txtIDBancaNs)
        Me.Panel4.Controls.Add(Me.dteDataScadenza)
        Me.Panel4.Controls.Add(Me.lblErr)
        Me.Panel4.Controls.Add(Me.lblCCNum)
        Me.Panel4.Controls.Add(Me.lblDataScadenza)
        Me.Panel4.Controls.Add(Me.btnBanca)
        Me.Panel4.Controls.Add(Me.cmbTipoPagamento)
        Me.Panel4.Controls.Add(Me.txtIDConto)
        Me.Panel4.Controls.Add(Me.lblBancaRifAzienda)
        Me.Panel4.Controls.Add(Me.cmbAccreditoIn)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label101)
        Me.Panel4.Controls.Add(Me.btnApriDlgConti)
        Me.Panel4.Controls.Add(Me.panStatoAssegni)
        Me.Panel4.Controls.Add(Me.btnApriElenco)
        Me.Panel4.Controls.Add(Me.txtDescrizioneDOc)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.txtDescrizione)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.txtModPagamento)
        Me.Panel4.Controls.Add(Me.Label33)
        Me.Panel4.Controls.Add(Me.txtConto)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Location = New System.Drawing.Point(5, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(505, 285)
        Me.Panel4.TabIndex = 630
        '
        'lblValIban
        '
        Me.lblValIban.AutoSize = True
        Me.lblValIban.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValIban.Location = New System.Drawing.Point(246, 162)
        Me.lblValIban.Name = "lblValIban"
        Me.lblValIban.Size = New System.Drawing.Size(31, 13)
        Me.lblValIban.TabIndex = 947
        Me.lblValIban.Text = "------"
        '
        'lblValCCNum
        '
        Me.lblValCCNum.AutoSize = True
        Me.lblValCCNum.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValCCNum.Location = New System.Drawing.Point(67, 162)
        Me.lblValCCNum.Name = "lblValCCNum"
        Me.lblValCCNum.Size = New System.Drawing.Size(31, 13)
        Me.lblValCCNum.TabIndex = 946
        Me.lblValCCNum.Text = "------"
        '
        'lblIban
        '
        Me.lblIban.AutoSize = True
        Me.lblIban.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIban.Location = New System.Drawing.Point(209, 162)
        Me.lblIban.Name = "lblIban"
        Me.lblIban.Size = New System.Drawing.Size(33, 13)
        Me.lblIban.TabIndex = 945
        Me.lblIban.Text = "Iban:"
        '
        'lnkAnnullaAssociazione
        '
        Me.lnkAnnullaAssociazione.AutoSize = True
        Me.lnkAnnullaAssociazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAnnullaAssociazione.Location = New System.Drawing.Point(323, 54)
        Me.lnkAnnullaAssociazione.Name = "lnkAnnullaAssociazione"
        Me.lnkAnnullaAssociazione.Size = New System.Drawing.Size(115, 13)
        Me.lnkAnnullaAssociazione.TabIndex = 940
        Me.lnkAnnullaAssociazione.TabStop = True
        Me.lnkAnnullaAssociazione.Text = "Annulla associazione"
        '
        'txtBancaAzienda
        '
        Me.txtBancaAzienda.AcceptsReturn = True
        Me.txtBancaAzienda.AcceptsTab = True
        Me.txtBancaAzienda.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtBancaAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBancaAzienda.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBancaAzienda.Location = New System.Drawing.Point(4, 136)
        Me.txtBancaAzienda.MaxLength = 3276700
        Me.txtBancaAzienda.Name = "txtBancaAzienda"
        Me.txtBancaAzienda.ReadOnly = True
        Me.txtBancaAzienda.Size = New System.Drawing.Size(456, 22)
        Me.txtBancaAzienda.TabIndex = 944
        '
        'txtIDBancaNs
        '
        Me.txtIDBancaNs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBancaNs.Location = New System.Drawing.Point(355, 111)
        Me.txtIDBancaNs.Name = "txtIDBancaNs"
        Me.txtIDBancaNs.Size = New System.Drawing.Size(35, 20)
        Me.txtIDBancaNs.TabIndex = 943
        '
        'lblErr
        '
        Me.lblErr.AutoSize = True
        Me.lblErr.BackColor = System.Drawing.Color.Maroon
        Me.lblErr.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErr.ForeColor = System.Drawing.Color.White
        Me.lblErr.Location = New System.Drawing.Point(122, 92)
        Me.lblErr.Name = "lblErr"
        Me.lblErr.Size = New System.Drawing.Size(114, 17)
        Me.lblErr.TabIndex = 939
        Me.lblErr.Text = "Conto inesistente"
        Me.lblErr.Visible = False
        '
        'btnBanca
        '
        Me.btnBanca.BackColor = System.Drawing.Color.GhostWhite
        Me.btnBanca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBanca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBanca.ForeColor = System.Drawing.Color.Black
        Me.btnBanca.Image = CType(resources.GetObject("btnBanca.Image"), System.Drawing.Image)
        Me.btnBanca.Location = New System.Drawing.Point(463, 132)
        Me.btnBanca.Name = "btnBanca"
        Me.btnBanca.Size = New System.Drawing.Size(30, 30)
        Me.btnBanca.TabIndex = 942
        Me.btnBanca.UseVisualStyleBackColor = False
        '
        'txtIDConto
        '
        Me.txtIDConto.Location = New System.Drawing.Point(212, 46)
        Me.txtIDConto.Name = "txtIDConto"
        Me.txtIDConto.Size = New System.Drawing.Size(21, 22)
        Me.txtIDConto.TabIndex = 938
        Me.txtIDConto.Visible = False
        '
        'lblBancaRifAzienda
        '
        Me.lblBancaRifAzienda.AutoSize = True
        Me.lblBancaRifAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBancaRifAzienda.Location = New System.Drawing.Point(10, 121)
        Me.lblBancaRifAzienda.Name = "lblBancaRifAzienda"
        Me.lblBancaRifAzienda.Size = New System.Drawing.Size(157, 13)
        Me.lblBancaRifAzienda.TabIndex = 941
        Me.lblBancaRifAzienda.Text = "Banca associata alla modalità"
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.White
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(4, 92)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(110, 15)
        Me.Label101.TabIndex = 937
        Me.Label101.Text = "+'Invio' per ricerca"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnApriDlgConti
        '
        Me.btnApriDlgConti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgConti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgConti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgConti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgConti.Location = New System.Drawing.Point(441, 70)
        Me.btnApriDlgConti.Name = "btnApriDlgConti"
        Me.btnApriDlgConti.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgConti.TabIndex = 936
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
        Me.btnApriElenco.Image = CType(resources.GetObject("btnApriElenco.Image"), System.Drawing.Image)
        Me.btnApriElenco.Location = New System.Drawing.Point(463, 66)
        Me.btnApriElenco.Name = "btnApriElenco"
        Me.btnApriElenco.Size = New System.Drawing.Size(30, 30)
        Me.btnApriElenco.TabIndex = 935
        Me.btnApriElenco.TabStop = False
        Me.btnApriElenco.UseVisualStyleBackColor = False
        '
        'txtDescrizione
        '
        Me.txtDescrizione.BackColor = System.Drawing.Color.White
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizione.Location = New System.Drawing.Point(122, 70)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.ReadOnly = True
        Me.txtDescrizione.Size = New System.Drawing.Size(338, 22)
        Me.txtDescrizione.TabIndex = 934
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label22.Location = New System.Drawing.Point(124, 55)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 13)
        Me.Label22.TabIndex = 933
        Me.Label22.Text = "Descrizione"
        '
        'txtConto
        '
        Me.txtConto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtConto.Location = New System.Drawing.Point(4, 70)
        Me.txtConto.Name = "txtConto"
        Me.txtConto.Size = New System.Drawing.Size(110, 22)
        Me.txtConto.TabIndex = 932
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label24.Location = New System.Drawing.Point(11, 55)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(39, 13)
        Me.Label24.TabIndex = 931
        Me.Label24.Text = "Conto"
        '
        'panAltreInfo
        '
        Me.panAltreInfo.BackColor = System.Drawing.SystemColors.Control
        Me.panAltreInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panAltreInfo.Controls.Add(Me.txtIDBancaNominativo)
        Me.panAltreInfo.Controls.Add(Me.Label5)
        Me.panAltreInfo.Controls.Add(Me.txtBancaRif)
        Me.panAltreInfo.Controls.Add(Me.txtNotePagamento)
        Me.panAltreInfo.Controls.Add(Me.btnbancaRifInformazioni)
        Me.panAltreInfo.Controls.Add(Me.Label21)
        Me.panAltreInfo.Controls.Add(Me.lblNominativoBancaRif)
        Me.panAltreInfo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panAltreInfo.Location = New System.Drawing.Point(514, 5)
        Me.panAltreInfo.Name = "panAltreInfo"
        Me.panAltreInfo.Size = New System.Drawing.Size(424, 285)
        Me.panAltreInfo.TabIndex = 672
        '
        'txtIDBancaNominativo
        '
        Me.txtIDBancaNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBancaNominativo.Location = New System.Drawing.Point(295, 223)
        Me.txtIDBancaNominativo.Name = "txtIDBancaNominativo"
        Me.txtIDBancaNominativo.Size = New System.Drawing.Size(51, 22)
        Me.txtIDBancaNominativo.TabIndex = 671
        Me.txtIDBancaNominativo.Visible = False
        '
        'btnbancaRifInformazioni
        '
        Me.btnbancaRifInformazioni.BackColor = System.Drawing.Color.GhostWhite
        Me.btnbancaRifInformazioni.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnbancaRifInformazioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnbancaRifInformazioni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnbancaRifInformazioni.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnbancaRifInformazioni.Image = CType(resources.GetObject("btnbancaRifInformazioni.Image"), System.Drawing.Image)
        Me.btnbancaRifInformazioni.Location = New System.Drawing.Point(382, 244)
        Me.btnbancaRifInformazioni.Name = "btnbancaRifInformazioni"
        Me.btnbancaRifInformazioni.Size = New System.Drawing.Size(30, 30)
        Me.btnbancaRifInformazioni.TabIndex = 651
        Me.btnbancaRifInformazioni.UseVisualStyleBackColor = False
        '
        'panParziali
        '
        Me.panParziali.BackColor = System.Drawing.SystemColors.ControlLight
        Me.panParziali.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panParziali.Controls.Add(Me.Label25)
        Me.panParziali.Controls.Add(Me.btnAddParziali)
        Me.panParziali.Controls.Add(Me.txtImportoPagato)
        Me.panParziali.Controls.Add(Me.Label29)
        Me.panParziali.Controls.Add(Me.txtDataSaldoDoc)
        Me.panParziali.Controls.Add(Me.txtDescrizionePagamento)
        Me.panParziali.Controls.Add(Me.Label27)
        Me.panParziali.Controls.Add(Me.dgDettParziali)
        Me.panParziali.Controls.Add(Me.dteDataPagamParz)
        Me.panParziali.Controls.Add(Me.Label26)
        Me.panParziali.Controls.Add(Me.Label28)
        Me.panParziali.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panParziali.Location = New System.Drawing.Point(5, 392)
        Me.panParziali.Name = "panParziali"
        Me.panParziali.Size = New System.Drawing.Size(933, 240)
        Me.panParziali.TabIndex = 662
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Info
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label25.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label25.Location = New System.Drawing.Point(0, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(932, 31)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Registrazione pagamenti parziali Importo rata"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAddParziali
        '
        Me.btnAddParziali.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAddParziali.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddParziali.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddParziali.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddParziali.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddParziali.Image = My.Resources.Resources.w10_insert_32px
        Me.btnAddParziali.Location = New System.Drawing.Point(464, 39)
        Me.btnAddParziali.Name = "btnAddParziali"
        Me.btnAddParziali.Size = New System.Drawing.Size(35, 35)
        Me.btnAddParziali.TabIndex = 948
        Me.btnAddParziali.TabStop = False
        Me.btnAddParziali.UseVisualStyleBackColor = False
        '
        'txtImportoPagato
        '
        Me.txtImportoPagato.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtImportoPagato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoPagato.Location = New System.Drawing.Point(354, 52)
        Me.txtImportoPagato.Name = "txtImportoPagato"
        Me.txtImportoPagato.Size = New System.Drawing.Size(103, 22)
        Me.txtImportoPagato.TabIndex = 950
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(354, 36)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(48, 13)
        Me.Label29.TabIndex = 951
        Me.Label29.Text = "Importo"
        '
        'txtDescrizionePagamento
        '
        Me.txtDescrizionePagamento.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDescrizionePagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizionePagamento.Location = New System.Drawing.Point(120, 52)
        Me.txtDescrizionePagamento.Name = "txtDescrizionePagamento"
        Me.txtDescrizionePagamento.Size = New System.Drawing.Size(227, 22)
        Me.txtDescrizionePagamento.TabIndex = 948
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(122, 35)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(66, 13)
        Me.Label27.TabIndex = 949
        Me.Label27.Text = "Descrizione"
        '
        'dgDettParziali
        '
        Me.dgDettParziali.AllowUserToAddRows = False
        Me.dgDettParziali.AllowUserToDeleteRows = False
        Me.dgDettParziali.BackgroundColor = System.Drawing.Color.White
        Me.dgDettParziali.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDettParziali.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDDettPagamento, Me.col_IDPagamento, Me.col_IDDocumento, Me.col_DataPagamento, Me.col_DescrizionePagamento, Me.col_ImportoPagato, Me.colElimina})
        Me.dgDettParziali.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgDettParziali.Location = New System.Drawing.Point(4, 81)
        Me.dgDettParziali.Name = "dgDettParziali"
        Me.dgDettParziali.ReadOnly = True
        Me.dgDettParziali.RowHeadersVisible = False
        Me.dgDettParziali.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgDettParziali.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgDettParziali.Size = New System.Drawing.Size(917, 130)
        Me.dgDettParziali.TabIndex = 662
        '
        'col_IDDettPagamento
        '
        DataGridViewCellStyle1.NullValue = "0"
        Me.col_IDDettPagamento.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_IDDettPagamento.HeaderText = "IDDettPagamento"
        Me.col_IDDettPagamento.Name = "col_IDDettPagamento"
        Me.col_IDDettPagamento.ReadOnly = True
        Me.col_IDDettPagamento.Visible = False
        Me.col_IDDettPagamento.Width = 50
        '
        'col_IDPagamento
        '
        Me.col_IDPagamento.HeaderText = "IDPag"
        Me.col_IDPagamento.Name = "col_IDPagamento"
        Me.col_IDPagamento.ReadOnly = True
        Me.col_IDPagamento.Width = 60
        '
        'col_IDDocumento
        '
        Me.col_IDDocumento.HeaderText = "IDDoc"
        Me.col_IDDocumento.Name = "col_IDDocumento"
        Me.col_IDDocumento.ReadOnly = True
        Me.col_IDDocumento.Width = 60
        '
        'col_DataPagamento
        '
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.col_DataPagamento.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_DataPagamento.HeaderText = "Data"
        Me.col_DataPagamento.Name = "col_DataPagamento"
        Me.col_DataPagamento.ReadOnly = True
        Me.col_DataPagamento.Width = 112
        '
        'col_DescrizionePagamento
        '
        Me.col_DescrizionePagamento.HeaderText = "Descrizione"
        Me.col_DescrizionePagamento.Name = "col_DescrizionePagamento"
        Me.col_DescrizionePagamento.ReadOnly = True
        Me.col_DescrizionePagamento.Width = 234
        '
        'col_ImportoPagato
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.NullValue = "0"
        Me.col_ImportoPagato.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_ImportoPagato.HeaderText = "Importo"
        Me.col_ImportoPagato.Name = "col_ImportoPagato"
        Me.col_ImportoPagato.ReadOnly = True
        '
        'colElimina
        '
        Me.colElimina.HeaderText = "Elimina"
        Me.colElimina.Image = My.Resources.Resources.img_del_in_dg
        Me.colElimina.Name = "colElimina"
        Me.colElimina.ReadOnly = True
        '
        'dteDataPagamParz
        '
        Me.dteDataPagamParz.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataPagamParz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataPagamParz.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataPagamParz.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataPagamParz.Location = New System.Drawing.Point(8, 52)
        Me.dteDataPagamParz.Name = "dteDataPagamParz"
        Me.dteDataPagamParz.Size = New System.Drawing.Size(105, 23)
        Me.dteDataPagamParz.TabIndex = 947
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(10, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(31, 13)
        Me.Label26.TabIndex = 949
        Me.Label26.Text = "Data"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, -1)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(0, 13)
        Me.Label28.TabIndex = 656
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Elimina"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.img_del_in_dg
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDDettPagamento"
        DataGridViewCellStyle3.NullValue = "0"
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDDettPagamento"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDPagamento"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDPagamento"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DataPagamento"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Paga."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 112
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "DescrizionePagamento"
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.HeaderText = "Importo Pagato"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 234
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn6.HeaderText = "Importo"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'Form_Pagamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(943, 690)
        Me.Controls.Add(Me.panParziali)
        Me.Controls.Add(Me.panScadenze)
        Me.Controls.Add(Me.panAltreInfo)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Pagamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pagamento"
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.panOggettiNascosti.ResumeLayout(False)
        Me.panOggettiNascosti.PerformLayout()
        Me.panScadenze.ResumeLayout(False)
        Me.panScadenze.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.panStatoAssegni.ResumeLayout(False)
        Me.panStatoAssegni.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.panAltreInfo.ResumeLayout(False)
        Me.panAltreInfo.PerformLayout()
        Me.panParziali.ResumeLayout(False)
        Me.panParziali.PerformLayout()
        CType(Me.dgDettParziali, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
