Partial Class Elenco_Articoli
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Elenco_Articoli))
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgArticolo = New System.Windows.Forms.DataGridView()
        Me.seleziona = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CodiceArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CodiceArtSostituito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDcategorie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSottoCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Marca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCodiceIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoFornitoreIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoListino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoListinoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sc1Art = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sc2Art = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sc3Art = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sc4Art = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sc5Art = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CostoMedio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_AliqIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtàDisponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtàMinima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_qtaAcquistata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_qtaVenduta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_qta_inArrivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_qtaImpegnata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SocietàF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.selezionato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dettagli = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.colVisMovArticolo = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.IDTipologiaArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagraficaFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnMostraNascondiCOlonneInDG = New System.Windows.Forms.Button()
        Me.btnImpostaCaratteriInDG = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblgiacenzatot = New System.Windows.Forms.Label()
        Me.lblNumArt = New System.Windows.Forms.Label()
        Me.lblNumArtSel = New System.Windows.Forms.Label()
        Me.lblNumArtFiltrati = New System.Windows.Forms.Label()
        Me.lnkSeleziona = New System.Windows.Forms.LinkLabel()
        Me.ContextMenuStampa = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuStampaSelezionati = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStampaVisualizzati = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lnkDeselezionaTutti = New System.Windows.Forms.LinkLabel()
        Me.btnEtichette = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lnkDeseleziona = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lnkConfermaSelezionati = New System.Windows.Forms.LinkLabel()
        Me.panPulsantiInbasso = New System.Windows.Forms.Panel()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.btnCopiaInArchivi = New System.Windows.Forms.Button()
        Me.btnEsportaArticoli = New System.Windows.Forms.Button()
        Me.btnPreviewStampa = New System.Windows.Forms.Button()
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.ContextMenuEsporta = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuEsportaSelezionati = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEsportaFiltrati = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStampaEtichette = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuStampA4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStampPerEtichette = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtTotValoreTotale = New System.Windows.Forms.TextBox()
        Me.txtTotQtaDisponibile = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtArtFiltrati = New System.Windows.Forms.TextBox()
        Me.txtArtSelezionati = New System.Windows.Forms.TextBox()
        Me.txtNumArticoliRegistrati = New System.Windows.Forms.TextBox()
        Me.txtGiacTotaleArt = New System.Windows.Forms.TextBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.MnuUltimoFocus = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ImpostaComeUltimoFocusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncollaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblDescr = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.txtStrCodArt = New System.Windows.Forms.TextBox()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.txtIDCategoria = New System.Windows.Forms.TextBox()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lnkGeneraBarcode = New System.Windows.Forms.LinkLabel()
        Me.lnkAggiornaDatiProdotto = New System.Windows.Forms.LinkLabel()
        Me.lnkAggiornaListini = New System.Windows.Forms.LinkLabel()
        Me.lnkAggiornaGiacenze = New System.Windows.Forms.LinkLabel()
        Me.lnkAggPrezziArtCompsto = New System.Windows.Forms.LinkLabel()
        Me.lnkAggUltimoFornitore = New System.Windows.Forms.LinkLabel()
        Me.lnkRicalcolaCostoArtAssemblato = New System.Windows.Forms.LinkLabel()
        Me.opzPosizionatiRiga = New System.Windows.Forms.RadioButton()
        Me.opzVisAssemblati = New System.Windows.Forms.CheckBox()
        Me.cmbTipologiaArticolo = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LinkAnnulla = New System.Windows.Forms.LinkLabel()
        Me.panOpzFiltraCodArt = New System.Windows.Forms.Panel()
        Me.opzUgualeACodArt = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneCodArt = New System.Windows.Forms.RadioButton()
        Me.opzCheIniziaPerCodArt = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.opzCheContieneBarcode = New System.Windows.Forms.RadioButton()
        Me.opzCheIniziaPerBarcode = New System.Windows.Forms.RadioButton()
        Me.chkMostraPrezziListino = New System.Windows.Forms.CheckBox()
        Me.cmbListino = New System.Windows.Forms.ComboBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.cmbMarca = New System.Windows.Forms.ComboBox()
        Me.PanAnagrafica = New System.Windows.Forms.Panel()
        Me.btnClienti = New System.Windows.Forms.Button()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.txtIDFornitore = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkArtBackup = New System.Windows.Forms.CheckBox()
        Me.PanRicerche = New System.Windows.Forms.Panel()
        Me.chkArticoliContrassegnato = New System.Windows.Forms.CheckBox()
        Me.chkAttivaPaginazione = New System.Windows.Forms.CheckBox()
        Me.chkFiltraInTempoReale = New System.Windows.Forms.CheckBox()
        Me.chkProdottiECommerce = New System.Windows.Forms.CheckBox()
        Me.panScrollRecord = New System.Windows.Forms.Panel()
        Me.lblPageStart = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblTotRows = New System.Windows.Forms.Label()
        Me.btnPrecedente = New System.Windows.Forms.Button()
        Me.btnPrimo = New System.Windows.Forms.Button()
        Me.btnUltimo = New System.Windows.Forms.Button()
        Me.btnSuccessivo = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        CType(Me.dgArticolo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStampa.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panPulsantiInbasso.SuspendLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuEsporta.SuspendLayout()
        Me.ContextMenuStampaEtichette.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.MnuUltimoFocus.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.panOpzFiltraCodArt.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanAnagrafica.SuspendLayout()
        Me.PanRicerche.SuspendLayout()
        Me.panScrollRecord.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgArticolo
        '
        Me.dgArticolo.AllowDrop = True
        Me.dgArticolo.AllowUserToAddRows = False
        Me.dgArticolo.AllowUserToDeleteRows = False
        Me.dgArticolo.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgArticolo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgArticolo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgArticolo.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgArticolo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgArticolo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArticolo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.seleziona, Me.IDArticolo, Me.col_CodiceArticolo, Me.col_CodiceArtSostituito, Me.col_Barcode, Me.IDcategorie, Me.col_Descrizione, Me.categoria, Me.colSottoCategoria, Me.col_Marca, Me.UM, Me.IDCodiceIva, Me.PrezzoFornitore, Me.PrezzoFornitoreIvato, Me.PrezzoListino, Me.PrezzoListinoIvato, Me.col_Sc1Art, Me.col_Sc2Art, Me.col_Sc3Art, Me.col_Sc4Art, Me.col_Sc5Art, Me.col_CostoMedio, Me.col_AliqIva, Me.QtàDisponibile, Me.QtàMinima, Me.col_qtaAcquistata, Me.col_qtaVenduta, Me.col_qta_inArrivo, Me.col_qtaImpegnata, Me.SocietàF, Me.selezionato, Me.Dettagli, Me.colVisMovArticolo, Me.IDTipologiaArticolo, Me.IDAnagraficaFornitore})
        Me.dgArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgArticolo.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgArticolo.Location = New System.Drawing.Point(274, 3)
        Me.dgArticolo.Name = "dgArticolo"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgArticolo.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgArticolo.RowHeadersVisible = False
        Me.dgArticolo.RowHeadersWidth = 4
        Me.dgArticolo.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dgArticolo.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgArticolo.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgArticolo.RowTemplate.Height = 25
        Me.dgArticolo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgArticolo.Size = New System.Drawing.Size(757, 510)
        Me.dgArticolo.TabIndex = 2
        '
        'seleziona
        '
        Me.seleziona.HeaderText = "Selez."
        Me.seleziona.Name = "seleziona"
        Me.seleziona.Width = 40
        '
        'IDArticolo
        '
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.HeaderText = "ID"
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.Width = 50
        '
        'col_CodiceArticolo
        '
        Me.col_CodiceArticolo.DataPropertyName = "CodiceArticolo"
        Me.col_CodiceArticolo.HeaderText = "Cod.Articolo"
        Me.col_CodiceArticolo.Name = "col_CodiceArticolo"
        Me.col_CodiceArticolo.ReadOnly = True
        Me.col_CodiceArticolo.Width = 150
        '
        'col_CodiceArtSostituito
        '
        Me.col_CodiceArtSostituito.DataPropertyName = "CodiceArtSostituito"
        Me.col_CodiceArtSostituito.HeaderText = "Cod.Art Sostituito"
        Me.col_CodiceArtSostituito.Name = "col_CodiceArtSostituito"
        Me.col_CodiceArtSostituito.Visible = False
        Me.col_CodiceArtSostituito.Width = 80
        '
        'col_Barcode
        '
        Me.col_Barcode.DataPropertyName = "Barcode"
        Me.col_Barcode.HeaderText = "Barcode"
        Me.col_Barcode.Name = "col_Barcode"
        Me.col_Barcode.ReadOnly = True
        '
        'IDcategorie
        '
        Me.IDcategorie.DataPropertyName = "IDcategorie"
        Me.IDcategorie.HeaderText = "IDcategorie"
        Me.IDcategorie.Name = "IDcategorie"
        Me.IDcategorie.ReadOnly = True
        Me.IDcategorie.Visible = False
        '
        'col_Descrizione
        '
        Me.col_Descrizione.DataPropertyName = "Descrizione"
        Me.col_Descrizione.HeaderText = "Descrizione"
        Me.col_Descrizione.Name = "col_Descrizione"
        Me.col_Descrizione.ReadOnly = True
        Me.col_Descrizione.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Descrizione.Width = 400
        '
        'categoria
        '
        Me.categoria.DataPropertyName = "categoria"
        Me.categoria.HeaderText = "Categoria"
        Me.categoria.Name = "categoria"
        '
        'colSottoCategoria
        '
        Me.colSottoCategoria.DataPropertyName = "SottoCategoria"
        Me.colSottoCategoria.HeaderText = "Sottocategoria"
        Me.colSottoCategoria.Name = "colSottoCategoria"
        '
        'col_Marca
        '
        Me.col_Marca.DataPropertyName = "Marca"
        Me.col_Marca.HeaderText = "Marca"
        Me.col_Marca.Name = "col_Marca"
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
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.PrezzoFornitore.DefaultCellStyle = DataGridViewCellStyle5
        Me.PrezzoFornitore.HeaderText = "Prz. Acquisto (iva escl.)"
        Me.PrezzoFornitore.Name = "PrezzoFornitore"
        Me.PrezzoFornitore.ReadOnly = True
        '
        'PrezzoFornitoreIvato
        '
        Me.PrezzoFornitoreIvato.DataPropertyName = "PrezzoFornitoreIvato"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.PrezzoFornitoreIvato.DefaultCellStyle = DataGridViewCellStyle6
        Me.PrezzoFornitoreIvato.HeaderText = "Prz. Acquisto (Ivato)"
        Me.PrezzoFornitoreIvato.Name = "PrezzoFornitoreIvato"
        '
        'PrezzoListino
        '
        Me.PrezzoListino.DataPropertyName = "Prezzo"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.PrezzoListino.DefaultCellStyle = DataGridViewCellStyle7
        Me.PrezzoListino.HeaderText = "Prz. Listino (iva escl.)"
        Me.PrezzoListino.Name = "PrezzoListino"
        Me.PrezzoListino.Visible = False
        '
        'PrezzoListinoIvato
        '
        Me.PrezzoListinoIvato.DataPropertyName = "PrezzoIvato"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.PrezzoListinoIvato.DefaultCellStyle = DataGridViewCellStyle8
        Me.PrezzoListinoIvato.HeaderText = "Prz. Listino (ivato)"
        Me.PrezzoListinoIvato.Name = "PrezzoListinoIvato"
        Me.PrezzoListinoIvato.Visible = False
        '
        'col_Sc1Art
        '
        Me.col_Sc1Art.DataPropertyName = "Sc1Art"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.col_Sc1Art.DefaultCellStyle = DataGridViewCellStyle9
        Me.col_Sc1Art.HeaderText = "Sc.% 1"
        Me.col_Sc1Art.Name = "col_Sc1Art"
        Me.col_Sc1Art.Width = 60
        '
        'col_Sc2Art
        '
        Me.col_Sc2Art.DataPropertyName = "Sc2Art"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = "0"
        Me.col_Sc2Art.DefaultCellStyle = DataGridViewCellStyle10
        Me.col_Sc2Art.HeaderText = "Sc.% 2"
        Me.col_Sc2Art.Name = "col_Sc2Art"
        Me.col_Sc2Art.Width = 60
        '
        'col_Sc3Art
        '
        Me.col_Sc3Art.DataPropertyName = "Sc3Art"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = "0"
        Me.col_Sc3Art.DefaultCellStyle = DataGridViewCellStyle11
        Me.col_Sc3Art.HeaderText = "Sc.% 3"
        Me.col_Sc3Art.Name = "col_Sc3Art"
        Me.col_Sc3Art.Width = 60
        '
        'col_Sc4Art
        '
        Me.col_Sc4Art.DataPropertyName = "Sc4Art"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.col_Sc4Art.DefaultCellStyle = DataGridViewCellStyle12
        Me.col_Sc4Art.HeaderText = "Sc.% 4"
        Me.col_Sc4Art.Name = "col_Sc4Art"
        Me.col_Sc4Art.Width = 60
        '
        'col_Sc5Art
        '
        Me.col_Sc5Art.DataPropertyName = "Sc5Art"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.col_Sc5Art.DefaultCellStyle = DataGridViewCellStyle13
        Me.col_Sc5Art.HeaderText = "Sc.% 5"
        Me.col_Sc5Art.Name = "col_Sc5Art"
        Me.col_Sc5Art.Width = 60
        '
        'col_CostoMedio
        '
        Me.col_CostoMedio.DataPropertyName = "CostoMedio"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N4"
        DataGridViewCellStyle14.NullValue = "0"
        Me.col_CostoMedio.DefaultCellStyle = DataGridViewCellStyle14
        Me.col_CostoMedio.HeaderText = "Costo Medio"
        Me.col_CostoMedio.Name = "col_CostoMedio"
        Me.col_CostoMedio.ReadOnly = True
        Me.col_CostoMedio.Visible = False
        '
        'col_AliqIva
        '
        Me.col_AliqIva.DataPropertyName = "AliquotaIva"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = "0"
        Me.col_AliqIva.DefaultCellStyle = DataGridViewCellStyle15
        Me.col_AliqIva.HeaderText = "% Aliq. Iva "
        Me.col_AliqIva.Name = "col_AliqIva"
        '
        'QtàDisponibile
        '
        Me.QtàDisponibile.DataPropertyName = "QtàDisponibile"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.DarkGreen
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = "0"
        Me.QtàDisponibile.DefaultCellStyle = DataGridViewCellStyle16
        Me.QtàDisponibile.HeaderText = "Qtà Dispon."
        Me.QtàDisponibile.Name = "QtàDisponibile"
        Me.QtàDisponibile.ReadOnly = True
        Me.QtàDisponibile.Width = 70
        '
        'QtàMinima
        '
        Me.QtàMinima.DataPropertyName = "QtàMinima"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = "0"
        Me.QtàMinima.DefaultCellStyle = DataGridViewCellStyle17
        Me.QtàMinima.HeaderText = "Qtà Minima"
        Me.QtàMinima.Name = "QtàMinima"
        Me.QtàMinima.ReadOnly = True
        Me.QtàMinima.Width = 70
        '
        'col_qtaAcquistata
        '
        Me.col_qtaAcquistata.DataPropertyName = "QtaAcquistata"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = "0"
        Me.col_qtaAcquistata.DefaultCellStyle = DataGridViewCellStyle18
        Me.col_qtaAcquistata.HeaderText = "Qtà Acquistata"
        Me.col_qtaAcquistata.Name = "col_qtaAcquistata"
        '
        'col_qtaVenduta
        '
        Me.col_qtaVenduta.DataPropertyName = "QtaVenduta"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = "0"
        Me.col_qtaVenduta.DefaultCellStyle = DataGridViewCellStyle19
        Me.col_qtaVenduta.HeaderText = "Qtà Venduta"
        Me.col_qtaVenduta.Name = "col_qtaVenduta"
        '
        'col_qta_inArrivo
        '
        Me.col_qta_inArrivo.DataPropertyName = "QtainArrivo"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = "0"
        Me.col_qta_inArrivo.DefaultCellStyle = DataGridViewCellStyle20
        Me.col_qta_inArrivo.HeaderText = "Qtà in Arrivo"
        Me.col_qta_inArrivo.Name = "col_qta_inArrivo"
        '
        'col_qtaImpegnata
        '
        Me.col_qtaImpegnata.DataPropertyName = "QtaImpegnata"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.NullValue = "0"
        Me.col_qtaImpegnata.DefaultCellStyle = DataGridViewCellStyle21
        Me.col_qtaImpegnata.HeaderText = "Qtà Impegnata"
        Me.col_qtaImpegnata.Name = "col_qtaImpegnata"
        '
        'SocietàF
        '
        Me.SocietàF.DataPropertyName = "UltimoFornitore"
        Me.SocietàF.HeaderText = "Ultimo Fornitore"
        Me.SocietàF.Name = "SocietàF"
        Me.SocietàF.Width = 160
        '
        'selezionato
        '
        Me.selezionato.DataPropertyName = "selezionato"
        Me.selezionato.HeaderText = "selezionato"
        Me.selezionato.Name = "selezionato"
        Me.selezionato.Visible = False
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
        'colVisMovArticolo
        '
        Me.colVisMovArticolo.HeaderText = "Movimenti Articoli"
        Me.colVisMovArticolo.Name = "colVisMovArticolo"
        Me.colVisMovArticolo.Text = "Movimenti Articoli"
        Me.colVisMovArticolo.ToolTipText = "Movimenti Articoli"
        Me.colVisMovArticolo.UseColumnTextForLinkValue = True
        '
        'IDTipologiaArticolo
        '
        Me.IDTipologiaArticolo.DataPropertyName = "IDTipologiaArticolo"
        Me.IDTipologiaArticolo.HeaderText = "Tipologoa Art."
        Me.IDTipologiaArticolo.Name = "IDTipologiaArticolo"
        Me.IDTipologiaArticolo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IDTipologiaArticolo.Visible = False
        '
        'IDAnagraficaFornitore
        '
        Me.IDAnagraficaFornitore.DataPropertyName = "IDAnagraficaFornitore"
        Me.IDAnagraficaFornitore.HeaderText = "IDAnagraficaFornitore"
        Me.IDAnagraficaFornitore.Name = "IDAnagraficaFornitore"
        Me.IDAnagraficaFornitore.Visible = False
        '
        'btnMostraNascondiCOlonneInDG
        '
        Me.btnMostraNascondiCOlonneInDG.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMostraNascondiCOlonneInDG.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnMostraNascondiCOlonneInDG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMostraNascondiCOlonneInDG.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMostraNascondiCOlonneInDG.ForeColor = System.Drawing.Color.White
        Me.btnMostraNascondiCOlonneInDG.Location = New System.Drawing.Point(631, 0)
        Me.btnMostraNascondiCOlonneInDG.Name = "btnMostraNascondiCOlonneInDG"
        Me.btnMostraNascondiCOlonneInDG.Size = New System.Drawing.Size(118, 23)
        Me.btnMostraNascondiCOlonneInDG.TabIndex = 745
        Me.btnMostraNascondiCOlonneInDG.Text = "Imposta Colonne"
        Me.btnMostraNascondiCOlonneInDG.UseVisualStyleBackColor = False
        '
        'btnImpostaCaratteriInDG
        '
        Me.btnImpostaCaratteriInDG.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImpostaCaratteriInDG.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnImpostaCaratteriInDG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImpostaCaratteriInDG.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpostaCaratteriInDG.ForeColor = System.Drawing.Color.White
        Me.btnImpostaCaratteriInDG.Location = New System.Drawing.Point(525, 0)
        Me.btnImpostaCaratteriInDG.Name = "btnImpostaCaratteriInDG"
        Me.btnImpostaCaratteriInDG.Size = New System.Drawing.Size(103, 23)
        Me.btnImpostaCaratteriInDG.TabIndex = 744
        Me.btnImpostaCaratteriInDG.Text = "Imposta Font"
        Me.btnImpostaCaratteriInDG.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'lblgiacenzatot
        '
        Me.lblgiacenzatot.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblgiacenzatot.AutoSize = True
        Me.lblgiacenzatot.BackColor = System.Drawing.SystemColors.Info
        Me.lblgiacenzatot.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblgiacenzatot.ForeColor = System.Drawing.Color.Navy
        Me.lblgiacenzatot.Location = New System.Drawing.Point(333, 3)
        Me.lblgiacenzatot.Name = "lblgiacenzatot"
        Me.lblgiacenzatot.Size = New System.Drawing.Size(117, 13)
        Me.lblgiacenzatot.TabIndex = 601
        Me.lblgiacenzatot.Text = "Giacenza complessiva"
        '
        'lblNumArt
        '
        Me.lblNumArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumArt.AutoSize = True
        Me.lblNumArt.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNumArt.ForeColor = System.Drawing.Color.Navy
        Me.lblNumArt.Location = New System.Drawing.Point(221, 3)
        Me.lblNumArt.Name = "lblNumArt"
        Me.lblNumArt.Size = New System.Drawing.Size(103, 13)
        Me.lblNumArt.TabIndex = 595
        Me.lblNumArt.Text = "N.Articoli registrati"
        '
        'lblNumArtSel
        '
        Me.lblNumArtSel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumArtSel.AutoSize = True
        Me.lblNumArtSel.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumArtSel.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNumArtSel.ForeColor = System.Drawing.Color.Navy
        Me.lblNumArtSel.Location = New System.Drawing.Point(6, 3)
        Me.lblNumArtSel.Name = "lblNumArtSel"
        Me.lblNumArtSel.Size = New System.Drawing.Size(63, 13)
        Me.lblNumArtSel.TabIndex = 598
        Me.lblNumArtSel.Text = "Selezionati"
        '
        'lblNumArtFiltrati
        '
        Me.lblNumArtFiltrati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumArtFiltrati.AutoSize = True
        Me.lblNumArtFiltrati.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumArtFiltrati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNumArtFiltrati.ForeColor = System.Drawing.Color.Navy
        Me.lblNumArtFiltrati.Location = New System.Drawing.Point(114, 3)
        Me.lblNumArtFiltrati.Name = "lblNumArtFiltrati"
        Me.lblNumArtFiltrati.Size = New System.Drawing.Size(40, 13)
        Me.lblNumArtFiltrati.TabIndex = 593
        Me.lblNumArtFiltrati.Text = "Filtrati"
        '
        'lnkSeleziona
        '
        Me.lnkSeleziona.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkSeleziona.AutoSize = True
        Me.lnkSeleziona.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkSeleziona.LinkColor = System.Drawing.Color.Navy
        Me.lnkSeleziona.Location = New System.Drawing.Point(185, 3)
        Me.lnkSeleziona.Name = "lnkSeleziona"
        Me.lnkSeleziona.Size = New System.Drawing.Size(92, 17)
        Me.lnkSeleziona.TabIndex = 585
        Me.lnkSeleziona.TabStop = True
        Me.lnkSeleziona.Text = "Seleziona Tutti"
        Me.ToolTip1.SetToolTip(Me.lnkSeleziona, "Seleziona / Deseleziona i prodotti per le varie operazioni" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Imposta il flag su selezione su tutti i pr" & _
        "odotti visibili.")
        '
        'ContextMenuStampa
        '
        Me.ContextMenuStampa.AutoSize = False
        Me.ContextMenuStampa.BackColor = System.Drawing.SystemColors.Info
        Me.ContextMenuStampa.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStampaSelezionati, Me.MnuStampaVisualizzati})
        Me.ContextMenuStampa.Name = "ContextMenuVisColonne"
        Me.ContextMenuStampa.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStampa.Size = New System.Drawing.Size(150, 60)
        '
        'MnuStampaSelezionati
        '
        Me.MnuStampaSelezionati.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MnuStampaSelezionati.Name = "MnuStampaSelezionati"
        Me.MnuStampaSelezionati.Size = New System.Drawing.Size(174, 22)
        Me.MnuStampaSelezionati.Text = "Stampa Selezionati"
        '
        'MnuStampaVisualizzati
        '
        Me.MnuStampaVisualizzati.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MnuStampaVisualizzati.Name = "MnuStampaVisualizzati"
        Me.MnuStampaVisualizzati.Size = New System.Drawing.Size(174, 22)
        Me.MnuStampaVisualizzati.Text = "Stampa Visualizzati"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Info
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.lnkDeselezionaTutti)
        Me.Panel2.Controls.Add(Me.btnEtichette)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.lnkDeseleziona)
        Me.Panel2.Controls.Add(Me.btnMostraNascondiCOlonneInDG)
        Me.Panel2.Controls.Add(Me.btnImpostaCaratteriInDG)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lnkConfermaSelezionati)
        Me.Panel2.Controls.Add(Me.lnkSeleziona)
        Me.Panel2.Location = New System.Drawing.Point(274, 550)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(757, 25)
        Me.Panel2.TabIndex = 503
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(288, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(10, 13)
        Me.Label6.TabIndex = 899
        Me.Label6.Text = "|"
        '
        'lnkDeselezionaTutti
        '
        Me.lnkDeselezionaTutti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkDeselezionaTutti.AutoSize = True
        Me.lnkDeselezionaTutti.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDeselezionaTutti.LinkColor = System.Drawing.Color.Navy
        Me.lnkDeselezionaTutti.Location = New System.Drawing.Point(299, 3)
        Me.lnkDeselezionaTutti.Name = "lnkDeselezionaTutti"
        Me.lnkDeselezionaTutti.Size = New System.Drawing.Size(107, 17)
        Me.lnkDeselezionaTutti.TabIndex = 898
        Me.lnkDeselezionaTutti.TabStop = True
        Me.lnkDeselezionaTutti.Text = "Deseleziona Tutti"
        Me.ToolTip1.SetToolTip(Me.lnkDeselezionaTutti, "Seleziona / Deseleziona i prodotti per le varie operazioni" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Imposta il flag su selezione su tutti i pr" & _
        "odotti visibili.")
        '
        'btnEtichette
        '
        Me.btnEtichette.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEtichette.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnEtichette.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEtichette.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEtichette.ForeColor = System.Drawing.Color.White
        Me.btnEtichette.Location = New System.Drawing.Point(451, 0)
        Me.btnEtichette.Name = "btnEtichette"
        Me.btnEtichette.Size = New System.Drawing.Size(71, 23)
        Me.btnEtichette.TabIndex = 897
        Me.btnEtichette.Text = "Etichette"
        Me.btnEtichette.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(76, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 13)
        Me.Label2.TabIndex = 749
        Me.Label2.Text = "|"
        '
        'lnkDeseleziona
        '
        Me.lnkDeseleziona.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkDeseleziona.AutoSize = True
        Me.lnkDeseleziona.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDeseleziona.LinkColor = System.Drawing.Color.Navy
        Me.lnkDeseleziona.Location = New System.Drawing.Point(87, 3)
        Me.lnkDeseleziona.Name = "lnkDeseleziona"
        Me.lnkDeseleziona.Size = New System.Drawing.Size(78, 17)
        Me.lnkDeseleziona.TabIndex = 748
        Me.lnkDeseleziona.TabStop = True
        Me.lnkDeseleziona.Text = "Deseleziona"
        Me.ToolTip1.SetToolTip(Me.lnkDeseleziona, "Deseleziona i prodotti per le varie operazioni" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(174, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 13)
        Me.Label1.TabIndex = 735
        Me.Label1.Text = "|"
        '
        'lnkConfermaSelezionati
        '
        Me.lnkConfermaSelezionati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkConfermaSelezionati.AutoSize = True
        Me.lnkConfermaSelezionati.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkConfermaSelezionati.LinkColor = System.Drawing.Color.Navy
        Me.lnkConfermaSelezionati.Location = New System.Drawing.Point(5, 3)
        Me.lnkConfermaSelezionati.Name = "lnkConfermaSelezionati"
        Me.lnkConfermaSelezionati.Size = New System.Drawing.Size(63, 17)
        Me.lnkConfermaSelezionati.TabIndex = 729
        Me.lnkConfermaSelezionati.TabStop = True
        Me.lnkConfermaSelezionati.Text = "Seleziona"
        Me.ToolTip1.SetToolTip(Me.lnkConfermaSelezionati, "Imposta il segno di spunta solo sui prodotti selezionati")
        '
        'panPulsantiInbasso
        '
        Me.panPulsantiInbasso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panPulsantiInbasso.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panPulsantiInbasso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPulsantiInbasso.Controls.Add(Me.btnChiudi)
        Me.panPulsantiInbasso.Controls.Add(Me.btnConferma)
        Me.panPulsantiInbasso.Controls.Add(Me.btnElimina)
        Me.panPulsantiInbasso.Controls.Add(Me.btnCopiaInArchivi)
        Me.panPulsantiInbasso.Controls.Add(Me.btnEsportaArticoli)
        Me.panPulsantiInbasso.Controls.Add(Me.btnPreviewStampa)
        Me.panPulsantiInbasso.Location = New System.Drawing.Point(274, 625)
        Me.panPulsantiInbasso.Name = "panPulsantiInbasso"
        Me.panPulsantiInbasso.Size = New System.Drawing.Size(757, 52)
        Me.panPulsantiInbasso.TabIndex = 596
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnChiudi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChiudi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.ForeColor = System.Drawing.Color.Black
        Me.btnChiudi.Image = My.Resources.Resources.win10_exit_32px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(639, 5)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(110, 40)
        Me.btnChiudi.TabIndex = 755
        Me.btnChiudi.TabStop = False
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = My.Resources.Resources.w10_viewallegato32
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(419, 5)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(110, 40)
        Me.btnConferma.TabIndex = 753
        Me.btnConferma.TabStop = False
        Me.btnConferma.Text = "Visualizza"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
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
        Me.btnElimina.Image = My.Resources.Resources.w10_trash_32px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(529, 5)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(110, 40)
        Me.btnElimina.TabIndex = 754
        Me.btnElimina.TabStop = False
        Me.btnElimina.Text = "Elimina"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'btnCopiaInArchivi
        '
        Me.btnCopiaInArchivi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopiaInArchivi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCopiaInArchivi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCopiaInArchivi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopiaInArchivi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopiaInArchivi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopiaInArchivi.ForeColor = System.Drawing.Color.Black
        Me.btnCopiaInArchivi.Image = My.Resources.Resources.w10_database_daily_export_32px
        Me.btnCopiaInArchivi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopiaInArchivi.Location = New System.Drawing.Point(89, 5)
        Me.btnCopiaInArchivi.Name = "btnCopiaInArchivi"
        Me.btnCopiaInArchivi.Size = New System.Drawing.Size(110, 40)
        Me.btnCopiaInArchivi.TabIndex = 762
        Me.btnCopiaInArchivi.TabStop = False
        Me.btnCopiaInArchivi.Text = "Copia in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Archivi"
        Me.btnCopiaInArchivi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCopiaInArchivi.UseVisualStyleBackColor = False
        '
        'btnEsportaArticoli
        '
        Me.btnEsportaArticoli.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsportaArticoli.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEsportaArticoli.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEsportaArticoli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEsportaArticoli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsportaArticoli.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsportaArticoli.ForeColor = System.Drawing.Color.Black
        Me.btnEsportaArticoli.Image = My.Resources.Resources.w10_excel_32px
        Me.btnEsportaArticoli.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsportaArticoli.Location = New System.Drawing.Point(199, 5)
        Me.btnEsportaArticoli.Name = "btnEsportaArticoli"
        Me.btnEsportaArticoli.Size = New System.Drawing.Size(110, 40)
        Me.btnEsportaArticoli.TabIndex = 759
        Me.btnEsportaArticoli.TabStop = False
        Me.btnEsportaArticoli.Text = "Esporta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con Excel"
        Me.btnEsportaArticoli.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsportaArticoli.UseVisualStyleBackColor = False
        '
        'btnPreviewStampa
        '
        Me.btnPreviewStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreviewStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPreviewStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPreviewStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPreviewStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreviewStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreviewStampa.ForeColor = System.Drawing.Color.Black
        Me.btnPreviewStampa.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnPreviewStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreviewStampa.Location = New System.Drawing.Point(309, 5)
        Me.btnPreviewStampa.Name = "btnPreviewStampa"
        Me.btnPreviewStampa.Size = New System.Drawing.Size(110, 40)
        Me.btnPreviewStampa.TabIndex = 761
        Me.btnPreviewStampa.TabStop = False
        Me.btnPreviewStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnPreviewStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPreviewStampa.UseVisualStyleBackColor = False
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ContextMenuEsporta
        '
        Me.ContextMenuEsporta.AutoSize = False
        Me.ContextMenuEsporta.BackColor = System.Drawing.SystemColors.Info
        Me.ContextMenuEsporta.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEsportaSelezionati, Me.MnuEsportaFiltrati})
        Me.ContextMenuEsporta.Name = "ContextMenuAnteprima"
        Me.ContextMenuEsporta.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuEsporta.Size = New System.Drawing.Size(150, 60)
        '
        'MnuEsportaSelezionati
        '
        Me.MnuEsportaSelezionati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MnuEsportaSelezionati.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MnuEsportaSelezionati.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MnuEsportaSelezionati.ForeColor = System.Drawing.Color.Navy
        Me.MnuEsportaSelezionati.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MnuEsportaSelezionati.Name = "MnuEsportaSelezionati"
        Me.MnuEsportaSelezionati.Size = New System.Drawing.Size(172, 22)
        Me.MnuEsportaSelezionati.Text = "Esporta Selezionati"
        '
        'MnuEsportaFiltrati
        '
        Me.MnuEsportaFiltrati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MnuEsportaFiltrati.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MnuEsportaFiltrati.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MnuEsportaFiltrati.ForeColor = System.Drawing.Color.Navy
        Me.MnuEsportaFiltrati.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MnuEsportaFiltrati.Name = "MnuEsportaFiltrati"
        Me.MnuEsportaFiltrati.Size = New System.Drawing.Size(172, 22)
        Me.MnuEsportaFiltrati.Text = "Esporta Filtrati"
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.Yellow
        Me.ToolTip1.ForeColor = System.Drawing.Color.Blue
        Me.ToolTip1.IsBalloon = True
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
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.SystemColors.Info
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.txtTotValoreTotale)
        Me.Panel4.Controls.Add(Me.txtTotQtaDisponibile)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.txtArtFiltrati)
        Me.Panel4.Controls.Add(Me.txtArtSelezionati)
        Me.Panel4.Controls.Add(Me.txtNumArticoliRegistrati)
        Me.Panel4.Controls.Add(Me.txtGiacTotaleArt)
        Me.Panel4.Controls.Add(Me.lblNumArtFiltrati)
        Me.Panel4.Controls.Add(Me.lblNumArtSel)
        Me.Panel4.Controls.Add(Me.lblNumArt)
        Me.Panel4.Controls.Add(Me.lblgiacenzatot)
        Me.Panel4.Controls.Add(Me.ShapeContainer1)
        Me.Panel4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel4.Location = New System.Drawing.Point(274, 577)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(757, 44)
        Me.Panel4.TabIndex = 597
        '
        'txtTotValoreTotale
        '
        Me.txtTotValoreTotale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotValoreTotale.BackColor = System.Drawing.Color.White
        Me.txtTotValoreTotale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTotValoreTotale.Location = New System.Drawing.Point(612, 18)
        Me.txtTotValoreTotale.Name = "txtTotValoreTotale"
        Me.txtTotValoreTotale.ReadOnly = True
        Me.txtTotValoreTotale.Size = New System.Drawing.Size(137, 22)
        Me.txtTotValoreTotale.TabIndex = 613
        Me.txtTotValoreTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotQtaDisponibile
        '
        Me.txtTotQtaDisponibile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotQtaDisponibile.BackColor = System.Drawing.Color.White
        Me.txtTotQtaDisponibile.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTotQtaDisponibile.Location = New System.Drawing.Point(492, 18)
        Me.txtTotQtaDisponibile.Name = "txtTotQtaDisponibile"
        Me.txtTotQtaDisponibile.ReadOnly = True
        Me.txtTotQtaDisponibile.Size = New System.Drawing.Size(113, 22)
        Me.txtTotQtaDisponibile.TabIndex = 612
        Me.txtTotQtaDisponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Info
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(493, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(111, 13)
        Me.Label10.TabIndex = 611
        Me.Label10.Text = "Tot. Giacenza filtrata"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Info
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(612, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 13)
        Me.Label9.TabIndex = 609
        Me.Label9.Text = "Valore totale magazzino"
        '
        'txtArtFiltrati
        '
        Me.txtArtFiltrati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtArtFiltrati.BackColor = System.Drawing.Color.White
        Me.txtArtFiltrati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtArtFiltrati.Location = New System.Drawing.Point(114, 18)
        Me.txtArtFiltrati.Name = "txtArtFiltrati"
        Me.txtArtFiltrati.ReadOnly = True
        Me.txtArtFiltrati.Size = New System.Drawing.Size(100, 22)
        Me.txtArtFiltrati.TabIndex = 605
        Me.txtArtFiltrati.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtArtSelezionati
        '
        Me.txtArtSelezionati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtArtSelezionati.BackColor = System.Drawing.Color.White
        Me.txtArtSelezionati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtArtSelezionati.Location = New System.Drawing.Point(6, 18)
        Me.txtArtSelezionati.Name = "txtArtSelezionati"
        Me.txtArtSelezionati.ReadOnly = True
        Me.txtArtSelezionati.Size = New System.Drawing.Size(100, 22)
        Me.txtArtSelezionati.TabIndex = 604
        Me.txtArtSelezionati.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumArticoliRegistrati
        '
        Me.txtNumArticoliRegistrati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNumArticoliRegistrati.BackColor = System.Drawing.Color.White
        Me.txtNumArticoliRegistrati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNumArticoliRegistrati.Location = New System.Drawing.Point(222, 18)
        Me.txtNumArticoliRegistrati.Name = "txtNumArticoliRegistrati"
        Me.txtNumArticoliRegistrati.ReadOnly = True
        Me.txtNumArticoliRegistrati.Size = New System.Drawing.Size(100, 22)
        Me.txtNumArticoliRegistrati.TabIndex = 603
        Me.txtNumArticoliRegistrati.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGiacTotaleArt
        '
        Me.txtGiacTotaleArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtGiacTotaleArt.BackColor = System.Drawing.Color.White
        Me.txtGiacTotaleArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtGiacTotaleArt.Location = New System.Drawing.Point(333, 18)
        Me.txtGiacTotaleArt.Name = "txtGiacTotaleArt"
        Me.txtGiacTotaleArt.ReadOnly = True
        Me.txtGiacTotaleArt.Size = New System.Drawing.Size(112, 22)
        Me.txtGiacTotaleArt.TabIndex = 602
        Me.txtGiacTotaleArt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Size = New System.Drawing.Size(755, 42)
        Me.ShapeContainer1.TabIndex = 606
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 543
        Me.LineShape2.X2 = 543
        Me.LineShape2.Y1 = 4
        Me.LineShape2.Y2 = 39
        '
        'LineShape1
        '
        Me.LineShape1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 362
        Me.LineShape1.X2 = 362
        Me.LineShape1.Y1 = 4
        Me.LineShape1.Y2 = 39
        '
        'LineShape3
        '
        Me.LineShape3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 181
        Me.LineShape3.X2 = 181
        Me.LineShape3.Y1 = 3
        Me.LineShape3.Y2 = 38
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.ContextMenuStrip = Me.MnuUltimoFocus
        Me.txtCodArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtCodArticolo.Location = New System.Drawing.Point(3, 109)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(255, 22)
        Me.txtCodArticolo.TabIndex = 1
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
        Me.ImpostaComeUltimoFocusToolStripMenuItem.Image = My.Resources.Resources.text_cursor_24px
        Me.ImpostaComeUltimoFocusToolStripMenuItem.Name = "ImpostaComeUltimoFocusToolStripMenuItem"
        Me.ImpostaComeUltimoFocusToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ImpostaComeUltimoFocusToolStripMenuItem.Text = "Imposta come ultimo focus"
        '
        'CopiaToolStripMenuItem
        '
        Me.CopiaToolStripMenuItem.BackColor = System.Drawing.SystemColors.Info
        Me.CopiaToolStripMenuItem.Image = My.Resources.Resources.copy_24px
        Me.CopiaToolStripMenuItem.Name = "CopiaToolStripMenuItem"
        Me.CopiaToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.CopiaToolStripMenuItem.Text = "Copia"
        '
        'IncollaToolStripMenuItem
        '
        Me.IncollaToolStripMenuItem.BackColor = System.Drawing.SystemColors.Info
        Me.IncollaToolStripMenuItem.Image = My.Resources.Resources.paste_24px
        Me.IncollaToolStripMenuItem.Name = "IncollaToolStripMenuItem"
        Me.IncollaToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.IncollaToolStripMenuItem.Text = "Incolla"
        '
        'lblDescr
        '
        Me.lblDescr.AutoSize = True
        Me.lblDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblDescr.Location = New System.Drawing.Point(3, 6)
        Me.lblDescr.Name = "lblDescr"
        Me.lblDescr.Size = New System.Drawing.Size(66, 13)
        Me.lblDescr.TabIndex = 4
        Me.lblDescr.Text = "Descrizione"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(3, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Cod.Articolo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(3, 307)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Categoria"
        '
        'cmbCategoria
        '
        Me.cmbCategoria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCategoria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCategoria.ContextMenuStrip = Me.MnuUltimoFocus
        Me.cmbCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCategoria.FormattingEnabled = True
        Me.cmbCategoria.Location = New System.Drawing.Point(5, 323)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(126, 21)
        Me.cmbCategoria.TabIndex = 3
        '
        'txtStrCodArt
        '
        Me.txtStrCodArt.BackColor = System.Drawing.Color.PapayaWhip
        Me.txtStrCodArt.Enabled = False
        Me.txtStrCodArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrCodArt.Location = New System.Drawing.Point(86, 85)
        Me.txtStrCodArt.Name = "txtStrCodArt"
        Me.txtStrCodArt.Size = New System.Drawing.Size(38, 22)
        Me.txtStrCodArt.TabIndex = 574
        Me.txtStrCodArt.TabStop = False
        Me.txtStrCodArt.Visible = False
        '
        'txtBarcode
        '
        Me.txtBarcode.ContextMenuStrip = Me.MnuUltimoFocus
        Me.txtBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBarcode.Location = New System.Drawing.Point(3, 182)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(255, 22)
        Me.txtBarcode.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label14.Location = New System.Drawing.Point(3, 166)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 13)
        Me.Label14.TabIndex = 576
        Me.Label14.Text = "Codice a Barre"
        '
        'opzCheiniziaPerDescr
        '
        Me.opzCheiniziaPerDescr.AutoSize = True
        Me.opzCheiniziaPerDescr.Checked = True
        Me.opzCheiniziaPerDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPerDescr.Location = New System.Drawing.Point(7, 45)
        Me.opzCheiniziaPerDescr.Name = "opzCheiniziaPerDescr"
        Me.opzCheiniziaPerDescr.Size = New System.Drawing.Size(102, 17)
        Me.opzCheiniziaPerDescr.TabIndex = 582
        Me.opzCheiniziaPerDescr.TabStop = True
        Me.opzCheiniziaPerDescr.Text = "che inizia per..."
        Me.opzCheiniziaPerDescr.UseVisualStyleBackColor = True
        '
        'opzCheContieneDescr
        '
        Me.opzCheContieneDescr.AutoSize = True
        Me.opzCheContieneDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneDescr.Location = New System.Drawing.Point(114, 45)
        Me.opzCheContieneDescr.Name = "opzCheContieneDescr"
        Me.opzCheContieneDescr.Size = New System.Drawing.Size(100, 17)
        Me.opzCheContieneDescr.TabIndex = 583
        Me.opzCheContieneDescr.Text = "che contiene..."
        Me.opzCheContieneDescr.UseVisualStyleBackColor = True
        '
        'txtIDCategoria
        '
        Me.txtIDCategoria.Location = New System.Drawing.Point(200, 303)
        Me.txtIDCategoria.Name = "txtIDCategoria"
        Me.txtIDCategoria.Size = New System.Drawing.Size(53, 22)
        Me.txtIDCategoria.TabIndex = 590
        Me.txtIDCategoria.Visible = False
        '
        'txtDescrizione
        '
        Me.txtDescrizione.ContextMenuStrip = Me.MnuUltimoFocus
        Me.txtDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtDescrizione.Location = New System.Drawing.Point(3, 22)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(255, 22)
        Me.txtDescrizione.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.lnkGeneraBarcode)
        Me.GroupBox1.Controls.Add(Me.lnkAggiornaDatiProdotto)
        Me.GroupBox1.Controls.Add(Me.lnkAggiornaListini)
        Me.GroupBox1.Controls.Add(Me.lnkAggiornaGiacenze)
        Me.GroupBox1.Controls.Add(Me.lnkAggPrezziArtCompsto)
        Me.GroupBox1.Controls.Add(Me.lnkAggUltimoFornitore)
        Me.GroupBox1.Controls.Add(Me.lnkRicalcolaCostoArtAssemblato)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 393)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(254, 188)
        Me.GroupBox1.TabIndex = 724
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Utilità"
        '
        'lnkGeneraBarcode
        '
        Me.lnkGeneraBarcode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkGeneraBarcode.AutoSize = True
        Me.lnkGeneraBarcode.BackColor = System.Drawing.Color.Transparent
        Me.lnkGeneraBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkGeneraBarcode.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkGeneraBarcode.LinkColor = System.Drawing.Color.Navy
        Me.lnkGeneraBarcode.Location = New System.Drawing.Point(7, 66)
        Me.lnkGeneraBarcode.Name = "lnkGeneraBarcode"
        Me.lnkGeneraBarcode.Size = New System.Drawing.Size(135, 17)
        Me.lnkGeneraBarcode.TabIndex = 737
        Me.lnkGeneraBarcode.TabStop = True
        Me.lnkGeneraBarcode.Text = "Genera codici a barre"
        '
        'lnkAggiornaDatiProdotto
        '
        Me.lnkAggiornaDatiProdotto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkAggiornaDatiProdotto.AutoSize = True
        Me.lnkAggiornaDatiProdotto.BackColor = System.Drawing.Color.Transparent
        Me.lnkAggiornaDatiProdotto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAggiornaDatiProdotto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAggiornaDatiProdotto.LinkColor = System.Drawing.Color.Navy
        Me.lnkAggiornaDatiProdotto.Location = New System.Drawing.Point(7, 90)
        Me.lnkAggiornaDatiProdotto.Name = "lnkAggiornaDatiProdotto"
        Me.lnkAggiornaDatiProdotto.Size = New System.Drawing.Size(145, 17)
        Me.lnkAggiornaDatiProdotto.TabIndex = 735
        Me.lnkAggiornaDatiProdotto.TabStop = True
        Me.lnkAggiornaDatiProdotto.Text = "Aggiorna dati prodotto"
        '
        'lnkAggiornaListini
        '
        Me.lnkAggiornaListini.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkAggiornaListini.AutoSize = True
        Me.lnkAggiornaListini.BackColor = System.Drawing.Color.Transparent
        Me.lnkAggiornaListini.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAggiornaListini.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAggiornaListini.LinkColor = System.Drawing.Color.Navy
        Me.lnkAggiornaListini.Location = New System.Drawing.Point(7, 18)
        Me.lnkAggiornaListini.Name = "lnkAggiornaListini"
        Me.lnkAggiornaListini.Size = New System.Drawing.Size(98, 17)
        Me.lnkAggiornaListini.TabIndex = 597
        Me.lnkAggiornaListini.TabStop = True
        Me.lnkAggiornaListini.Text = "Aggiorna Listini"
        '
        'lnkAggiornaGiacenze
        '
        Me.lnkAggiornaGiacenze.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkAggiornaGiacenze.AutoSize = True
        Me.lnkAggiornaGiacenze.BackColor = System.Drawing.Color.Transparent
        Me.lnkAggiornaGiacenze.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAggiornaGiacenze.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAggiornaGiacenze.LinkColor = System.Drawing.Color.Navy
        Me.lnkAggiornaGiacenze.Location = New System.Drawing.Point(7, 42)
        Me.lnkAggiornaGiacenze.Name = "lnkAggiornaGiacenze"
        Me.lnkAggiornaGiacenze.Size = New System.Drawing.Size(118, 17)
        Me.lnkAggiornaGiacenze.TabIndex = 726
        Me.lnkAggiornaGiacenze.TabStop = True
        Me.lnkAggiornaGiacenze.Text = "Aggiorna Giacenze"
        '
        'lnkAggPrezziArtCompsto
        '
        Me.lnkAggPrezziArtCompsto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkAggPrezziArtCompsto.AutoSize = True
        Me.lnkAggPrezziArtCompsto.BackColor = System.Drawing.Color.Transparent
        Me.lnkAggPrezziArtCompsto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAggPrezziArtCompsto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAggPrezziArtCompsto.LinkColor = System.Drawing.Color.Navy
        Me.lnkAggPrezziArtCompsto.Location = New System.Drawing.Point(7, 138)
        Me.lnkAggPrezziArtCompsto.Name = "lnkAggPrezziArtCompsto"
        Me.lnkAggPrezziArtCompsto.Size = New System.Drawing.Size(212, 17)
        Me.lnkAggPrezziArtCompsto.TabIndex = 725
        Me.lnkAggPrezziArtCompsto.TabStop = True
        Me.lnkAggPrezziArtCompsto.Text = "Agg. Prezzi Elementi art. composto"
        '
        'lnkAggUltimoFornitore
        '
        Me.lnkAggUltimoFornitore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkAggUltimoFornitore.AutoSize = True
        Me.lnkAggUltimoFornitore.BackColor = System.Drawing.Color.Transparent
        Me.lnkAggUltimoFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAggUltimoFornitore.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAggUltimoFornitore.LinkColor = System.Drawing.Color.Navy
        Me.lnkAggUltimoFornitore.Location = New System.Drawing.Point(7, 162)
        Me.lnkAggUltimoFornitore.Name = "lnkAggUltimoFornitore"
        Me.lnkAggUltimoFornitore.Size = New System.Drawing.Size(225, 17)
        Me.lnkAggUltimoFornitore.TabIndex = 729
        Me.lnkAggUltimoFornitore.TabStop = True
        Me.lnkAggUltimoFornitore.Text = "Agg. Ultimo Fornitore da Data Carico"
        '
        'lnkRicalcolaCostoArtAssemblato
        '
        Me.lnkRicalcolaCostoArtAssemblato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkRicalcolaCostoArtAssemblato.AutoSize = True
        Me.lnkRicalcolaCostoArtAssemblato.BackColor = System.Drawing.Color.Transparent
        Me.lnkRicalcolaCostoArtAssemblato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkRicalcolaCostoArtAssemblato.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkRicalcolaCostoArtAssemblato.LinkColor = System.Drawing.Color.Navy
        Me.lnkRicalcolaCostoArtAssemblato.Location = New System.Drawing.Point(7, 114)
        Me.lnkRicalcolaCostoArtAssemblato.Name = "lnkRicalcolaCostoArtAssemblato"
        Me.lnkRicalcolaCostoArtAssemblato.Size = New System.Drawing.Size(190, 17)
        Me.lnkRicalcolaCostoArtAssemblato.TabIndex = 727
        Me.lnkRicalcolaCostoArtAssemblato.TabStop = True
        Me.lnkRicalcolaCostoArtAssemblato.Text = "Ricalcola Costo Prodotto Finale"
        '
        'opzPosizionatiRiga
        '
        Me.opzPosizionatiRiga.AutoSize = True
        Me.opzPosizionatiRiga.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPosizionatiRiga.Location = New System.Drawing.Point(7, 68)
        Me.opzPosizionatiRiga.Name = "opzPosizionatiRiga"
        Me.opzPosizionatiRiga.Size = New System.Drawing.Size(243, 17)
        Me.opzPosizionatiRiga.TabIndex = 728
        Me.opzPosizionatiRiga.Text = "posizionati sulla riga per stampa selezione"
        Me.opzPosizionatiRiga.UseVisualStyleBackColor = True
        '
        'opzVisAssemblati
        '
        Me.opzVisAssemblati.AutoSize = True
        Me.opzVisAssemblati.BackColor = System.Drawing.Color.Transparent
        Me.opzVisAssemblati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzVisAssemblati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzVisAssemblati.ForeColor = System.Drawing.Color.Navy
        Me.opzVisAssemblati.Location = New System.Drawing.Point(5, 605)
        Me.opzVisAssemblati.Name = "opzVisAssemblati"
        Me.opzVisAssemblati.Size = New System.Drawing.Size(126, 17)
        Me.opzVisAssemblati.TabIndex = 724
        Me.opzVisAssemblati.Text = "Prodotti Assemblati"
        Me.opzVisAssemblati.UseVisualStyleBackColor = False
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
        Me.cmbTipologiaArticolo.Location = New System.Drawing.Point(5, 367)
        Me.cmbTipologiaArticolo.Name = "cmbTipologiaArticolo"
        Me.cmbTipologiaArticolo.Size = New System.Drawing.Size(250, 21)
        Me.cmbTipologiaArticolo.TabIndex = 730
        Me.cmbTipologiaArticolo.TabStop = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label28.Location = New System.Drawing.Point(5, 352)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(85, 13)
        Me.Label28.TabIndex = 731
        Me.Label28.Text = "Tipo di Articolo"
        '
        'LinkAnnulla
        '
        Me.LinkAnnulla.AutoSize = True
        Me.LinkAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.LinkAnnulla.Location = New System.Drawing.Point(181, 351)
        Me.LinkAnnulla.Name = "LinkAnnulla"
        Me.LinkAnnulla.Size = New System.Drawing.Size(77, 13)
        Me.LinkAnnulla.TabIndex = 732
        Me.LinkAnnulla.TabStop = True
        Me.LinkAnnulla.Text = "Annulla Filtro"
        '
        'panOpzFiltraCodArt
        '
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzUgualeACodArt)
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheContieneCodArt)
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheIniziaPerCodArt)
        Me.panOpzFiltraCodArt.Location = New System.Drawing.Point(3, 132)
        Me.panOpzFiltraCodArt.Name = "panOpzFiltraCodArt"
        Me.panOpzFiltraCodArt.Size = New System.Drawing.Size(255, 24)
        Me.panOpzFiltraCodArt.TabIndex = 734
        '
        'opzUgualeACodArt
        '
        Me.opzUgualeACodArt.AutoSize = True
        Me.opzUgualeACodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUgualeACodArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzUgualeACodArt.Location = New System.Drawing.Point(192, 4)
        Me.opzUgualeACodArt.Name = "opzUgualeACodArt"
        Me.opzUgualeACodArt.Size = New System.Drawing.Size(66, 17)
        Me.opzUgualeACodArt.TabIndex = 741
        Me.opzUgualeACodArt.Text = "uguale a"
        Me.opzUgualeACodArt.UseVisualStyleBackColor = True
        '
        'opzCheContieneCodArt
        '
        Me.opzCheContieneCodArt.AutoSize = True
        Me.opzCheContieneCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneCodArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCheContieneCodArt.Location = New System.Drawing.Point(98, 4)
        Me.opzCheContieneCodArt.Name = "opzCheContieneCodArt"
        Me.opzCheContieneCodArt.Size = New System.Drawing.Size(87, 17)
        Me.opzCheContieneCodArt.TabIndex = 740
        Me.opzCheContieneCodArt.Text = "che contiene"
        Me.opzCheContieneCodArt.UseVisualStyleBackColor = True
        '
        'opzCheIniziaPerCodArt
        '
        Me.opzCheIniziaPerCodArt.AutoSize = True
        Me.opzCheIniziaPerCodArt.Checked = True
        Me.opzCheIniziaPerCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheIniziaPerCodArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCheIniziaPerCodArt.Location = New System.Drawing.Point(4, 4)
        Me.opzCheIniziaPerCodArt.Name = "opzCheIniziaPerCodArt"
        Me.opzCheIniziaPerCodArt.Size = New System.Drawing.Size(87, 17)
        Me.opzCheIniziaPerCodArt.TabIndex = 739
        Me.opzCheIniziaPerCodArt.TabStop = True
        Me.opzCheIniziaPerCodArt.Text = "che inizia per"
        Me.opzCheIniziaPerCodArt.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.opzCheContieneBarcode)
        Me.Panel3.Controls.Add(Me.opzCheIniziaPerBarcode)
        Me.Panel3.Location = New System.Drawing.Point(3, 205)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(255, 24)
        Me.Panel3.TabIndex = 738
        '
        'opzCheContieneBarcode
        '
        Me.opzCheContieneBarcode.AutoSize = True
        Me.opzCheContieneBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheContieneBarcode.Location = New System.Drawing.Point(98, 4)
        Me.opzCheContieneBarcode.Name = "opzCheContieneBarcode"
        Me.opzCheContieneBarcode.Size = New System.Drawing.Size(91, 17)
        Me.opzCheContieneBarcode.TabIndex = 740
        Me.opzCheContieneBarcode.Text = "che contiene"
        Me.opzCheContieneBarcode.UseVisualStyleBackColor = True
        '
        'opzCheIniziaPerBarcode
        '
        Me.opzCheIniziaPerBarcode.AutoSize = True
        Me.opzCheIniziaPerBarcode.Checked = True
        Me.opzCheIniziaPerBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheIniziaPerBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheIniziaPerBarcode.Location = New System.Drawing.Point(4, 4)
        Me.opzCheIniziaPerBarcode.Name = "opzCheIniziaPerBarcode"
        Me.opzCheIniziaPerBarcode.Size = New System.Drawing.Size(93, 17)
        Me.opzCheIniziaPerBarcode.TabIndex = 739
        Me.opzCheIniziaPerBarcode.TabStop = True
        Me.opzCheIniziaPerBarcode.Text = "che inizia per"
        Me.opzCheIniziaPerBarcode.UseVisualStyleBackColor = True
        '
        'chkMostraPrezziListino
        '
        Me.chkMostraPrezziListino.AutoSize = True
        Me.chkMostraPrezziListino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMostraPrezziListino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkMostraPrezziListino.ForeColor = System.Drawing.Color.Navy
        Me.chkMostraPrezziListino.Location = New System.Drawing.Point(5, 625)
        Me.chkMostraPrezziListino.Name = "chkMostraPrezziListino"
        Me.chkMostraPrezziListino.Size = New System.Drawing.Size(131, 17)
        Me.chkMostraPrezziListino.TabIndex = 601
        Me.chkMostraPrezziListino.Text = "Mostra Prezzi Listino"
        Me.chkMostraPrezziListino.UseVisualStyleBackColor = True
        '
        'cmbListino
        '
        Me.cmbListino.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbListino.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbListino.BackColor = System.Drawing.Color.Lavender
        Me.cmbListino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino.DisplayMember = "Descrizione"
        Me.cmbListino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino.Enabled = False
        Me.cmbListino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbListino.FormattingEnabled = True
        Me.cmbListino.Location = New System.Drawing.Point(4, 647)
        Me.cmbListino.Name = "cmbListino"
        Me.cmbListino.Size = New System.Drawing.Size(250, 21)
        Me.cmbListino.TabIndex = 739
        Me.cmbListino.ValueMember = "IDListino"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label106.Location = New System.Drawing.Point(137, 307)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(38, 13)
        Me.Label106.TabIndex = 1004
        Me.Label106.Text = "Marca"
        '
        'cmbMarca
        '
        Me.cmbMarca.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbMarca.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbMarca.ContextMenuStrip = Me.MnuUltimoFocus
        Me.cmbMarca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMarca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbMarca.FormattingEnabled = True
        Me.cmbMarca.Location = New System.Drawing.Point(137, 323)
        Me.cmbMarca.Name = "cmbMarca"
        Me.cmbMarca.Size = New System.Drawing.Size(117, 21)
        Me.cmbMarca.TabIndex = 1003
        '
        'PanAnagrafica
        '
        Me.PanAnagrafica.Controls.Add(Me.btnClienti)
        Me.PanAnagrafica.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.PanAnagrafica.Controls.Add(Me.txtCercaXNominativo)
        Me.PanAnagrafica.Controls.Add(Me.txtIDFornitore)
        Me.PanAnagrafica.Controls.Add(Me.Label4)
        Me.PanAnagrafica.Location = New System.Drawing.Point(2, 234)
        Me.PanAnagrafica.Name = "PanAnagrafica"
        Me.PanAnagrafica.Size = New System.Drawing.Size(260, 65)
        Me.PanAnagrafica.TabIndex = 1005
        '
        'btnClienti
        '
        Me.btnClienti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClienti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnClienti.Image = CType(resources.GetObject("btnClienti.Image"), System.Drawing.Image)
        Me.btnClienti.Location = New System.Drawing.Point(229, 29)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(30, 30)
        Me.btnClienti.TabIndex = 713
        Me.btnClienti.UseVisualStyleBackColor = False
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.White
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(208, 33)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 712
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXNominativo.ContextMenuStrip = Me.MnuUltimoFocus
        Me.txtCercaXNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(5, 33)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(222, 22)
        Me.txtCercaXNominativo.TabIndex = 711
        '
        'txtIDFornitore
        '
        Me.txtIDFornitore.Location = New System.Drawing.Point(103, 5)
        Me.txtIDFornitore.Name = "txtIDFornitore"
        Me.txtIDFornitore.Size = New System.Drawing.Size(27, 22)
        Me.txtIDFornitore.TabIndex = 564
        Me.txtIDFornitore.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(5, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 561
        Me.Label4.Text = "Ultimo Fornitore"
        '
        'chkArtBackup
        '
        Me.chkArtBackup.AutoSize = True
        Me.chkArtBackup.BackColor = System.Drawing.Color.Transparent
        Me.chkArtBackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkArtBackup.ForeColor = System.Drawing.Color.Black
        Me.chkArtBackup.Location = New System.Drawing.Point(148, 162)
        Me.chkArtBackup.Name = "chkArtBackup"
        Me.chkArtBackup.Size = New System.Drawing.Size(107, 17)
        Me.chkArtBackup.TabIndex = 1011
        Me.chkArtBackup.Text = "Articolo Backup"
        Me.chkArtBackup.UseVisualStyleBackColor = False
        Me.chkArtBackup.Visible = False
        '
        'PanRicerche
        '
        Me.PanRicerche.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanRicerche.BackColor = System.Drawing.SystemColors.Control
        Me.PanRicerche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanRicerche.Controls.Add(Me.chkArticoliContrassegnato)
        Me.PanRicerche.Controls.Add(Me.chkAttivaPaginazione)
        Me.PanRicerche.Controls.Add(Me.chkArtBackup)
        Me.PanRicerche.Controls.Add(Me.chkFiltraInTempoReale)
        Me.PanRicerche.Controls.Add(Me.chkProdottiECommerce)
        Me.PanRicerche.Controls.Add(Me.PanAnagrafica)
        Me.PanRicerche.Controls.Add(Me.cmbMarca)
        Me.PanRicerche.Controls.Add(Me.Label106)
        Me.PanRicerche.Controls.Add(Me.cmbListino)
        Me.PanRicerche.Controls.Add(Me.chkMostraPrezziListino)
        Me.PanRicerche.Controls.Add(Me.Panel3)
        Me.PanRicerche.Controls.Add(Me.panOpzFiltraCodArt)
        Me.PanRicerche.Controls.Add(Me.LinkAnnulla)
        Me.PanRicerche.Controls.Add(Me.Label28)
        Me.PanRicerche.Controls.Add(Me.cmbTipologiaArticolo)
        Me.PanRicerche.Controls.Add(Me.opzVisAssemblati)
        Me.PanRicerche.Controls.Add(Me.opzPosizionatiRiga)
        Me.PanRicerche.Controls.Add(Me.GroupBox1)
        Me.PanRicerche.Controls.Add(Me.txtDescrizione)
        Me.PanRicerche.Controls.Add(Me.txtIDCategoria)
        Me.PanRicerche.Controls.Add(Me.opzCheContieneDescr)
        Me.PanRicerche.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.PanRicerche.Controls.Add(Me.Label14)
        Me.PanRicerche.Controls.Add(Me.txtBarcode)
        Me.PanRicerche.Controls.Add(Me.txtStrCodArt)
        Me.PanRicerche.Controls.Add(Me.cmbCategoria)
        Me.PanRicerche.Controls.Add(Me.Label3)
        Me.PanRicerche.Controls.Add(Me.Label5)
        Me.PanRicerche.Controls.Add(Me.lblDescr)
        Me.PanRicerche.Controls.Add(Me.txtCodArticolo)
        Me.PanRicerche.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanRicerche.Location = New System.Drawing.Point(3, 3)
        Me.PanRicerche.Name = "PanRicerche"
        Me.PanRicerche.Size = New System.Drawing.Size(265, 676)
        Me.PanRicerche.TabIndex = 500
        '
        'chkArticoliContrassegnato
        '
        Me.chkArticoliContrassegnato.AutoSize = True
        Me.chkArticoliContrassegnato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkArticoliContrassegnato.ForeColor = System.Drawing.Color.Navy
        Me.chkArticoliContrassegnato.Location = New System.Drawing.Point(5, 585)
        Me.chkArticoliContrassegnato.Name = "chkArticoliContrassegnato"
        Me.chkArticoliContrassegnato.Size = New System.Drawing.Size(230, 17)
        Me.chkArticoliContrassegnato.TabIndex = 1012
        Me.chkArticoliContrassegnato.Text = "Prodotti contrassegnati / Da revisionare"
        Me.chkArticoliContrassegnato.UseVisualStyleBackColor = True
        Me.chkArticoliContrassegnato.Visible = False
        '
        'chkAttivaPaginazione
        '
        Me.chkAttivaPaginazione.AutoSize = True
        Me.chkAttivaPaginazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAttivaPaginazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkAttivaPaginazione.ForeColor = System.Drawing.Color.Navy
        Me.chkAttivaPaginazione.Location = New System.Drawing.Point(137, 626)
        Me.chkAttivaPaginazione.Name = "chkAttivaPaginazione"
        Me.chkAttivaPaginazione.Size = New System.Drawing.Size(121, 17)
        Me.chkAttivaPaginazione.TabIndex = 768
        Me.chkAttivaPaginazione.Text = "Attiva Paginazione"
        Me.chkAttivaPaginazione.UseVisualStyleBackColor = True
        '
        'chkFiltraInTempoReale
        '
        Me.chkFiltraInTempoReale.AutoSize = True
        Me.chkFiltraInTempoReale.Checked = True
        Me.chkFiltraInTempoReale.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFiltraInTempoReale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkFiltraInTempoReale.Location = New System.Drawing.Point(129, 3)
        Me.chkFiltraInTempoReale.Name = "chkFiltraInTempoReale"
        Me.chkFiltraInTempoReale.Size = New System.Drawing.Size(129, 17)
        Me.chkFiltraInTempoReale.TabIndex = 1007
        Me.chkFiltraInTempoReale.Text = "Filtra in tempo reale"
        Me.chkFiltraInTempoReale.UseVisualStyleBackColor = True
        '
        'chkProdottiECommerce
        '
        Me.chkProdottiECommerce.AutoSize = True
        Me.chkProdottiECommerce.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkProdottiECommerce.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkProdottiECommerce.ForeColor = System.Drawing.Color.Navy
        Me.chkProdottiECommerce.Location = New System.Drawing.Point(130, 604)
        Me.chkProdottiECommerce.Name = "chkProdottiECommerce"
        Me.chkProdottiECommerce.Size = New System.Drawing.Size(134, 17)
        Me.chkProdottiECommerce.TabIndex = 1006
        Me.chkProdottiECommerce.Text = "Prodotti E-Commerce"
        Me.chkProdottiECommerce.UseVisualStyleBackColor = True
        '
        'panScrollRecord
        '
        Me.panScrollRecord.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panScrollRecord.Controls.Add(Me.lblPageStart)
        Me.panScrollRecord.Controls.Add(Me.Label7)
        Me.panScrollRecord.Controls.Add(Me.lblTotRows)
        Me.panScrollRecord.Controls.Add(Me.btnPrecedente)
        Me.panScrollRecord.Controls.Add(Me.btnPrimo)
        Me.panScrollRecord.Controls.Add(Me.btnUltimo)
        Me.panScrollRecord.Controls.Add(Me.btnSuccessivo)
        Me.panScrollRecord.Location = New System.Drawing.Point(273, 518)
        Me.panScrollRecord.Name = "panScrollRecord"
        Me.panScrollRecord.Size = New System.Drawing.Size(758, 30)
        Me.panScrollRecord.TabIndex = 737
        '
        'lblPageStart
        '
        Me.lblPageStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPageStart.AutoSize = True
        Me.lblPageStart.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageStart.ForeColor = System.Drawing.Color.Blue
        Me.lblPageStart.Location = New System.Drawing.Point(293, 6)
        Me.lblPageStart.Name = "lblPageStart"
        Me.lblPageStart.Size = New System.Drawing.Size(15, 17)
        Me.lblPageStart.TabIndex = 751
        Me.lblPageStart.Text = "0"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(314, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 17)
        Me.Label7.TabIndex = 750
        Me.Label7.Text = "di"
        '
        'lblTotRows
        '
        Me.lblTotRows.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotRows.AutoSize = True
        Me.lblTotRows.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotRows.ForeColor = System.Drawing.Color.Blue
        Me.lblTotRows.Location = New System.Drawing.Point(342, 6)
        Me.lblTotRows.Name = "lblTotRows"
        Me.lblTotRows.Size = New System.Drawing.Size(15, 17)
        Me.lblTotRows.TabIndex = 749
        Me.lblTotRows.Text = "0"
        '
        'btnPrecedente
        '
        Me.btnPrecedente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrecedente.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnPrecedente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrecedente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrecedente.ForeColor = System.Drawing.Color.White
        Me.btnPrecedente.Location = New System.Drawing.Point(75, 1)
        Me.btnPrecedente.Name = "btnPrecedente"
        Me.btnPrecedente.Size = New System.Drawing.Size(70, 28)
        Me.btnPrecedente.TabIndex = 747
        Me.btnPrecedente.Text = "<"
        Me.btnPrecedente.UseVisualStyleBackColor = False
        '
        'btnPrimo
        '
        Me.btnPrimo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrimo.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnPrimo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrimo.ForeColor = System.Drawing.Color.White
        Me.btnPrimo.Location = New System.Drawing.Point(5, 1)
        Me.btnPrimo.Name = "btnPrimo"
        Me.btnPrimo.Size = New System.Drawing.Size(70, 28)
        Me.btnPrimo.TabIndex = 748
        Me.btnPrimo.Text = "<<"
        Me.btnPrimo.UseVisualStyleBackColor = False
        '
        'btnUltimo
        '
        Me.btnUltimo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUltimo.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnUltimo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUltimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUltimo.ForeColor = System.Drawing.Color.White
        Me.btnUltimo.Location = New System.Drawing.Point(215, 1)
        Me.btnUltimo.Name = "btnUltimo"
        Me.btnUltimo.Size = New System.Drawing.Size(70, 28)
        Me.btnUltimo.TabIndex = 745
        Me.btnUltimo.Text = ">>"
        Me.btnUltimo.UseVisualStyleBackColor = False
        '
        'btnSuccessivo
        '
        Me.btnSuccessivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSuccessivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnSuccessivo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSuccessivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSuccessivo.ForeColor = System.Drawing.Color.White
        Me.btnSuccessivo.Location = New System.Drawing.Point(145, 1)
        Me.btnSuccessivo.Name = "btnSuccessivo"
        Me.btnSuccessivo.Size = New System.Drawing.Size(70, 28)
        Me.btnSuccessivo.TabIndex = 746
        Me.btnSuccessivo.Text = ">"
        Me.btnSuccessivo.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "ID Articolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "CodiceArticolo"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cod.Articolo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "CodiceArtSostituito"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cod.Art Sostituito"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Barcode"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Barcode"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "IDcategorie"
        Me.DataGridViewTextBoxColumn6.HeaderText = "IDcategorie"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.Width = 400
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "categoria"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Categoria"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "UM"
        Me.DataGridViewTextBoxColumn10.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "IDCodiceIva"
        Me.DataGridViewTextBoxColumn11.HeaderText = "IDCodiceIva"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "PrezzoFornitore"
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = "0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn12.HeaderText = "Prz. Acquisto (iva escl.)"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "PrezzoFornitoreIvato"
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn13.HeaderText = "Prz. Acquisto (Ivato)"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Sc1Art"
        DataGridViewCellStyle24.NullValue = "0"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn14.HeaderText = "Sc.% 1"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 60
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Sc2Art"
        DataGridViewCellStyle25.NullValue = "0"
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn15.HeaderText = "Sc.% 2"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 60
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Sc3Art"
        DataGridViewCellStyle26.NullValue = "0"
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn16.HeaderText = "Sc.% 3"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 60
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "CostoMedio"
        DataGridViewCellStyle27.Format = "N4"
        DataGridViewCellStyle27.NullValue = "0"
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn17.HeaderText = "Costo Medio"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 60
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "AliquotaIva"
        DataGridViewCellStyle28.Format = "N2"
        DataGridViewCellStyle28.NullValue = "0"
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn18.HeaderText = "% Aliq. Iva "
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 60
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "QtàDisponibile"
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.DarkGreen
        DataGridViewCellStyle29.Format = "N2"
        DataGridViewCellStyle29.NullValue = "0"
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn19.HeaderText = "Qtà Dispon."
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 70
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "QtàMinima"
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn20.HeaderText = "Qtà Minima"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 70
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "UltimoFornitore"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.DarkGreen
        DataGridViewCellStyle31.Format = "N2"
        DataGridViewCellStyle31.NullValue = "0"
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn21.HeaderText = "Ultimo Fornitore"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 160
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "selezionato"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn22.HeaderText = "selezionato"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 70
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "IDTipologiaArticolo"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn23.HeaderText = "Tipologoa Art."
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 160
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "IDAnagraficaFornitore"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.DarkGreen
        DataGridViewCellStyle34.Format = "N2"
        DataGridViewCellStyle34.NullValue = "0"
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn24.HeaderText = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 160
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "IDTipologiaArticolo"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn25.HeaderText = "Tipologoa Art."
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 70
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "IDAnagraficaFornitore"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle36.Format = "N2"
        DataGridViewCellStyle36.NullValue = "0"
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn26.HeaderText = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 160
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "IDAnagraficaFornitore"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle37.Format = "N2"
        DataGridViewCellStyle37.NullValue = "0"
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn27.HeaderText = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "IDTipologiaArticolo"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle38.Format = "N2"
        DataGridViewCellStyle38.NullValue = "0"
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn28.HeaderText = "Tipologoa Art."
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "IDAnagraficaFornitore"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle39.Format = "N2"
        DataGridViewCellStyle39.NullValue = "0"
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn29.HeaderText = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Visible = False
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "UltimoFornitore"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle40.Format = "N2"
        DataGridViewCellStyle40.NullValue = "0"
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn30.HeaderText = "Ultimo Fornitore"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Width = 160
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "selezionato"
        Me.DataGridViewTextBoxColumn31.HeaderText = "selezionato"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 160
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "IDTipologiaArticolo"
        Me.DataGridViewTextBoxColumn32.HeaderText = "Tipologoa Art."
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn33.HeaderText = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn34.HeaderText = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.Visible = False
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "NewGiacenza"
        Me.DataGridViewTextBoxColumn35.HeaderText = "NewGiacenza"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2, Me.LineShape1, Me.LineShape3})
        Me.ShapeContainer2.Size = New System.Drawing.Size(721, 42)
        Me.ShapeContainer2.TabIndex = 606
        Me.ShapeContainer2.TabStop = False
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer1"
        Me.ShapeContainer3.Size = New System.Drawing.Size(755, 42)
        Me.ShapeContainer3.TabIndex = 606
        Me.ShapeContainer3.TabStop = False
        '
        'Elenco_Articoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1038, 681)
        Me.Controls.Add(Me.panScrollRecord)
        Me.Controls.Add(Me.dgArticolo)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.panPulsantiInbasso)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanRicerche)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "Elenco_Articoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Articoli"
        CType(Me.dgArticolo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStampa.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.panPulsantiInbasso.ResumeLayout(False)
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuEsporta.ResumeLayout(False)
        Me.ContextMenuStampaEtichette.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.MnuUltimoFocus.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.panOpzFiltraCodArt.ResumeLayout(False)
        Me.panOpzFiltraCodArt.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PanAnagrafica.ResumeLayout(False)
        Me.PanAnagrafica.PerformLayout()
        Me.PanRicerche.ResumeLayout(False)
        Me.PanRicerche.PerformLayout()
        Me.panScrollRecord.ResumeLayout(False)
        Me.panScrollRecord.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
