Partial Class ElencoArtPerCLiente
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElencoArtPerCLiente))
        Me.dgArtAssociati = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CodArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDcategorie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCodiceIVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prezzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sconto1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sconto2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sconto3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PrezzoScontato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Abilita = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EliminaArtAssoc = New System.Windows.Forms.DataGridViewImageColumn()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtQta = New System.Windows.Forms.TextBox()
        Me.lblQta = New System.Windows.Forms.Label()
        Me.panMagazzinoEQTa = New System.Windows.Forms.Panel()
        Me.TabPageArticoli = New System.Windows.Forms.TabControl()
        Me.SkArticoliCliente = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.opzCheContiene = New System.Windows.Forms.RadioButton()
        Me.opzCheIniziaPer = New System.Windows.Forms.RadioButton()
        Me.lblInfoLimiteRecord = New System.Windows.Forms.Label()
        Me.btnMostraTuttiArticoli = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtBarcodeSearch = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescrizioneSearch = New System.Windows.Forms.TextBox()
        Me.txtCodArtSearch = New System.Windows.Forms.TextBox()
        Me.SkArticoliInVisione = New System.Windows.Forms.TabPage()
        Me.dgArtInVIsione = New System.Windows.Forms.DataGridView()
        Me.IDMovArticoli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDaFatturare = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colIDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._SerialeLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColScadenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataOperazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Causale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDataProduzioneLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InVIsione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipologiaArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Scaricato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrezzoUnitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIDAliqIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrzUnitarioIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAliquotaIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIdFornitoreRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNomeFornitoreRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._ColOperazioneArtInVisione = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblSuggerimentoTasti = New System.Windows.Forms.Label()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnInserisci = New System.Windows.Forms.Button()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.lblFiltroDataUltimoPrezzo = New System.Windows.Forms.Label()
        Me.dtpFiltroDataUltimoPrezzoDa = New System.Windows.Forms.DateTimePicker()
        Me.chkUsaFiltroDataUltimoPrezzo = New System.Windows.Forms.CheckBox()
        Me.opzPrzEScAssociati = New System.Windows.Forms.RadioButton()
        Me.opzPrzListinoEScNominativo = New System.Windows.Forms.RadioButton()
        Me.opzUltimoPrezzoCliente = New System.Windows.Forms.RadioButton()
        CType(Me.dgArtAssociati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panMagazzinoEQTa.SuspendLayout()
        Me.TabPageArticoli.SuspendLayout()
        Me.SkArticoliCliente.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SkArticoliInVisione.SuspendLayout()
        CType(Me.dgArtInVIsione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgArtAssociati
        '
        Me.dgArtAssociati.AllowUserToAddRows = False
        Me.dgArtAssociati.AllowUserToDeleteRows = False
        Me.dgArtAssociati.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgArtAssociati.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgArtAssociati.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.dgArtAssociati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArtAssociati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.IDAnagrafica, Me.IDArticolo, Me.col_CodArticolo, Me.Descrizione, Me.UM, Me.IDcategorie, Me.IDCodiceIVA, Me.Prezzo, Me.col_Sconto1, Me.col_Sconto2, Me.col_Sconto3, Me.col_PrezzoScontato, Me.Abilita, Me.IDMagazzino, Me.EliminaArtAssoc})
        Me.dgArtAssociati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgArtAssociati.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgArtAssociati.Location = New System.Drawing.Point(3, 74)
        Me.dgArtAssociati.MultiSelect = False
        Me.dgArtAssociati.Name = "dgArtAssociati"
        Me.dgArtAssociati.ReadOnly = True
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgArtAssociati.RowHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.dgArtAssociati.RowHeadersVisible = False
        Me.dgArtAssociati.RowHeadersWidth = 4
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgArtAssociati.RowsDefaultCellStyle = DataGridViewCellStyle39
        Me.dgArtAssociati.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dgArtAssociati.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgArtAssociati.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgArtAssociati.RowTemplate.Height = 20
        Me.dgArtAssociati.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgArtAssociati.Size = New System.Drawing.Size(872, 295)
        Me.dgArtAssociati.StandardTab = True
        Me.dgArtAssociati.TabIndex = 3
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.MinimumWidth = 6
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        Me.ID.Width = 125
        '
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica.MinimumWidth = 6
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.ReadOnly = True
        Me.IDAnagrafica.Visible = False
        Me.IDAnagrafica.Width = 125
        '
        'IDArticolo
        '
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.HeaderText = "IDArticolo"
        Me.IDArticolo.MinimumWidth = 6
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.ReadOnly = True
        Me.IDArticolo.Visible = False
        Me.IDArticolo.Width = 125
        '
        'col_CodArticolo
        '
        Me.col_CodArticolo.DataPropertyName = "CodArticoloASS"
        Me.col_CodArticolo.HeaderText = "Cod. Art."
        Me.col_CodArticolo.MinimumWidth = 6
        Me.col_CodArticolo.Name = "col_CodArticolo"
        Me.col_CodArticolo.ReadOnly = True
        Me.col_CodArticolo.Width = 125
        '
        'Descrizione
        '
        Me.Descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.MinimumWidth = 6
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        '
        'UM
        '
        Me.UM.DataPropertyName = "UM"
        Me.UM.HeaderText = "UM"
        Me.UM.MinimumWidth = 6
        Me.UM.Name = "UM"
        Me.UM.ReadOnly = True
        Me.UM.Width = 50
        '
        'IDcategorie
        '
        Me.IDcategorie.DataPropertyName = "IDcategorie"
        Me.IDcategorie.HeaderText = "IDcategorie"
        Me.IDcategorie.MinimumWidth = 6
        Me.IDcategorie.Name = "IDcategorie"
        Me.IDcategorie.ReadOnly = True
        Me.IDcategorie.Visible = False
        Me.IDcategorie.Width = 80
        '
        'IDCodiceIVA
        '
        Me.IDCodiceIVA.DataPropertyName = "IDCodiceIVA"
        Me.IDCodiceIVA.HeaderText = "IDCodiceIVA"
        Me.IDCodiceIVA.MinimumWidth = 6
        Me.IDCodiceIVA.Name = "IDCodiceIVA"
        Me.IDCodiceIVA.ReadOnly = True
        Me.IDCodiceIVA.Visible = False
        Me.IDCodiceIVA.Width = 125
        '
        'Prezzo
        '
        Me.Prezzo.DataPropertyName = "Prezzo"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle40.Format = "N2"
        DataGridViewCellStyle40.NullValue = "0"
        Me.Prezzo.DefaultCellStyle = DataGridViewCellStyle40
        Me.Prezzo.HeaderText = "Prezzo"
        Me.Prezzo.MinimumWidth = 6
        Me.Prezzo.Name = "Prezzo"
        Me.Prezzo.ReadOnly = True
        Me.Prezzo.Width = 70
        '
        'col_Sconto1
        '
        Me.col_Sconto1.DataPropertyName = "Sconto1ASS"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle41.Format = "N2"
        DataGridViewCellStyle41.NullValue = "0"
        Me.col_Sconto1.DefaultCellStyle = DataGridViewCellStyle41
        Me.col_Sconto1.HeaderText = "Sc.1"
        Me.col_Sconto1.MinimumWidth = 6
        Me.col_Sconto1.Name = "col_Sconto1"
        Me.col_Sconto1.ReadOnly = True
        Me.col_Sconto1.Width = 50
        '
        'col_Sconto2
        '
        Me.col_Sconto2.DataPropertyName = "Sconto2ASS"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle42.Format = "N2"
        DataGridViewCellStyle42.NullValue = "0"
        Me.col_Sconto2.DefaultCellStyle = DataGridViewCellStyle42
        Me.col_Sconto2.HeaderText = "Sc.2"
        Me.col_Sconto2.MinimumWidth = 6
        Me.col_Sconto2.Name = "col_Sconto2"
        Me.col_Sconto2.ReadOnly = True
        Me.col_Sconto2.Width = 50
        '
        'col_Sconto3
        '
        Me.col_Sconto3.DataPropertyName = "Sconto3ASS"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle43.Format = "N2"
        DataGridViewCellStyle43.NullValue = "0"
        Me.col_Sconto3.DefaultCellStyle = DataGridViewCellStyle43
        Me.col_Sconto3.HeaderText = "Sc.3"
        Me.col_Sconto3.MinimumWidth = 6
        Me.col_Sconto3.Name = "col_Sconto3"
        Me.col_Sconto3.ReadOnly = True
        Me.col_Sconto3.Width = 50
        '
        'col_PrezzoScontato
        '
        Me.col_PrezzoScontato.DataPropertyName = "PrezzoScontatoASS"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle44.Format = "N2"
        DataGridViewCellStyle44.NullValue = "0"
        Me.col_PrezzoScontato.DefaultCellStyle = DataGridViewCellStyle44
        Me.col_PrezzoScontato.HeaderText = "Prezzo Scontato"
        Me.col_PrezzoScontato.MinimumWidth = 6
        Me.col_PrezzoScontato.Name = "col_PrezzoScontato"
        Me.col_PrezzoScontato.ReadOnly = True
        Me.col_PrezzoScontato.Width = 70
        '
        'Abilita
        '
        Me.Abilita.DataPropertyName = "Abilita"
        Me.Abilita.HeaderText = "Abilita"
        Me.Abilita.MinimumWidth = 6
        Me.Abilita.Name = "Abilita"
        Me.Abilita.ReadOnly = True
        Me.Abilita.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Abilita.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Abilita.Visible = False
        Me.Abilita.Width = 125
        '
        'IDMagazzino
        '
        Me.IDMagazzino.DataPropertyName = "IDMagazzino"
        Me.IDMagazzino.HeaderText = "IDMagazzino"
        Me.IDMagazzino.MinimumWidth = 6
        Me.IDMagazzino.Name = "IDMagazzino"
        Me.IDMagazzino.ReadOnly = True
        Me.IDMagazzino.Visible = False
        Me.IDMagazzino.Width = 125
        '
        'EliminaArtAssoc
        '
        Me.EliminaArtAssoc.HeaderText = "Elimina"
        Me.EliminaArtAssoc.Image = My.Resources.Resources.img_del_in_dg
        Me.EliminaArtAssoc.MinimumWidth = 6
        Me.EliminaArtAssoc.Name = "EliminaArtAssoc"
        Me.EliminaArtAssoc.ReadOnly = True
        Me.EliminaArtAssoc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EliminaArtAssoc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.EliminaArtAssoc.Width = 80
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbMagazzino.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino.DisplayMember = "Magazzino"
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(10, 18)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(305, 21)
        Me.cmbMagazzino.TabIndex = 0
        Me.cmbMagazzino.ValueMember = "IDMagazzino"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(9, -2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 13)
        Me.Label5.TabIndex = 546
        Me.Label5.Text = "Magazzino di riferimento"
        '
        'txtQta
        '
        Me.txtQta.AcceptsReturn = True
        Me.txtQta.AcceptsTab = True
        Me.txtQta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQta.BackColor = System.Drawing.Color.White
        Me.txtQta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtQta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtQta.Location = New System.Drawing.Point(535, 22)
        Me.txtQta.Name = "txtQta"
        Me.txtQta.Size = New System.Drawing.Size(111, 23)
        Me.txtQta.TabIndex = 1
        Me.txtQta.Text = "1"
        Me.txtQta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQta
        '
        Me.lblQta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQta.AutoSize = True
        Me.lblQta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQta.ForeColor = System.Drawing.Color.White
        Me.lblQta.Location = New System.Drawing.Point(531, 2)
        Me.lblQta.Name = "lblQta"
        Me.lblQta.Size = New System.Drawing.Size(104, 13)
        Me.lblQta.TabIndex = 762
        Me.lblQta.Text = "Seleziona Quantità"
        Me.lblQta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'panMagazzinoEQTa
        '
        Me.panMagazzinoEQTa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panMagazzinoEQTa.BackColor = System.Drawing.Color.Transparent
        Me.panMagazzinoEQTa.Controls.Add(Me.cmbMagazzino)
        Me.panMagazzinoEQTa.Controls.Add(Me.Label5)
        Me.panMagazzinoEQTa.Location = New System.Drawing.Point(202, 5)
        Me.panMagazzinoEQTa.Name = "panMagazzinoEQTa"
        Me.panMagazzinoEQTa.Size = New System.Drawing.Size(325, 42)
        Me.panMagazzinoEQTa.TabIndex = 0
        '
        'TabPageArticoli
        '
        Me.TabPageArticoli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabPageArticoli.Controls.Add(Me.SkArticoliCliente)
        Me.TabPageArticoli.Controls.Add(Me.SkArticoliInVisione)
        Me.TabPageArticoli.Location = New System.Drawing.Point(5, 12)
        Me.TabPageArticoli.Multiline = True
        Me.TabPageArticoli.Name = "TabPageArticoli"
        Me.TabPageArticoli.SelectedIndex = 0
        Me.TabPageArticoli.Size = New System.Drawing.Size(889, 399)
        Me.TabPageArticoli.TabIndex = 0
        '
        'SkArticoliCliente
        '
        Me.SkArticoliCliente.BackColor = System.Drawing.Color.GhostWhite
        Me.SkArticoliCliente.Controls.Add(Me.Panel4)
        Me.SkArticoliCliente.Controls.Add(Me.lblInfoLimiteRecord)
        Me.SkArticoliCliente.Controls.Add(Me.btnMostraTuttiArticoli)
        Me.SkArticoliCliente.Controls.Add(Me.Label3)
        Me.SkArticoliCliente.Controls.Add(Me.txtBarcodeSearch)
        Me.SkArticoliCliente.Controls.Add(Me.Label2)
        Me.SkArticoliCliente.Controls.Add(Me.Label1)
        Me.SkArticoliCliente.Controls.Add(Me.txtDescrizioneSearch)
        Me.SkArticoliCliente.Controls.Add(Me.txtCodArtSearch)
        Me.SkArticoliCliente.Controls.Add(Me.dgArtAssociati)
        Me.SkArticoliCliente.Location = New System.Drawing.Point(4, 22)
        Me.SkArticoliCliente.Name = "SkArticoliCliente"
        Me.SkArticoliCliente.Padding = New System.Windows.Forms.Padding(3)
        Me.SkArticoliCliente.Size = New System.Drawing.Size(881, 373)
        Me.SkArticoliCliente.TabIndex = 0
        Me.SkArticoliCliente.Text = "ARTICOLI CLIENTE"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.opzCheContiene)
        Me.Panel4.Controls.Add(Me.opzCheIniziaPer)
        Me.Panel4.Location = New System.Drawing.Point(620, 48)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(255, 22)
        Me.Panel4.TabIndex = 764
        '
        'opzCheContiene
        '
        Me.opzCheContiene.AutoSize = True
        Me.opzCheContiene.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContiene.Location = New System.Drawing.Point(136, 3)
        Me.opzCheContiene.Name = "opzCheContiene"
        Me.opzCheContiene.Size = New System.Drawing.Size(100, 17)
        Me.opzCheContiene.TabIndex = 1
        Me.opzCheContiene.Text = "che contiene..."
        Me.opzCheContiene.UseVisualStyleBackColor = True
        '
        'opzCheIniziaPer
        '
        Me.opzCheIniziaPer.AutoSize = True
        Me.opzCheIniziaPer.Checked = True
        Me.opzCheIniziaPer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheIniziaPer.Location = New System.Drawing.Point(15, 3)
        Me.opzCheIniziaPer.Name = "opzCheIniziaPer"
        Me.opzCheIniziaPer.Size = New System.Drawing.Size(102, 17)
        Me.opzCheIniziaPer.TabIndex = 0
        Me.opzCheIniziaPer.TabStop = True
        Me.opzCheIniziaPer.Text = "che inizia per..."
        Me.opzCheIniziaPer.UseVisualStyleBackColor = True
        '
        'lblInfoLimiteRecord
        '
        Me.lblInfoLimiteRecord.AutoSize = True
        Me.lblInfoLimiteRecord.Location = New System.Drawing.Point(6, 53)
        Me.lblInfoLimiteRecord.Name = "lblInfoLimiteRecord"
        Me.lblInfoLimiteRecord.Size = New System.Drawing.Size(212, 13)
        Me.lblInfoLimiteRecord.TabIndex = 9
        Me.lblInfoLimiteRecord.Text = "Visualizzati solo i primi articoli associati."
        Me.lblInfoLimiteRecord.Visible = False
        '
        'btnMostraTuttiArticoli
        '
        Me.btnMostraTuttiArticoli.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMostraTuttiArticoli.BackColor = System.Drawing.Color.GhostWhite
        Me.btnMostraTuttiArticoli.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMostraTuttiArticoli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMostraTuttiArticoli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMostraTuttiArticoli.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMostraTuttiArticoli.ForeColor = System.Drawing.Color.Black
        Me.btnMostraTuttiArticoli.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMostraTuttiArticoli.Location = New System.Drawing.Point(800, 6)
        Me.btnMostraTuttiArticoli.Name = "btnMostraTuttiArticoli"
        Me.btnMostraTuttiArticoli.Size = New System.Drawing.Size(75, 40)
        Me.btnMostraTuttiArticoli.TabIndex = 8
        Me.btnMostraTuttiArticoli.Text = "Mostra Tutti"
        Me.btnMostraTuttiArticoli.UseVisualStyleBackColor = False
        Me.btnMostraTuttiArticoli.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(154, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Barcode"
        '
        'txtBarcodeSearch
        '
        Me.txtBarcodeSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBarcodeSearch.Location = New System.Drawing.Point(155, 25)
        Me.txtBarcodeSearch.Name = "txtBarcodeSearch"
        Me.txtBarcodeSearch.Size = New System.Drawing.Size(191, 22)
        Me.txtBarcodeSearch.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Cod. Articolo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(353, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Descrizione"
        '
        'txtDescrizioneSearch
        '
        Me.txtDescrizioneSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescrizioneSearch.Location = New System.Drawing.Point(352, 25)
        Me.txtDescrizioneSearch.Name = "txtDescrizioneSearch"
        Me.txtDescrizioneSearch.Size = New System.Drawing.Size(442, 22)
        Me.txtDescrizioneSearch.TabIndex = 2
        '
        'txtCodArtSearch
        '
        Me.txtCodArtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodArtSearch.Location = New System.Drawing.Point(7, 25)
        Me.txtCodArtSearch.Name = "txtCodArtSearch"
        Me.txtCodArtSearch.Size = New System.Drawing.Size(142, 22)
        Me.txtCodArtSearch.TabIndex = 0
        '
        'SkArticoliInVisione
        '
        Me.SkArticoliInVisione.BackColor = System.Drawing.Color.GhostWhite
        Me.SkArticoliInVisione.Controls.Add(Me.dgArtInVIsione)
        Me.SkArticoliInVisione.Location = New System.Drawing.Point(4, 22)
        Me.SkArticoliInVisione.Name = "SkArticoliInVisione"
        Me.SkArticoliInVisione.Padding = New System.Windows.Forms.Padding(3)
        Me.SkArticoliInVisione.Size = New System.Drawing.Size(881, 373)
        Me.SkArticoliInVisione.TabIndex = 1
        Me.SkArticoliInVisione.Text = "ARTICOLI SERIALI IN VISIONE"
        '
        'dgArtInVIsione
        '
        Me.dgArtInVIsione.AllowUserToAddRows = False
        Me.dgArtInVIsione.AllowUserToDeleteRows = False
        Me.dgArtInVIsione.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle45.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle45.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle45.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle45.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle45.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle45.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgArtInVIsione.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle45
        Me.dgArtInVIsione.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArtInVIsione.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDMovArticoli, Me.ColDaFatturare, Me.colIDArticolo, Me.CodiceArticolo, Me.ColDescrizione, Me._SerialeLotto, Me.ColScadenza, Me.DataOperazione, Me._Causale, Me.colDataProduzioneLotto, Me.InVIsione, Me.colIDMagazzino, Me.IDTipologiaArticolo, Me.Scaricato, Me.ColPrezzoUnitario, Me.ColIDAliqIva, Me.ColPrzUnitarioIvato, Me.ColAliquotaIva, Me.ColIdFornitoreRiferimento, Me.colNomeFornitoreRiferimento, Me._ColOperazioneArtInVisione})
        Me.dgArtInVIsione.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgArtInVIsione.Location = New System.Drawing.Point(3, 3)
        Me.dgArtInVIsione.MultiSelect = False
        Me.dgArtInVIsione.Name = "dgArtInVIsione"
        Me.dgArtInVIsione.ReadOnly = True
        Me.dgArtInVIsione.RowHeadersWidth = 51
        Me.dgArtInVIsione.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgArtInVIsione.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgArtInVIsione.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgArtInVIsione.Size = New System.Drawing.Size(875, 367)
        Me.dgArtInVIsione.TabIndex = 0
        '
        'IDMovArticoli
        '
        Me.IDMovArticoli.DataPropertyName = "IDMovArticoli"
        Me.IDMovArticoli.HeaderText = "IDMovArticoli"
        Me.IDMovArticoli.MinimumWidth = 6
        Me.IDMovArticoli.Name = "IDMovArticoli"
        Me.IDMovArticoli.ReadOnly = True
        Me.IDMovArticoli.Visible = False
        Me.IDMovArticoli.Width = 125
        '
        'ColDaFatturare
        '
        Me.ColDaFatturare.HeaderText = "Da Fatturare"
        Me.ColDaFatturare.MinimumWidth = 60
        Me.ColDaFatturare.Name = "ColDaFatturare"
        Me.ColDaFatturare.ReadOnly = True
        Me.ColDaFatturare.Width = 60
        '
        'colIDArticolo
        '
        Me.colIDArticolo.DataPropertyName = "IDArticolo"
        Me.colIDArticolo.HeaderText = "IDArticolo"
        Me.colIDArticolo.MinimumWidth = 6
        Me.colIDArticolo.Name = "colIDArticolo"
        Me.colIDArticolo.ReadOnly = True
        Me.colIDArticolo.Visible = False
        Me.colIDArticolo.Width = 125
        '
        'CodiceArticolo
        '
        Me.CodiceArticolo.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticolo.HeaderText = "Cod. Articolo"
        Me.CodiceArticolo.MinimumWidth = 6
        Me.CodiceArticolo.Name = "CodiceArticolo"
        Me.CodiceArticolo.ReadOnly = True
        Me.CodiceArticolo.Width = 125
        '
        'ColDescrizione
        '
        Me.ColDescrizione.DataPropertyName = "Descrizione"
        Me.ColDescrizione.HeaderText = "Descrizione"
        Me.ColDescrizione.MinimumWidth = 6
        Me.ColDescrizione.Name = "ColDescrizione"
        Me.ColDescrizione.ReadOnly = True
        Me.ColDescrizione.Width = 150
        '
        '_SerialeLotto
        '
        Me._SerialeLotto.DataPropertyName = "SerialeLotto"
        DataGridViewCellStyle46.ForeColor = System.Drawing.Color.DarkRed
        Me._SerialeLotto.DefaultCellStyle = DataGridViewCellStyle46
        Me._SerialeLotto.HeaderText = "SerialeLotto"
        Me._SerialeLotto.MinimumWidth = 6
        Me._SerialeLotto.Name = "_SerialeLotto"
        Me._SerialeLotto.ReadOnly = True
        Me._SerialeLotto.Width = 125
        '
        'ColScadenza
        '
        Me.ColScadenza.DataPropertyName = "Scadenza"
        Me.ColScadenza.HeaderText = "Scadenza"
        Me.ColScadenza.MinimumWidth = 6
        Me.ColScadenza.Name = "ColScadenza"
        Me.ColScadenza.ReadOnly = True
        Me.ColScadenza.Width = 125
        '
        'DataOperazione
        '
        Me.DataOperazione.DataPropertyName = "DataOperazione"
        Me.DataOperazione.HeaderText = "Data"
        Me.DataOperazione.MinimumWidth = 6
        Me.DataOperazione.Name = "DataOperazione"
        Me.DataOperazione.ReadOnly = True
        Me.DataOperazione.Width = 80
        '
        '_Causale
        '
        Me._Causale.DataPropertyName = "Causale"
        Me._Causale.HeaderText = "Causale"
        Me._Causale.MinimumWidth = 6
        Me._Causale.Name = "_Causale"
        Me._Causale.ReadOnly = True
        Me._Causale.Width = 150
        '
        'colDataProduzioneLotto
        '
        Me.colDataProduzioneLotto.DataPropertyName = "DataProduzioneLotto"
        Me.colDataProduzioneLotto.HeaderText = "Data Prod. Lotto"
        Me.colDataProduzioneLotto.MinimumWidth = 6
        Me.colDataProduzioneLotto.Name = "colDataProduzioneLotto"
        Me.colDataProduzioneLotto.ReadOnly = True
        Me.colDataProduzioneLotto.Visible = False
        Me.colDataProduzioneLotto.Width = 125
        '
        'InVIsione
        '
        Me.InVIsione.DataPropertyName = "InVIsione"
        Me.InVIsione.HeaderText = "In Visione"
        Me.InVIsione.MinimumWidth = 6
        Me.InVIsione.Name = "InVIsione"
        Me.InVIsione.ReadOnly = True
        Me.InVIsione.Visible = False
        Me.InVIsione.Width = 125
        '
        'colIDMagazzino
        '
        Me.colIDMagazzino.DataPropertyName = "IDMagazzino"
        Me.colIDMagazzino.HeaderText = "IDMagazzino"
        Me.colIDMagazzino.MinimumWidth = 6
        Me.colIDMagazzino.Name = "colIDMagazzino"
        Me.colIDMagazzino.ReadOnly = True
        Me.colIDMagazzino.Visible = False
        Me.colIDMagazzino.Width = 125
        '
        'IDTipologiaArticolo
        '
        Me.IDTipologiaArticolo.DataPropertyName = "IDTipologiaArticolo"
        Me.IDTipologiaArticolo.HeaderText = "IDTipologiaArticolo"
        Me.IDTipologiaArticolo.MinimumWidth = 6
        Me.IDTipologiaArticolo.Name = "IDTipologiaArticolo"
        Me.IDTipologiaArticolo.ReadOnly = True
        Me.IDTipologiaArticolo.Visible = False
        Me.IDTipologiaArticolo.Width = 125
        '
        'Scaricato
        '
        Me.Scaricato.DataPropertyName = "Scaricato"
        Me.Scaricato.HeaderText = "Scaricato"
        Me.Scaricato.MinimumWidth = 6
        Me.Scaricato.Name = "Scaricato"
        Me.Scaricato.ReadOnly = True
        Me.Scaricato.Visible = False
        Me.Scaricato.Width = 125
        '
        'ColPrezzoUnitario
        '
        Me.ColPrezzoUnitario.DataPropertyName = "PrezzoUnitario"
        Me.ColPrezzoUnitario.HeaderText = "Prezzo Unit"
        Me.ColPrezzoUnitario.MinimumWidth = 6
        Me.ColPrezzoUnitario.Name = "ColPrezzoUnitario"
        Me.ColPrezzoUnitario.ReadOnly = True
        Me.ColPrezzoUnitario.Width = 125
        '
        'ColIDAliqIva
        '
        Me.ColIDAliqIva.DataPropertyName = "IDAliqIva"
        Me.ColIDAliqIva.HeaderText = "IDAliqIva"
        Me.ColIDAliqIva.MinimumWidth = 6
        Me.ColIDAliqIva.Name = "ColIDAliqIva"
        Me.ColIDAliqIva.ReadOnly = True
        Me.ColIDAliqIva.Visible = False
        Me.ColIDAliqIva.Width = 125
        '
        'ColPrzUnitarioIvato
        '
        Me.ColPrzUnitarioIvato.DataPropertyName = "PrzUnitarioIvato"
        Me.ColPrzUnitarioIvato.HeaderText = "Prz. Unit. Ivato"
        Me.ColPrzUnitarioIvato.MinimumWidth = 6
        Me.ColPrzUnitarioIvato.Name = "ColPrzUnitarioIvato"
        Me.ColPrzUnitarioIvato.ReadOnly = True
        Me.ColPrzUnitarioIvato.Width = 125
        '
        'ColAliquotaIva
        '
        Me.ColAliquotaIva.DataPropertyName = "AliqIva"
        Me.ColAliquotaIva.HeaderText = "Aliquota Iva"
        Me.ColAliquotaIva.MinimumWidth = 6
        Me.ColAliquotaIva.Name = "ColAliquotaIva"
        Me.ColAliquotaIva.ReadOnly = True
        Me.ColAliquotaIva.Visible = False
        Me.ColAliquotaIva.Width = 125
        '
        'ColIdFornitoreRiferimento
        '
        Me.ColIdFornitoreRiferimento.DataPropertyName = "IdFornitoreRiferimento"
        Me.ColIdFornitoreRiferimento.HeaderText = "ID Fornitore Rif."
        Me.ColIdFornitoreRiferimento.MinimumWidth = 6
        Me.ColIdFornitoreRiferimento.Name = "ColIdFornitoreRiferimento"
        Me.ColIdFornitoreRiferimento.ReadOnly = True
        Me.ColIdFornitoreRiferimento.Visible = False
        Me.ColIdFornitoreRiferimento.Width = 125
        '
        'colNomeFornitoreRiferimento
        '
        Me.colNomeFornitoreRiferimento.DataPropertyName = "NomeFornitoreRiferimento"
        Me.colNomeFornitoreRiferimento.HeaderText = "Fornitore di Riferim."
        Me.colNomeFornitoreRiferimento.MinimumWidth = 6
        Me.colNomeFornitoreRiferimento.Name = "colNomeFornitoreRiferimento"
        Me.colNomeFornitoreRiferimento.ReadOnly = True
        Me.colNomeFornitoreRiferimento.Visible = False
        Me.colNomeFornitoreRiferimento.Width = 125
        '
        '_ColOperazioneArtInVisione
        '
        Me._ColOperazioneArtInVisione.DataPropertyName = "OperazioneArtInVisione"
        Me._ColOperazioneArtInVisione.HeaderText = "OperazioneArtInVisione"
        Me._ColOperazioneArtInVisione.MinimumWidth = 6
        Me._ColOperazioneArtInVisione.Name = "_ColOperazioneArtInVisione"
        Me._ColOperazioneArtInVisione.ReadOnly = True
        Me._ColOperazioneArtInVisione.Visible = False
        Me._ColOperazioneArtInVisione.Width = 125
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 125
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "CodArticoloASS"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cod. Art."
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "UM"
        Me.DataGridViewTextBoxColumn6.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "IDcategorie"
        Me.DataGridViewTextBoxColumn7.HeaderText = "IDcategorie"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "IDCodiceIVA"
        Me.DataGridViewTextBoxColumn8.HeaderText = "IDCodiceIVA"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Prezzo"
        DataGridViewCellStyle47.Format = "N2"
        DataGridViewCellStyle47.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn9.HeaderText = "Prezzo"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 70
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Sconto1ASS"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Sc.1"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Sconto2ASS"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Sc.2"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 50
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Sconto3ASS"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Sc.3"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 50
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "PrezzoScontatoASS"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Prezzo Scontato"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 70
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "IDMagazzino"
        Me.DataGridViewTextBoxColumn14.HeaderText = "IDMagazzino"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 125
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "IDMovArticoli"
        Me.DataGridViewTextBoxColumn15.HeaderText = "IDMovArticoli"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 125
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn16.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 125
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "CodiceArticolo"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Cod. Articolo"
        Me.DataGridViewTextBoxColumn17.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 125
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 150
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "SerialeLotto"
        DataGridViewCellStyle48.ForeColor = System.Drawing.Color.DarkRed
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn19.HeaderText = "SerialeLotto"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 125
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Scadenza"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Scadenza"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 125
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "DataOperazione"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Causale"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Causale"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Width = 150
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "DataProduzioneLotto"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Data Prod. Lotto"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 125
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "InVIsione"
        Me.DataGridViewTextBoxColumn24.HeaderText = "In Visione"
        Me.DataGridViewTextBoxColumn24.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 125
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "IDMagazzino"
        Me.DataGridViewTextBoxColumn25.HeaderText = "IDMagazzino"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 125
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "IDTipologiaArticolo"
        Me.DataGridViewTextBoxColumn26.HeaderText = "IDTipologiaArticolo"
        Me.DataGridViewTextBoxColumn26.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 125
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Scaricato"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Scaricato"
        Me.DataGridViewTextBoxColumn27.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 125
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "PrezzoUnitario"
        Me.DataGridViewTextBoxColumn28.HeaderText = "Prezzo Unit"
        Me.DataGridViewTextBoxColumn28.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Width = 125
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "IDAliqIva"
        Me.DataGridViewTextBoxColumn29.HeaderText = "IDAliqIva"
        Me.DataGridViewTextBoxColumn29.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 125
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "PrzUnitarioIvato"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Prz. Unit. Ivato"
        Me.DataGridViewTextBoxColumn30.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Width = 125
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "AliqIva"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Aliquota Iva"
        Me.DataGridViewTextBoxColumn31.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 125
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "IdFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn32.HeaderText = "ID Fornitore Rif."
        Me.DataGridViewTextBoxColumn32.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 125
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "NomeFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn33.HeaderText = "Fornitore di Riferim."
        Me.DataGridViewTextBoxColumn33.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Visible = False
        Me.DataGridViewTextBoxColumn33.Width = 125
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "OperazioneArtInVisione"
        Me.DataGridViewTextBoxColumn34.HeaderText = "OperazioneArtInVisione"
        Me.DataGridViewTextBoxColumn34.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn34.Width = 125
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lblSuggerimentoTasti)
        Me.Panel1.Controls.Add(Me.panMagazzinoEQTa)
        Me.Panel1.Controls.Add(Me.lblQta)
        Me.Panel1.Controls.Add(Me.btnAnnulla)
        Me.Panel1.Controls.Add(Me.btnInserisci)
        Me.Panel1.Controls.Add(Me.txtQta)
        Me.Panel1.Location = New System.Drawing.Point(5, 478)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(889, 55)
        Me.Panel1.TabIndex = 2
        '
        'lblSuggerimentoTasti
        '
        Me.lblSuggerimentoTasti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSuggerimentoTasti.BackColor = System.Drawing.Color.Transparent
        Me.lblSuggerimentoTasti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuggerimentoTasti.ForeColor = System.Drawing.Color.White
        Me.lblSuggerimentoTasti.Location = New System.Drawing.Point(8, 5)
        Me.lblSuggerimentoTasti.Name = "lblSuggerimentoTasti"
        Me.lblSuggerimentoTasti.Size = New System.Drawing.Size(188, 44)
        Me.lblSuggerimentoTasti.TabIndex = 763
        Me.lblSuggerimentoTasti.Text = "-------------------"
        Me.lblSuggerimentoTasti.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnAnnulla.Location = New System.Drawing.Point(771, 9)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 3
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnInserisci
        '
        Me.btnInserisci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInserisci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInserisci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInserisci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInserisci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInserisci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInserisci.ForeColor = System.Drawing.Color.Black
        Me.btnInserisci.Image = My.Resources.Resources.w10_add_32px
        Me.btnInserisci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInserisci.Location = New System.Drawing.Point(661, 9)
        Me.btnInserisci.Name = "btnInserisci"
        Me.btnInserisci.Size = New System.Drawing.Size(110, 40)
        Me.btnInserisci.TabIndex = 2
        Me.btnInserisci.Text = "Inserisci"
        Me.btnInserisci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInserisci.UseVisualStyleBackColor = False
        '
        'Panel19
        '
        Me.Panel19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel19.BackColor = System.Drawing.SystemColors.Info
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.lblFiltroDataUltimoPrezzo)
        Me.Panel19.Controls.Add(Me.dtpFiltroDataUltimoPrezzoDa)
        Me.Panel19.Controls.Add(Me.chkUsaFiltroDataUltimoPrezzo)
        Me.Panel19.Controls.Add(Me.opzPrzEScAssociati)
        Me.Panel19.Controls.Add(Me.opzPrzListinoEScNominativo)
        Me.Panel19.Controls.Add(Me.opzUltimoPrezzoCliente)
        Me.Panel19.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel19.Location = New System.Drawing.Point(5, 415)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(889, 60)
        Me.Panel19.TabIndex = 1
        '
        'lblFiltroDataUltimoPrezzo
        '
        Me.lblFiltroDataUltimoPrezzo.AutoSize = True
        Me.lblFiltroDataUltimoPrezzo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFiltroDataUltimoPrezzo.Location = New System.Drawing.Point(318, 36)
        Me.lblFiltroDataUltimoPrezzo.Name = "lblFiltroDataUltimoPrezzo"
        Me.lblFiltroDataUltimoPrezzo.Size = New System.Drawing.Size(288, 13)
        Me.lblFiltroDataUltimoPrezzo.TabIndex = 642
        Me.lblFiltroDataUltimoPrezzo.Text = "Solo per l'opzione ultimo prezzo cliente; disattivato di default"
        '
        'dtpFiltroDataUltimoPrezzoDa
        '
        Me.dtpFiltroDataUltimoPrezzoDa.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFiltroDataUltimoPrezzoDa.Location = New System.Drawing.Point(205, 31)
        Me.dtpFiltroDataUltimoPrezzoDa.Name = "dtpFiltroDataUltimoPrezzoDa"
        Me.dtpFiltroDataUltimoPrezzoDa.Size = New System.Drawing.Size(105, 22)
        Me.dtpFiltroDataUltimoPrezzoDa.TabIndex = 4
        '
        'chkUsaFiltroDataUltimoPrezzo
        '
        Me.chkUsaFiltroDataUltimoPrezzo.AutoSize = True
        Me.chkUsaFiltroDataUltimoPrezzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkUsaFiltroDataUltimoPrezzo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUsaFiltroDataUltimoPrezzo.Location = New System.Drawing.Point(6, 33)
        Me.chkUsaFiltroDataUltimoPrezzo.Name = "chkUsaFiltroDataUltimoPrezzo"
        Me.chkUsaFiltroDataUltimoPrezzo.Size = New System.Drawing.Size(181, 19)
        Me.chkUsaFiltroDataUltimoPrezzo.TabIndex = 3
        Me.chkUsaFiltroDataUltimoPrezzo.Text = "Limita ultimo prezzo da data"
        Me.chkUsaFiltroDataUltimoPrezzo.UseVisualStyleBackColor = True
        '
        'opzPrzEScAssociati
        '
        Me.opzPrzEScAssociati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzPrzEScAssociati.AutoSize = True
        Me.opzPrzEScAssociati.Checked = True
        Me.opzPrzEScAssociati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPrzEScAssociati.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzPrzEScAssociati.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzPrzEScAssociati.Location = New System.Drawing.Point(6, 5)
        Me.opzPrzEScAssociati.Name = "opzPrzEScAssociati"
        Me.opzPrzEScAssociati.Size = New System.Drawing.Size(211, 19)
        Me.opzPrzEScAssociati.TabIndex = 0
        Me.opzPrzEScAssociati.TabStop = True
        Me.opzPrzEScAssociati.Text = "Prezzo e sconti associati al cliente"
        Me.opzPrzEScAssociati.UseVisualStyleBackColor = True
        '
        'opzPrzListinoEScNominativo
        '
        Me.opzPrzListinoEScNominativo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzPrzListinoEScNominativo.AutoSize = True
        Me.opzPrzListinoEScNominativo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPrzListinoEScNominativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzPrzListinoEScNominativo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzPrzListinoEScNominativo.Location = New System.Drawing.Point(221, 5)
        Me.opzPrzListinoEScNominativo.Name = "opzPrzListinoEScNominativo"
        Me.opzPrzListinoEScNominativo.Size = New System.Drawing.Size(259, 19)
        Me.opzPrzListinoEScNominativo.TabIndex = 1
        Me.opzPrzListinoEScNominativo.TabStop = True
        Me.opzPrzListinoEScNominativo.Text = "Prezzo di listino e sconti associati al cliente"
        Me.opzPrzListinoEScNominativo.UseVisualStyleBackColor = True
        '
        'opzUltimoPrezzoCliente
        '
        Me.opzUltimoPrezzoCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzUltimoPrezzoCliente.AutoSize = True
        Me.opzUltimoPrezzoCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUltimoPrezzoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzUltimoPrezzoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzUltimoPrezzoCliente.Location = New System.Drawing.Point(498, 5)
        Me.opzUltimoPrezzoCliente.Name = "opzUltimoPrezzoCliente"
        Me.opzUltimoPrezzoCliente.Size = New System.Drawing.Size(313, 19)
        Me.opzUltimoPrezzoCliente.TabIndex = 2
        Me.opzUltimoPrezzoCliente.TabStop = True
        Me.opzUltimoPrezzoCliente.Text = "Prezzo e sconti applicati nell'ultima fattura del cliente"
        Me.opzUltimoPrezzoCliente.UseVisualStyleBackColor = True
        '
        'ElencoArtPerCLiente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(898, 536)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabPageArticoli)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElencoArtPerCLiente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Articoli con prezzi associati al Cliente"
        CType(Me.dgArtAssociati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panMagazzinoEQTa.ResumeLayout(False)
        Me.panMagazzinoEQTa.PerformLayout()
        Me.TabPageArticoli.ResumeLayout(False)
        Me.SkArticoliCliente.ResumeLayout(False)
        Me.SkArticoliCliente.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.SkArticoliInVisione.ResumeLayout(False)
        CType(Me.dgArtInVIsione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
