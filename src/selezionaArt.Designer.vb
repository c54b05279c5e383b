Partial Class selezionaArt
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(selezionaArt))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgArticolo = New System.Windows.Forms.DataGridView()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._seleziona = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colDataUltimoCarico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArtSostituito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDcategorie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Qtà = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._PrzImp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._PrzIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Sc1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Sc2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Sc3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCodiceIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoFornitoreIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoListino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoListinoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostoMedio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtàDisponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtàImpegnata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qtaminima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_QtàOrdinata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.selezionato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UltimoFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dettagli = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.lblTotArticoli = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lnkSeleziona = New System.Windows.Forms.LinkLabel()
        Me.lblVisTuttiRecord = New System.Windows.Forms.Label()
        Me.dtePrimoCarico = New System.Windows.Forms.DateTimePicker()
        Me.btnSeleziona = New System.Windows.Forms.Button()
        Me.chkChiudiDopoInserimento = New System.Windows.Forms.CheckBox()
        Me.lnkDimCarattere = New System.Windows.Forms.LinkLabel()
        Me.LinkColonne = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblNumArtFiltrati = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.MnuUltimoFocus = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ImpostaComeUltimoFocusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncollaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.lblDescr = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtIDCategoria = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.opzCombinaFiltri = New System.Windows.Forms.CheckBox()
        Me.lblInsArticoloInOrdine = New System.Windows.Forms.LinkLabel()
        Me.cbsottoscorta = New System.Windows.Forms.CheckBox()
        Me.txtCodArticoloSost = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbTipologiaArticolo = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LinkAnnulla = New System.Windows.Forms.LinkLabel()
        Me.opzCheInizianoPer = New System.Windows.Forms.RadioButton()
        Me.opzCheContengono = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkFiltraInTempoReale = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.cmbMarca = New System.Windows.Forms.ComboBox()
        Me.cmbFornitore = New System.Windows.Forms.ComboBox()
        Me.opzUgualeACodArt = New System.Windows.Forms.RadioButton()
        Me.chkInsManualeValori = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbkPulisciCaselleDopoInserimento = New System.Windows.Forms.CheckBox()
        Me.chkSoloDisponibili = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtQtaDaCar = New System.Windows.Forms.TextBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanPulsanti = New System.Windows.Forms.Panel()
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
        Me.lblInvioPerRicercaDescr = New System.Windows.Forms.Label()
        Me.lblInvioPerRicercaCodArt = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.dgArticolo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnuUltimoFocus.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanPulsanti.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.dgArticolo)
        Me.Panel1.Location = New System.Drawing.Point(3, 178)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(982, 271)
        Me.Panel1.TabIndex = 4
        '
        'dgArticolo
        '
        Me.dgArticolo.AllowDrop = True
        Me.dgArticolo.AllowUserToAddRows = False
        Me.dgArticolo.AllowUserToDeleteRows = False
        Me.dgArticolo.AllowUserToOrderColumns = True
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgArticolo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle18
        Me.dgArticolo.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgArticolo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dgArticolo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArticolo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDArticolo, Me._seleziona, Me.colDataUltimoCarico, Me.CodiceArticolo, Me.CodiceArtSostituito, Me.barcode, Me.IDcategorie, Me.Descrizione, Me._Qtà, Me._PrzImp, Me._PrzIvato, Me._Sc1, Me._Sc2, Me._Sc3, Me.UM, Me.IDCodiceIva, Me.PrezzoFornitore, Me.PrezzoFornitoreIvato, Me.PrezzoListino, Me.PrezzoListinoIvato, Me.CostoMedio, Me.QtàDisponibile, Me.QtàImpegnata, Me.qtaminima, Me.col_QtàOrdinata, Me.selezionato, Me.UltimoFornitore, Me.Dettagli})
        Me.dgArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgArticolo.DefaultCellStyle = DataGridViewCellStyle20
        Me.dgArticolo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgArticolo.Location = New System.Drawing.Point(0, 0)
        Me.dgArticolo.MultiSelect = False
        Me.dgArticolo.Name = "dgArticolo"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgArticolo.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgArticolo.RowHeadersWidth = 25
        Me.dgArticolo.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dgArticolo.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgArticolo.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgArticolo.RowTemplate.Height = 25
        Me.dgArticolo.Size = New System.Drawing.Size(980, 269)
        Me.dgArticolo.TabIndex = 2
        '
        'IDArticolo
        '
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.Frozen = True
        Me.IDArticolo.HeaderText = "IDArticolo"
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.Visible = False
        Me.IDArticolo.Width = 70
        '
        '_seleziona
        '
        Me._seleziona.DataPropertyName = "_seleziona"
        Me._seleziona.HeaderText = ""
        Me._seleziona.MinimumWidth = 20
        Me._seleziona.Name = "_seleziona"
        Me._seleziona.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me._seleziona.Width = 30
        '
        'colDataUltimoCarico
        '
        Me.colDataUltimoCarico.DataPropertyName = "DataUltimoCarico"
        DataGridViewCellStyle13.Format = "d"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.colDataUltimoCarico.DefaultCellStyle = DataGridViewCellStyle13
        Me.colDataUltimoCarico.HeaderText = "Ultimo Carico"
        Me.colDataUltimoCarico.Name = "colDataUltimoCarico"
        Me.colDataUltimoCarico.ReadOnly = True
        Me.colDataUltimoCarico.Width = 80
        '
        'CodiceArticolo
        '
        Me.CodiceArticolo.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticolo.HeaderText = "Cod.Articolo"
        Me.CodiceArticolo.Name = "CodiceArticolo"
        Me.CodiceArticolo.ReadOnly = True
        Me.CodiceArticolo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CodiceArticolo.Width = 110
        '
        'CodiceArtSostituito
        '
        Me.CodiceArtSostituito.DataPropertyName = "CodiceArtSostituito"
        Me.CodiceArtSostituito.HeaderText = "Cod.Art Sostituito"
        Me.CodiceArtSostituito.Name = "CodiceArtSostituito"
        Me.CodiceArtSostituito.Visible = False
        Me.CodiceArtSostituito.Width = 80
        '
        'barcode
        '
        Me.barcode.DataPropertyName = "barcode"
        Me.barcode.HeaderText = "Barcode"
        Me.barcode.Name = "barcode"
        Me.barcode.ReadOnly = True
        '
        'IDcategorie
        '
        Me.IDcategorie.DataPropertyName = "IDcategorie"
        Me.IDcategorie.HeaderText = "IDcategorie"
        Me.IDcategorie.Name = "IDcategorie"
        Me.IDcategorie.ReadOnly = True
        Me.IDcategorie.Visible = False
        '
        'Descrizione
        '
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.MinimumWidth = 100
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        Me.Descrizione.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Descrizione.Width = 300
        '
        '_Qtà
        '
        Me._Qtà.DataPropertyName = "_Qtà"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle14.Format = "N2"
        Me._Qtà.DefaultCellStyle = DataGridViewCellStyle14
        Me._Qtà.HeaderText = "Ins. Qtà"
        Me._Qtà.Name = "_Qtà"
        Me._Qtà.Visible = False
        Me._Qtà.Width = 60
        '
        '_PrzImp
        '
        Me._PrzImp.DataPropertyName = "_PrzImp"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PrzImp.DefaultCellStyle = DataGridViewCellStyle15
        Me._PrzImp.HeaderText = "Ins. Prz. Unit."
        Me._PrzImp.Name = "_PrzImp"
        Me._PrzImp.Visible = False
        Me._PrzImp.Width = 80
        '
        '_PrzIvato
        '
        Me._PrzIvato.DataPropertyName = "_PrzIvato"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PrzIvato.DefaultCellStyle = DataGridViewCellStyle26
        Me._PrzIvato.HeaderText = "Ins. Prz. Ivato"
        Me._PrzIvato.Name = "_PrzIvato"
        Me._PrzIvato.Visible = False
        Me._PrzIvato.Width = 80
        '
        '_Sc1
        '
        Me._Sc1.DataPropertyName = "_Sc1"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Sc1.DefaultCellStyle = DataGridViewCellStyle28
        Me._Sc1.HeaderText = "Ins. Sc1%"
        Me._Sc1.Name = "_Sc1"
        Me._Sc1.Visible = False
        Me._Sc1.Width = 60
        '
        '_Sc2
        '
        Me._Sc2.DataPropertyName = "_Sc2"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Sc2.DefaultCellStyle = DataGridViewCellStyle30
        Me._Sc2.HeaderText = "Ins. Sc2%"
        Me._Sc2.Name = "_Sc2"
        Me._Sc2.Visible = False
        Me._Sc2.Width = 60
        '
        '_Sc3
        '
        Me._Sc3.DataPropertyName = "_Sc3"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Sc3.DefaultCellStyle = DataGridViewCellStyle34
        Me._Sc3.HeaderText = "Ins. Sc3%"
        Me._Sc3.Name = "_Sc3"
        Me._Sc3.Visible = False
        Me._Sc3.Width = 60
        '
        'UM
        '
        Me.UM.DataPropertyName = "UM"
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.ReadOnly = True
        Me.UM.Visible = False
        '
        'IDCodiceIva
        '
        Me.IDCodiceIva.DataPropertyName = "IDCodiceIva"
        Me.IDCodiceIva.HeaderText = "IDCodiceIva"
        Me.IDCodiceIva.Name = "IDCodiceIva"
        Me.IDCodiceIva.Visible = False
        '
        'PrezzoFornitore
        '
        Me.PrezzoFornitore.DataPropertyName = "PrezzoFornitore"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.PrezzoFornitore.DefaultCellStyle = DataGridViewCellStyle3
        Me.PrezzoFornitore.HeaderText = "Prz. Acquisto (iva escl.)"
        Me.PrezzoFornitore.Name = "PrezzoFornitore"
        Me.PrezzoFornitore.ReadOnly = True
        Me.PrezzoFornitore.Width = 120
        '
        'PrezzoFornitoreIvato
        '
        Me.PrezzoFornitoreIvato.DataPropertyName = "PrezzoFornitoreIvato"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.PrezzoFornitoreIvato.DefaultCellStyle = DataGridViewCellStyle4
        Me.PrezzoFornitoreIvato.HeaderText = "Prz. Acquisto (Ivato)"
        Me.PrezzoFornitoreIvato.Name = "PrezzoFornitoreIvato"
        Me.PrezzoFornitoreIvato.ReadOnly = True
        Me.PrezzoFornitoreIvato.Width = 120
        '
        'PrezzoListino
        '
        Me.PrezzoListino.DataPropertyName = "PrezzoListino"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.PrezzoListino.DefaultCellStyle = DataGridViewCellStyle5
        Me.PrezzoListino.HeaderText = "PrezzoListino"
        Me.PrezzoListino.Name = "PrezzoListino"
        Me.PrezzoListino.ReadOnly = True
        Me.PrezzoListino.Width = 80
        '
        'PrezzoListinoIvato
        '
        Me.PrezzoListinoIvato.DataPropertyName = "PrezzoListinoIvato"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.PrezzoListinoIvato.DefaultCellStyle = DataGridViewCellStyle6
        Me.PrezzoListinoIvato.HeaderText = "PrezzoListinoIvato"
        Me.PrezzoListinoIvato.Name = "PrezzoListinoIvato"
        Me.PrezzoListinoIvato.ReadOnly = True
        '
        'CostoMedio
        '
        Me.CostoMedio.DataPropertyName = "CostoMedio"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.CostoMedio.DefaultCellStyle = DataGridViewCellStyle7
        Me.CostoMedio.HeaderText = "Costo Medio"
        Me.CostoMedio.Name = "CostoMedio"
        Me.CostoMedio.ReadOnly = True
        Me.CostoMedio.Visible = False
        '
        'QtàDisponibile
        '
        Me.QtàDisponibile.DataPropertyName = "QtàDisponibile"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.QtàDisponibile.DefaultCellStyle = DataGridViewCellStyle8
        Me.QtàDisponibile.HeaderText = "Quantità Disponibile"
        Me.QtàDisponibile.MinimumWidth = 30
        Me.QtàDisponibile.Name = "QtàDisponibile"
        Me.QtàDisponibile.ReadOnly = True
        Me.QtàDisponibile.Width = 80
        '
        'QtàImpegnata
        '
        Me.QtàImpegnata.DataPropertyName = "QtàImpegnata"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.NullValue = "0"
        Me.QtàImpegnata.DefaultCellStyle = DataGridViewCellStyle9
        Me.QtàImpegnata.HeaderText = "Quantità Impegnata"
        Me.QtàImpegnata.MinimumWidth = 30
        Me.QtàImpegnata.Name = "QtàImpegnata"
        Me.QtàImpegnata.Width = 70
        '
        'qtaminima
        '
        Me.qtaminima.DataPropertyName = "QtàMinima"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.qtaminima.DefaultCellStyle = DataGridViewCellStyle10
        Me.qtaminima.HeaderText = "Quantità Minima"
        Me.qtaminima.MinimumWidth = 30
        Me.qtaminima.Name = "qtaminima"
        Me.qtaminima.Width = 70
        '
        'col_QtàOrdinata
        '
        Me.col_QtàOrdinata.DataPropertyName = "QtàOrdinata"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col_QtàOrdinata.DefaultCellStyle = DataGridViewCellStyle11
        Me.col_QtàOrdinata.HeaderText = "Quantità in Arrivo"
        Me.col_QtàOrdinata.Name = "col_QtàOrdinata"
        Me.col_QtàOrdinata.ReadOnly = True
        Me.col_QtàOrdinata.Visible = False
        Me.col_QtàOrdinata.Width = 80
        '
        'selezionato
        '
        Me.selezionato.DataPropertyName = "selezionato"
        Me.selezionato.HeaderText = "selezionato"
        Me.selezionato.Name = "selezionato"
        Me.selezionato.Visible = False
        '
        'UltimoFornitore
        '
        Me.UltimoFornitore.DataPropertyName = "UltimoFornitore"
        Me.UltimoFornitore.HeaderText = "Ultimo Fornitore"
        Me.UltimoFornitore.Name = "UltimoFornitore"
        Me.UltimoFornitore.Width = 150
        '
        'Dettagli
        '
        Me.Dettagli.ActiveLinkColor = System.Drawing.Color.Blue
        Me.Dettagli.HeaderText = "Dettagli"
        Me.Dettagli.Name = "Dettagli"
        Me.Dettagli.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dettagli.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Dettagli.Text = "Dettagli"
        Me.Dettagli.ToolTipText = "Dettagli"
        Me.Dettagli.UseColumnTextForLinkValue = True
        Me.Dettagli.VisitedLinkColor = System.Drawing.Color.Blue
        Me.Dettagli.Width = 80
        '
        'lblTotArticoli
        '
        Me.lblTotArticoli.BackColor = System.Drawing.Color.White
        Me.lblTotArticoli.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotArticoli.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotArticoli.Location = New System.Drawing.Point(4, 21)
        Me.lblTotArticoli.Name = "lblTotArticoli"
        Me.lblTotArticoli.Size = New System.Drawing.Size(71, 19)
        Me.lblTotArticoli.TabIndex = 10
        Me.lblTotArticoli.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label29.Location = New System.Drawing.Point(4, 7)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 13)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = "N° Tot. Articoli"
        '
        'lnkSeleziona
        '
        Me.lnkSeleziona.AutoSize = True
        Me.lnkSeleziona.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lnkSeleziona.LinkColor = System.Drawing.Color.Navy
        Me.lnkSeleziona.Location = New System.Drawing.Point(793, 77)
        Me.lnkSeleziona.Name = "lnkSeleziona"
        Me.lnkSeleziona.Size = New System.Drawing.Size(103, 15)
        Me.lnkSeleziona.TabIndex = 593
        Me.lnkSeleziona.TabStop = True
        Me.lnkSeleziona.Text = "Seleziona Tutti"
        Me.lnkSeleziona.Visible = False
        '
        'lblVisTuttiRecord
        '
        Me.lblVisTuttiRecord.AutoSize = True
        Me.lblVisTuttiRecord.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblVisTuttiRecord.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblVisTuttiRecord.ForeColor = System.Drawing.Color.Navy
        Me.lblVisTuttiRecord.Location = New System.Drawing.Point(665, 62)
        Me.lblVisTuttiRecord.Name = "lblVisTuttiRecord"
        Me.lblVisTuttiRecord.Size = New System.Drawing.Size(74, 13)
        Me.lblVisTuttiRecord.TabIndex = 590
        Me.lblVisTuttiRecord.Text = "Cancella filtri"
        '
        'dtePrimoCarico
        '
        Me.dtePrimoCarico.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtePrimoCarico.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtePrimoCarico.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtePrimoCarico.Location = New System.Drawing.Point(921, 134)
        Me.dtePrimoCarico.Name = "dtePrimoCarico"
        Me.dtePrimoCarico.Size = New System.Drawing.Size(48, 24)
        Me.dtePrimoCarico.TabIndex = 449
        Me.dtePrimoCarico.Visible = False
        '
        'btnSeleziona
        '
        Me.btnSeleziona.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSeleziona.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSeleziona.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleziona.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleziona.ForeColor = System.Drawing.Color.Black
        Me.btnSeleziona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeleziona.Location = New System.Drawing.Point(921, 98)
        Me.btnSeleziona.Name = "btnSeleziona"
        Me.btnSeleziona.Size = New System.Drawing.Size(51, 34)
        Me.btnSeleziona.TabIndex = 498
        Me.btnSeleziona.Text = "OK"
        Me.btnSeleziona.UseVisualStyleBackColor = True
        Me.btnSeleziona.Visible = False
        '
        'chkChiudiDopoInserimento
        '
        Me.chkChiudiDopoInserimento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkChiudiDopoInserimento.AutoSize = True
        Me.chkChiudiDopoInserimento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkChiudiDopoInserimento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkChiudiDopoInserimento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.chkChiudiDopoInserimento.Location = New System.Drawing.Point(733, 28)
        Me.chkChiudiDopoInserimento.Name = "chkChiudiDopoInserimento"
        Me.chkChiudiDopoInserimento.Size = New System.Drawing.Size(192, 17)
        Me.chkChiudiDopoInserimento.TabIndex = 740
        Me.chkChiudiDopoInserimento.Text = "Chiudi elenco dopo inserimento"
        Me.chkChiudiDopoInserimento.UseVisualStyleBackColor = True
        '
        'lnkDimCarattere
        '
        Me.lnkDimCarattere.AutoSize = True
        Me.lnkDimCarattere.BackColor = System.Drawing.Color.Yellow
        Me.lnkDimCarattere.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkDimCarattere.LinkColor = System.Drawing.Color.Navy
        Me.lnkDimCarattere.Location = New System.Drawing.Point(567, 4)
        Me.lnkDimCarattere.Name = "lnkDimCarattere"
        Me.lnkDimCarattere.Size = New System.Drawing.Size(92, 13)
        Me.lnkDimCarattere.TabIndex = 735
        Me.lnkDimCarattere.TabStop = True
        Me.lnkDimCarattere.Text = "Impost. Caratteri"
        '
        'LinkColonne
        '
        Me.LinkColonne.AutoSize = True
        Me.LinkColonne.BackColor = System.Drawing.Color.Yellow
        Me.LinkColonne.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.LinkColonne.LinkColor = System.Drawing.Color.Navy
        Me.LinkColonne.Location = New System.Drawing.Point(567, 26)
        Me.LinkColonne.Name = "LinkColonne"
        Me.LinkColonne.Size = New System.Drawing.Size(130, 13)
        Me.LinkColonne.TabIndex = 734
        Me.LinkColonne.TabStop = True
        Me.LinkColonne.Text = "Visualizzazione colonne"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(88, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 13)
        Me.Label3.TabIndex = 591
        Me.Label3.Text = "N° Articoli Filtrati"
        '
        'lblNumArtFiltrati
        '
        Me.lblNumArtFiltrati.BackColor = System.Drawing.Color.White
        Me.lblNumArtFiltrati.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumArtFiltrati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNumArtFiltrati.Location = New System.Drawing.Point(88, 21)
        Me.lblNumArtFiltrati.Name = "lblNumArtFiltrati"
        Me.lblNumArtFiltrati.Size = New System.Drawing.Size(94, 19)
        Me.lblNumArtFiltrati.TabIndex = 592
        Me.lblNumArtFiltrati.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDescrizione
        '
        Me.txtDescrizione.ContextMenuStrip = Me.MnuUltimoFocus
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizione.Location = New System.Drawing.Point(355, 77)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(381, 22)
        Me.txtDescrizione.TabIndex = 4
        '
        'MnuUltimoFocus
        '
        Me.MnuUltimoFocus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImpostaComeUltimoFocusToolStripMenuItem, Me.CopiaToolStripMenuItem, Me.IncollaToolStripMenuItem})
        Me.MnuUltimoFocus.Name = "MnuUltimoFocus"
        Me.MnuUltimoFocus.Size = New System.Drawing.Size(221, 70)
        '
        'ImpostaComeUltimoFocusToolStripMenuItem
        '
        Me.ImpostaComeUltimoFocusToolStripMenuItem.BackColor = System.Drawing.SystemColors.Info
        Me.ImpostaComeUltimoFocusToolStripMenuItem.Image = Global.GalsaNor.My.Resources.Resources.text_cursor_24px
        Me.ImpostaComeUltimoFocusToolStripMenuItem.Name = "ImpostaComeUltimoFocusToolStripMenuItem"
        Me.ImpostaComeUltimoFocusToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ImpostaComeUltimoFocusToolStripMenuItem.Text = "Imposta come ultimo focus"
        '
        'CopiaToolStripMenuItem
        '
        Me.CopiaToolStripMenuItem.BackColor = System.Drawing.SystemColors.Info
        Me.CopiaToolStripMenuItem.Image = Global.GalsaNor.My.Resources.Resources.copy_24px
        Me.CopiaToolStripMenuItem.Name = "CopiaToolStripMenuItem"
        Me.CopiaToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.CopiaToolStripMenuItem.Text = "Copia"
        '
        'IncollaToolStripMenuItem
        '
        Me.IncollaToolStripMenuItem.BackColor = System.Drawing.SystemColors.Info
        Me.IncollaToolStripMenuItem.Image = Global.GalsaNor.My.Resources.Resources.paste_24px
        Me.IncollaToolStripMenuItem.Name = "IncollaToolStripMenuItem"
        Me.IncollaToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.IncollaToolStripMenuItem.Text = "Incolla"
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.ContextMenuStrip = Me.MnuUltimoFocus
        Me.txtCodArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodArticolo.Location = New System.Drawing.Point(131, 77)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(109, 22)
        Me.txtCodArticolo.TabIndex = 2
        '
        'lblDescr
        '
        Me.lblDescr.AutoSize = True
        Me.lblDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblDescr.Location = New System.Drawing.Point(355, 61)
        Me.lblDescr.Name = "lblDescr"
        Me.lblDescr.Size = New System.Drawing.Size(66, 13)
        Me.lblDescr.TabIndex = 4
        Me.lblDescr.Text = "Descrizione"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(131, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Cod. Articolo"
        '
        'txtBarcode
        '
        Me.txtBarcode.ContextMenuStrip = Me.MnuUltimoFocus
        Me.txtBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtBarcode.Location = New System.Drawing.Point(3, 77)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(125, 22)
        Me.txtBarcode.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label14.Location = New System.Drawing.Point(3, 61)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 13)
        Me.Label14.TabIndex = 576
        Me.Label14.Text = "Codice a Barre"
        '
        'cmbCategoria
        '
        Me.cmbCategoria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCategoria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCategoria.ContextMenuStrip = Me.MnuUltimoFocus
        Me.cmbCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCategoria.FormattingEnabled = True
        Me.cmbCategoria.Location = New System.Drawing.Point(3, 137)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(237, 21)
        Me.cmbCategoria.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(3, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 588
        Me.Label2.Text = "Categoria"
        '
        'txtIDCategoria
        '
        Me.txtIDCategoria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDCategoria.Location = New System.Drawing.Point(913, 62)
        Me.txtIDCategoria.Name = "txtIDCategoria"
        Me.txtIDCategoria.Size = New System.Drawing.Size(53, 22)
        Me.txtIDCategoria.TabIndex = 589
        Me.txtIDCategoria.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(243, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 596
        Me.Label4.Text = "Ultimo Fornitore"
        '
        'opzCombinaFiltri
        '
        Me.opzCombinaFiltri.AutoSize = True
        Me.opzCombinaFiltri.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCombinaFiltri.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCombinaFiltri.Location = New System.Drawing.Point(472, 57)
        Me.opzCombinaFiltri.Name = "opzCombinaFiltri"
        Me.opzCombinaFiltri.Size = New System.Drawing.Size(95, 17)
        Me.opzCombinaFiltri.TabIndex = 598
        Me.opzCombinaFiltri.Text = "CombinaFiltri"
        Me.opzCombinaFiltri.UseVisualStyleBackColor = True
        '
        'lblInsArticoloInOrdine
        '
        Me.lblInsArticoloInOrdine.AutoSize = True
        Me.lblInsArticoloInOrdine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblInsArticoloInOrdine.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblInsArticoloInOrdine.LinkColor = System.Drawing.Color.Navy
        Me.lblInsArticoloInOrdine.Location = New System.Drawing.Point(396, 16)
        Me.lblInsArticoloInOrdine.Name = "lblInsArticoloInOrdine"
        Me.lblInsArticoloInOrdine.Size = New System.Drawing.Size(147, 13)
        Me.lblInsArticoloInOrdine.TabIndex = 599
        Me.lblInsArticoloInOrdine.TabStop = True
        Me.lblInsArticoloInOrdine.Text = "Annota Articoli da ordinare"
        '
        'cbsottoscorta
        '
        Me.cbsottoscorta.AutoSize = True
        Me.cbsottoscorta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbsottoscorta.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cbsottoscorta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.cbsottoscorta.Location = New System.Drawing.Point(201, 5)
        Me.cbsottoscorta.Name = "cbsottoscorta"
        Me.cbsottoscorta.Size = New System.Drawing.Size(177, 17)
        Me.cbsottoscorta.TabIndex = 600
        Me.cbsottoscorta.Text = "Visualizza Articoli Sottoscorta"
        Me.cbsottoscorta.UseVisualStyleBackColor = True
        '
        'txtCodArticoloSost
        '
        Me.txtCodArticoloSost.ContextMenuStrip = Me.MnuUltimoFocus
        Me.txtCodArticoloSost.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodArticoloSost.Location = New System.Drawing.Point(243, 77)
        Me.txtCodArticoloSost.Name = "txtCodArticoloSost"
        Me.txtCodArticoloSost.Size = New System.Drawing.Size(109, 22)
        Me.txtCodArticoloSost.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(243, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 13)
        Me.Label6.TabIndex = 602
        Me.Label6.Text = "Cod. Articolo Sost."
        '
        'cmbTipologiaArticolo
        '
        Me.cmbTipologiaArticolo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbTipologiaArticolo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipologiaArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipologiaArticolo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipologiaArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbTipologiaArticolo.FormattingEnabled = True
        Me.cmbTipologiaArticolo.Items.AddRange(New Object() {"Articolo con Magazzino", "Articolo Assemblato", "Articolo Con Lotti/Scadenze", "Articolo con Numero Seriale", "Articolo Taglie e Colori", "Articolo/Servizio Senza Magazzino", "Visualizza Tutti"})
        Me.cmbTipologiaArticolo.Location = New System.Drawing.Point(350, 23)
        Me.cmbTipologiaArticolo.Name = "cmbTipologiaArticolo"
        Me.cmbTipologiaArticolo.Size = New System.Drawing.Size(257, 21)
        Me.cmbTipologiaArticolo.TabIndex = 736
        Me.cmbTipologiaArticolo.TabStop = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label28.Location = New System.Drawing.Point(351, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(86, 13)
        Me.Label28.TabIndex = 737
        Me.Label28.Text = "Tipo di Articolo"
        '
        'LinkAnnulla
        '
        Me.LinkAnnulla.AutoSize = True
        Me.LinkAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.LinkAnnulla.Location = New System.Drawing.Point(531, 8)
        Me.LinkAnnulla.Name = "LinkAnnulla"
        Me.LinkAnnulla.Size = New System.Drawing.Size(77, 13)
        Me.LinkAnnulla.TabIndex = 738
        Me.LinkAnnulla.TabStop = True
        Me.LinkAnnulla.Text = "Annulla Filtro"
        '
        'opzCheInizianoPer
        '
        Me.opzCheInizianoPer.AutoSize = True
        Me.opzCheInizianoPer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheInizianoPer.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheInizianoPer.Location = New System.Drawing.Point(136, 27)
        Me.opzCheInizianoPer.Name = "opzCheInizianoPer"
        Me.opzCheInizianoPer.Size = New System.Drawing.Size(116, 17)
        Me.opzCheInizianoPer.TabIndex = 586
        Me.opzCheInizianoPer.Text = "che iniziano per..."
        Me.opzCheInizianoPer.UseVisualStyleBackColor = True
        '
        'opzCheContengono
        '
        Me.opzCheContengono.AutoSize = True
        Me.opzCheContengono.Checked = True
        Me.opzCheContengono.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContengono.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheContengono.Location = New System.Drawing.Point(10, 27)
        Me.opzCheContengono.Name = "opzCheContengono"
        Me.opzCheContengono.Size = New System.Drawing.Size(119, 17)
        Me.opzCheContengono.TabIndex = 587
        Me.opzCheContengono.TabStop = True
        Me.opzCheContengono.Text = "che contengono..."
        Me.opzCheContengono.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.SystemColors.Info
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.lblInvioPerRicercaCodArt)
        Me.Panel4.Controls.Add(Me.lblInvioPerRicercaDescr)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label106)
        Me.Panel4.Controls.Add(Me.cmbMarca)
        Me.Panel4.Controls.Add(Me.dtePrimoCarico)
        Me.Panel4.Controls.Add(Me.btnSeleziona)
        Me.Panel4.Controls.Add(Me.lnkSeleziona)
        Me.Panel4.Controls.Add(Me.cmbFornitore)
        Me.Panel4.Controls.Add(Me.opzUgualeACodArt)
        Me.Panel4.Controls.Add(Me.chkInsManualeValori)
        Me.Panel4.Controls.Add(Me.opzCheInizianoPer)
        Me.Panel4.Controls.Add(Me.cmbCategoria)
        Me.Panel4.Controls.Add(Me.txtIDCategoria)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.txtCodArticoloSost)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.cmbTipologiaArticolo)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.txtBarcode)
        Me.Panel4.Controls.Add(Me.LinkAnnulla)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.lblVisTuttiRecord)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.opzCheContengono)
        Me.Panel4.Controls.Add(Me.txtDescrizione)
        Me.Panel4.Controls.Add(Me.lblDescr)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Controls.Add(Me.txtCodArticolo)
        Me.Panel4.Controls.Add(Me.opzCombinaFiltri)
        Me.Panel4.Controls.Add(Me.ShapeContainer1)
        Me.Panel4.Location = New System.Drawing.Point(3, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(982, 170)
        Me.Panel4.TabIndex = 500
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel3.Controls.Add(Me.chkFiltraInTempoReale)
        Me.Panel3.Location = New System.Drawing.Point(682, 12)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(147, 32)
        Me.Panel3.TabIndex = 1015
        '
        'chkFiltraInTempoReale
        '
        Me.chkFiltraInTempoReale.AutoSize = True
        Me.chkFiltraInTempoReale.Checked = True
        Me.chkFiltraInTempoReale.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFiltraInTempoReale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkFiltraInTempoReale.Location = New System.Drawing.Point(6, 8)
        Me.chkFiltraInTempoReale.Name = "chkFiltraInTempoReale"
        Me.chkFiltraInTempoReale.Size = New System.Drawing.Size(129, 17)
        Me.chkFiltraInTempoReale.TabIndex = 1008
        Me.chkFiltraInTempoReale.Text = "Filtra in tempo reale"
        Me.chkFiltraInTempoReale.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(3, 98)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 15)
        Me.Label8.TabIndex = 1014
        Me.Label8.Text = "+'Invio' per ricerca"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(499, 120)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(38, 13)
        Me.Label106.TabIndex = 1003
        Me.Label106.Text = "Marca"
        '
        'cmbMarca
        '
        Me.cmbMarca.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbMarca.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbMarca.ContextMenuStrip = Me.MnuUltimoFocus
        Me.cmbMarca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMarca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbMarca.FormattingEnabled = True
        Me.cmbMarca.Location = New System.Drawing.Point(499, 137)
        Me.cmbMarca.Name = "cmbMarca"
        Me.cmbMarca.Size = New System.Drawing.Size(237, 21)
        Me.cmbMarca.TabIndex = 1002
        '
        'cmbFornitore
        '
        Me.cmbFornitore.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbFornitore.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbFornitore.ContextMenuStrip = Me.MnuUltimoFocus
        Me.cmbFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbFornitore.FormattingEnabled = True
        Me.cmbFornitore.Location = New System.Drawing.Point(243, 137)
        Me.cmbFornitore.Name = "cmbFornitore"
        Me.cmbFornitore.Size = New System.Drawing.Size(252, 21)
        Me.cmbFornitore.TabIndex = 744
        '
        'opzUgualeACodArt
        '
        Me.opzUgualeACodArt.AutoSize = True
        Me.opzUgualeACodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUgualeACodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzUgualeACodArt.Location = New System.Drawing.Point(257, 27)
        Me.opzUgualeACodArt.Name = "opzUgualeACodArt"
        Me.opzUgualeACodArt.Size = New System.Drawing.Size(79, 17)
        Me.opzUgualeACodArt.TabIndex = 743
        Me.opzUgualeACodArt.Text = "uguale a..."
        Me.opzUgualeACodArt.UseVisualStyleBackColor = True
        '
        'chkInsManualeValori
        '
        Me.chkInsManualeValori.AutoSize = True
        Me.chkInsManualeValori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkInsManualeValori.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkInsManualeValori.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.chkInsManualeValori.Location = New System.Drawing.Point(835, 14)
        Me.chkInsManualeValori.Name = "chkInsManualeValori"
        Me.chkInsManualeValori.Size = New System.Drawing.Size(137, 30)
        Me.chkInsManualeValori.TabIndex = 742
        Me.chkInsManualeValori.Text = "Inserimento manuale:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Qtà, Prezzi, Sconti"
        Me.chkInsManualeValori.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(6, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Filtra voci"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(978, 166)
        Me.ShapeContainer1.TabIndex = 739
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 13
        Me.LineShape1.X2 = 965
        Me.LineShape1.Y1 = 52
        Me.LineShape1.Y2 = 52
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Info
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.cbkPulisciCaselleDopoInserimento)
        Me.Panel2.Controls.Add(Me.chkChiudiDopoInserimento)
        Me.Panel2.Controls.Add(Me.chkSoloDisponibili)
        Me.Panel2.Controls.Add(Me.cbsottoscorta)
        Me.Panel2.Controls.Add(Me.LinkColonne)
        Me.Panel2.Controls.Add(Me.lnkDimCarattere)
        Me.Panel2.Controls.Add(Me.lblInsArticoloInOrdine)
        Me.Panel2.Controls.Add(Me.lblNumArtFiltrati)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.lblTotArticoli)
        Me.Panel2.Controls.Add(Me.ShapeContainer2)
        Me.Panel2.Location = New System.Drawing.Point(3, 452)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(982, 50)
        Me.Panel2.TabIndex = 736
        '
        'cbkPulisciCaselleDopoInserimento
        '
        Me.cbkPulisciCaselleDopoInserimento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbkPulisciCaselleDopoInserimento.AutoSize = True
        Me.cbkPulisciCaselleDopoInserimento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbkPulisciCaselleDopoInserimento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cbkPulisciCaselleDopoInserimento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.cbkPulisciCaselleDopoInserimento.Location = New System.Drawing.Point(733, 7)
        Me.cbkPulisciCaselleDopoInserimento.Name = "cbkPulisciCaselleDopoInserimento"
        Me.cbkPulisciCaselleDopoInserimento.Size = New System.Drawing.Size(239, 17)
        Me.cbkPulisciCaselleDopoInserimento.TabIndex = 741
        Me.cbkPulisciCaselleDopoInserimento.Text = "Pulisci caselle di ricerca dopo inserimento"
        Me.cbkPulisciCaselleDopoInserimento.UseVisualStyleBackColor = True
        '
        'chkSoloDisponibili
        '
        Me.chkSoloDisponibili.AutoSize = True
        Me.chkSoloDisponibili.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkSoloDisponibili.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkSoloDisponibili.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.chkSoloDisponibili.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkSoloDisponibili.Location = New System.Drawing.Point(201, 26)
        Me.chkSoloDisponibili.Name = "chkSoloDisponibili"
        Me.chkSoloDisponibili.Size = New System.Drawing.Size(108, 17)
        Me.chkSoloDisponibili.TabIndex = 737
        Me.chkSoloDisponibili.Text = "Solo Disponibili"
        Me.chkSoloDisponibili.UseVisualStyleBackColor = True
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(978, 46)
        Me.ShapeContainer2.TabIndex = 736
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 711
        Me.LineShape5.X2 = 711
        Me.LineShape5.Y1 = 6
        Me.LineShape5.Y2 = 41
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 551
        Me.LineShape4.X2 = 551
        Me.LineShape4.Y1 = 6
        Me.LineShape4.Y2 = 41
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 388
        Me.LineShape3.X2 = 388
        Me.LineShape3.Y1 = 5
        Me.LineShape3.Y2 = 40
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 190
        Me.LineShape2.X2 = 190
        Me.LineShape2.Y1 = 6
        Me.LineShape2.Y2 = 41
        '
        'btnNuovo
        '
        Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuovo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovo.ForeColor = System.Drawing.Color.Black
        Me.btnNuovo.Image = Global.GalsaNor.My.Resources.Resources.w10_add_32px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(643, 27)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(110, 40)
        Me.btnNuovo.TabIndex = 742
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
        '
        'btnElimina
        '
        Me.btnElimina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElimina.ForeColor = System.Drawing.Color.Black
        Me.btnElimina.Image = Global.GalsaNor.My.Resources.Resources.w10_trash_32px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(753, 27)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(110, 40)
        Me.btnElimina.TabIndex = 743
        Me.btnElimina.Text = "Elimina"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.Image = Global.GalsaNor.My.Resources.Resources.win10_exit_32px
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(863, 27)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(110, 40)
        Me.Cancel_Button.TabIndex = 744
        Me.Cancel_Button.Text = "Chiudi"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmbMagazzino)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtQtaDaCar)
        Me.GroupBox1.Controls.Add(Me.OK_Button)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(631, 64)
        Me.GroupBox1.TabIndex = 745
        Me.GroupBox1.TabStop = False
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbMagazzino.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbMagazzino.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino.DisplayMember = "categoria"
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(181, 34)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(175, 21)
        Me.cmbMagazzino.TabIndex = 447
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(178, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 478
        Me.Label10.Text = "Magazzino"
        '
        'txtQtaDaCar
        '
        Me.txtQtaDaCar.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtQtaDaCar.Location = New System.Drawing.Point(362, 34)
        Me.txtQtaDaCar.Name = "txtQtaDaCar"
        Me.txtQtaDaCar.Size = New System.Drawing.Size(111, 22)
        Me.txtQtaDaCar.TabIndex = 2
        Me.txtQtaDaCar.Text = "1"
        Me.txtQtaDaCar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.OK_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OK_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.ForeColor = System.Drawing.Color.Black
        Me.OK_Button.Image = Global.GalsaNor.My.Resources.Resources.w10_insert_32px
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK_Button.Location = New System.Drawing.Point(483, 17)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(121, 40)
        Me.OK_Button.TabIndex = 743
        Me.OK_Button.Text = "Inserisci nel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "documento"
        Me.OK_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(364, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Qtà da aggiungere:"
        '
        'PanPulsanti
        '
        Me.PanPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.PanPulsanti.Controls.Add(Me.GroupBox1)
        Me.PanPulsanti.Controls.Add(Me.Cancel_Button)
        Me.PanPulsanti.Controls.Add(Me.btnElimina)
        Me.PanPulsanti.Controls.Add(Me.btnNuovo)
        Me.PanPulsanti.Location = New System.Drawing.Point(3, 507)
        Me.PanPulsanti.Name = "PanPulsanti"
        Me.PanPulsanti.Size = New System.Drawing.Size(983, 84)
        Me.PanPulsanti.TabIndex = 501
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "CodiceArticolo"
        DataGridViewCellStyle37.Format = "d"
        DataGridViewCellStyle37.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cod.Articolo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 110
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "CodiceArtSostituito"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cod.Art Sostituito"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "IDcategorie"
        Me.DataGridViewTextBoxColumn5.HeaderText = "IDcategorie"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 110
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 300
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "UM"
        DataGridViewCellStyle73.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle73.Format = "N2"
        DataGridViewCellStyle73.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle73
        Me.DataGridViewTextBoxColumn7.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 300
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "IDCodiceIva"
        DataGridViewCellStyle74.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle74.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle74
        Me.DataGridViewTextBoxColumn8.HeaderText = "IDCodiceIva"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 300
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "UM"
        DataGridViewCellStyle75.Format = "N2"
        DataGridViewCellStyle75.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle75
        Me.DataGridViewTextBoxColumn9.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 120
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "PrezzoFornitore"
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn10.HeaderText = "Prz. Listino Costrutt. (iva escl.)"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 120
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "PrezzoFornitoreIvato"
        DataGridViewCellStyle27.Format = "N2"
        DataGridViewCellStyle27.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn11.HeaderText = "Prz. Listino Costrutt. (Ivato)"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "PrezzoListino"
        DataGridViewCellStyle29.Format = "N2"
        DataGridViewCellStyle29.NullValue = "0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn12.HeaderText = "PrezzoListino"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "PrezzoListinoIvato"
        DataGridViewCellStyle31.Format = "N2"
        DataGridViewCellStyle31.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn13.HeaderText = "PrezzoListinoIvato"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Sc1Forn"
        DataGridViewCellStyle32.Format = "N2"
        DataGridViewCellStyle32.NullValue = Nothing
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn14.HeaderText = "%Sc1 Forn."
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Sc2Forn"
        DataGridViewCellStyle33.Format = "N2"
        DataGridViewCellStyle33.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn15.HeaderText = "%Sc2 Forn."
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Sc3Forn"
        DataGridViewCellStyle36.Format = "N2"
        DataGridViewCellStyle36.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn16.HeaderText = "%Sc3 Forn."
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "PrzAcqScontato"
        DataGridViewCellStyle38.Format = "N2"
        DataGridViewCellStyle38.NullValue = Nothing
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn17.HeaderText = "Prz. Acq. Scontato"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 80
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "PrzAcqScontatoIvato"
        DataGridViewCellStyle40.Format = "N2"
        DataGridViewCellStyle40.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn18.HeaderText = "Prz. Acq. ScontatoIvato"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "CostoMedio"
        DataGridViewCellStyle41.Format = "N2"
        DataGridViewCellStyle41.NullValue = "0"
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn19.HeaderText = "Costo Medio"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 60
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "QtàDisponibile"
        DataGridViewCellStyle42.Format = "N2"
        DataGridViewCellStyle42.NullValue = "0"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn20.HeaderText = "Quantità Disponibile"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 60
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "QtàMinima"
        DataGridViewCellStyle43.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn21.HeaderText = "Quantità Minima"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 60
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "barcode"
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn22.HeaderText = "Barcode"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 60
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "selezionato"
        DataGridViewCellStyle45.Format = "N2"
        DataGridViewCellStyle45.NullValue = Nothing
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn23.HeaderText = "selezionato"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 150
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "UltimoFornitore"
        DataGridViewCellStyle46.Format = "N2"
        DataGridViewCellStyle46.NullValue = "0"
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn24.HeaderText = "Ultimo Fornitore"
        Me.DataGridViewTextBoxColumn24.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 150
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "UltimoFornitore"
        DataGridViewCellStyle47.Format = "N2"
        DataGridViewCellStyle47.NullValue = "0"
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn25.HeaderText = "Ultimo Fornitore"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 150
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "QtàMinima"
        DataGridViewCellStyle48.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn26.HeaderText = "Quantità Minima"
        Me.DataGridViewTextBoxColumn26.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 60
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "barcode"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Barcode"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 150
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "selezionato"
        Me.DataGridViewTextBoxColumn28.HeaderText = "selezionato"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "UltimoFornitore"
        Me.DataGridViewTextBoxColumn29.HeaderText = "Ultimo Fornitore"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Width = 150
        '
        'lblInvioPerRicercaDescr
        '
        Me.lblInvioPerRicercaDescr.BackColor = System.Drawing.Color.White
        Me.lblInvioPerRicercaDescr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInvioPerRicercaDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvioPerRicercaDescr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInvioPerRicercaDescr.Location = New System.Drawing.Point(611, 98)
        Me.lblInvioPerRicercaDescr.Name = "lblInvioPerRicercaDescr"
        Me.lblInvioPerRicercaDescr.Size = New System.Drawing.Size(125, 15)
        Me.lblInvioPerRicercaDescr.TabIndex = 1016
        Me.lblInvioPerRicercaDescr.Text = "+'Invio' per ricerca"
        Me.lblInvioPerRicercaDescr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblInvioPerRicercaDescr.Visible = False
        '
        'lblInvioPerRicercaCodArt
        '
        Me.lblInvioPerRicercaCodArt.BackColor = System.Drawing.Color.White
        Me.lblInvioPerRicercaCodArt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInvioPerRicercaCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvioPerRicercaCodArt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInvioPerRicercaCodArt.Location = New System.Drawing.Point(131, 98)
        Me.lblInvioPerRicercaCodArt.Name = "lblInvioPerRicercaCodArt"
        Me.lblInvioPerRicercaCodArt.Size = New System.Drawing.Size(105, 15)
        Me.lblInvioPerRicercaCodArt.TabIndex = 1017
        Me.lblInvioPerRicercaCodArt.Text = "+'Invio' per ricerca"
        Me.lblInvioPerRicercaCodArt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblInvioPerRicercaCodArt.Visible = False
        '
        'selezionaArt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(988, 593)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanPulsanti)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "selezionaArt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona Articolo"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgArticolo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnuUltimoFocus.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanPulsanti.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
