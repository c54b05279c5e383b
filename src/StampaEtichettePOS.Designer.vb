Partial Class StampaEtichettePOS
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaEtichettePOS))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rpt30x80 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.rptEtichtte = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.dgArtPerEtichetta = New System.Windows.Forms.DataGridView()
        Me.col_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Elimina = New System.Windows.Forms.DataGridViewImageColumn()
        Me.col_NEtichette = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CodArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_prezzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrezzoAcquisto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDTaglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colParthFileImmagineArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblNumArtDaStampare = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblTotArtFiltrati = New System.Windows.Forms.Label()
        Me.btnAnteprimaStampa = New System.Windows.Forms.Button()
        Me.btnAnnulla_Click = New System.Windows.Forms.Button()
        Me.txtValoreCella = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.opzStampaBordo = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbModelloEtichette = New System.Windows.Forms.ComboBox()
        Me.opzStampa = New System.Windows.Forms.CheckBox()
        Me.txtIDListino = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.cmbListino = New System.Windows.Forms.ComboBox()
        Me.opzStampaIntest = New System.Windows.Forms.CheckBox()
        Me.txtIntestazione = New System.Windows.Forms.TextBox()
        Me.txtIDArt = New System.Windows.Forms.TextBox()
        Me.opzBarcode = New System.Windows.Forms.CheckBox()
        Me.chkStringa = New System.Windows.Forms.CheckBox()
        Me.txtSerialeLotto = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbDimPrezzo = New System.Windows.Forms.ComboBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cmbTipoCodifica = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkCompress = New System.Windows.Forms.CheckBox()
        Me.cmbPercIngrBarcode = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblStampPredef = New System.Windows.Forms.Label()
        Me.cmbCarattere = New System.Windows.Forms.ComboBox()
        Me.cmbDimFont = New System.Windows.Forms.ComboBox()
        Me.opzNormale = New System.Windows.Forms.RadioButton()
        Me.opzGrassetto = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.opzCorsivo = New System.Windows.Forms.RadioButton()
        Me.dgElencoArticoli = New System.Windows.Forms.DataGridView()
        Me.col_AddArt = New System.Windows.Forms.DataGridViewImageColumn()
        Me.IDArticolo_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDcategorie_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArticolo_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrigine_Taglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrigine_IDTaglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrigine_IDColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrigine_Colore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Giacenza_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrigine_Magazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrigine_IDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDTipologiaArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.grpRIcerca = New System.Windows.Forms.Panel()
        Me.btnSelArticoli_Click = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblAnnullaFiltro = New System.Windows.Forms.LinkLabel()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.txtRicerca = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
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
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopiaCelleSelezionateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DTStampaEtichetteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.DTStampaEtichetteBindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel2.SuspendLayout()
        CType(Me.dgArtPerEtichetta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.dgElencoArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.grpRIcerca.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.DTStampaEtichetteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTStampaEtichetteBindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.rpt30x80)
        Me.Panel2.Controls.Add(Me.rptEtichtte)
        Me.Panel2.Location = New System.Drawing.Point(462, 21)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(435, 597)
        Me.Panel2.TabIndex = 2
        '
        'rpt30x80
        '
        Me.rpt30x80.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rpt30x80.DocumentMapWidth = 1
        Me.rpt30x80.LocalReport.ReportEmbeddedResource = "GalsaNor.rptEtich30x80A42col.rdlc"
        Me.rpt30x80.Location = New System.Drawing.Point(0, 0)
        Me.rpt30x80.Name = "rpt30x80"
        Me.rpt30x80.ServerReport.BearerToken = Nothing
        Me.rpt30x80.Size = New System.Drawing.Size(435, 597)
        Me.rpt30x80.TabIndex = 4
        '
        'rptEtichtte
        '
        Me.rptEtichtte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rptEtichtte.DocumentMapWidth = 1
        ReportDataSource1.Name = "DTStampaEtichette"
        ReportDataSource1.Value = Me.DTStampaEtichetteBindingSource
        Me.rptEtichtte.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptEtichtte.LocalReport.ReportEmbeddedResource = "GalsaNor.rptEtich63x4barcode.rdlc"
        Me.rptEtichtte.Location = New System.Drawing.Point(0, 0)
        Me.rptEtichtte.Name = "rptEtichtte"
        Me.rptEtichtte.ServerReport.BearerToken = Nothing
        Me.rptEtichtte.Size = New System.Drawing.Size(435, 597)
        Me.rptEtichtte.TabIndex = 3
        '
        'dgArtPerEtichetta
        '
        Me.dgArtPerEtichetta.AllowUserToAddRows = False
        Me.dgArtPerEtichetta.AllowUserToDeleteRows = False
        Me.dgArtPerEtichetta.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgArtPerEtichetta.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgArtPerEtichetta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArtPerEtichetta.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_ID, Me.col_IDArticolo, Me.col_Elimina, Me.col_NEtichette, Me.col_CodArt, Me.col_Descrizione, Me.col_barcode, Me.col_prezzo, Me.colPrezzoAcquisto, Me.colTaglia, Me.colColore, Me.colIDTaglia, Me.colIDColore, Me.colParthFileImmagineArt})
        Me.dgArtPerEtichetta.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgArtPerEtichetta.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgArtPerEtichetta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgArtPerEtichetta.GridColor = System.Drawing.Color.Gainsboro
        Me.dgArtPerEtichetta.Location = New System.Drawing.Point(0, 0)
        Me.dgArtPerEtichetta.MultiSelect = False
        Me.dgArtPerEtichetta.Name = "dgArtPerEtichetta"
        Me.dgArtPerEtichetta.RowHeadersVisible = False
        Me.dgArtPerEtichetta.RowHeadersWidth = 20
        Me.dgArtPerEtichetta.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgArtPerEtichetta.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgArtPerEtichetta.Size = New System.Drawing.Size(398, 219)
        Me.dgArtPerEtichetta.TabIndex = 0
        '
        'col_ID
        '
        Me.col_ID.DataPropertyName = "ID"
        Me.col_ID.HeaderText = "ID"
        Me.col_ID.Name = "col_ID"
        Me.col_ID.ReadOnly = True
        Me.col_ID.Visible = False
        Me.col_ID.Width = 40
        '
        'col_IDArticolo
        '
        Me.col_IDArticolo.HeaderText = "IDArticolo"
        Me.col_IDArticolo.Name = "col_IDArticolo"
        Me.col_IDArticolo.ReadOnly = True
        Me.col_IDArticolo.Visible = False
        Me.col_IDArticolo.Width = 70
        '
        'col_Elimina
        '
        Me.col_Elimina.HeaderText = "Elimina"
        Me.col_Elimina.Image = My.Resources.Resources.img_del_in_dg
        Me.col_Elimina.MinimumWidth = 50
        Me.col_Elimina.Name = "col_Elimina"
        Me.col_Elimina.ReadOnly = True
        Me.col_Elimina.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Elimina.ToolTipText = "Elimina"
        Me.col_Elimina.Width = 50
        '
        'col_NEtichette
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = "1"
        Me.col_NEtichette.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_NEtichette.HeaderText = "Numero Etichette"
        Me.col_NEtichette.MinimumWidth = 60
        Me.col_NEtichette.Name = "col_NEtichette"
        Me.col_NEtichette.Width = 60
        '
        'col_CodArt
        '
        Me.col_CodArt.HeaderText = "Cod.Art."
        Me.col_CodArt.Name = "col_CodArt"
        '
        'col_Descrizione
        '
        Me.col_Descrizione.HeaderText = "Descrizione"
        Me.col_Descrizione.Name = "col_Descrizione"
        Me.col_Descrizione.Width = 250
        '
        'col_barcode
        '
        Me.col_barcode.HeaderText = "barcode"
        Me.col_barcode.Name = "col_barcode"
        Me.col_barcode.ReadOnly = True
        '
        'col_prezzo
        '
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.col_prezzo.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_prezzo.HeaderText = "Prezzo"
        Me.col_prezzo.Name = "col_prezzo"
        Me.col_prezzo.Width = 80
        '
        'colPrezzoAcquisto
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.colPrezzoAcquisto.DefaultCellStyle = DataGridViewCellStyle5
        Me.colPrezzoAcquisto.HeaderText = "Prz. Acquisto"
        Me.colPrezzoAcquisto.Name = "colPrezzoAcquisto"
        '
        'colTaglia
        '
        Me.colTaglia.HeaderText = "Taglia"
        Me.colTaglia.Name = "colTaglia"
        '
        'colColore
        '
        Me.colColore.HeaderText = "Colore"
        Me.colColore.Name = "colColore"
        '
        'colIDTaglia
        '
        Me.colIDTaglia.HeaderText = "IDTaglia"
        Me.colIDTaglia.Name = "colIDTaglia"
        Me.colIDTaglia.Visible = False
        '
        'colIDColore
        '
        Me.colIDColore.HeaderText = "IDColore"
        Me.colIDColore.Name = "colIDColore"
        Me.colIDColore.Visible = False
        '
        'colParthFileImmagineArt
        '
        Me.colParthFileImmagineArt.HeaderText = "FileImmagineArt"
        Me.colParthFileImmagineArt.Name = "colParthFileImmagineArt"
        '
        'lblNumArtDaStampare
        '
        Me.lblNumArtDaStampare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumArtDaStampare.AutoSize = True
        Me.lblNumArtDaStampare.BackColor = System.Drawing.Color.Transparent
        Me.lblNumArtDaStampare.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumArtDaStampare.ForeColor = System.Drawing.Color.White
        Me.lblNumArtDaStampare.Location = New System.Drawing.Point(11, 27)
        Me.lblNumArtDaStampare.Name = "lblNumArtDaStampare"
        Me.lblNumArtDaStampare.Size = New System.Drawing.Size(182, 21)
        Me.lblNumArtDaStampare.TabIndex = 698
        Me.lblNumArtDaStampare.Text = "N° Articoli da Stampare: "
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel5.Controls.Add(Me.lblTotArtFiltrati)
        Me.Panel5.Controls.Add(Me.btnAnteprimaStampa)
        Me.Panel5.Controls.Add(Me.btnAnnulla_Click)
        Me.Panel5.Controls.Add(Me.txtValoreCella)
        Me.Panel5.Controls.Add(Me.lblNumArtDaStampare)
        Me.Panel5.Controls.Add(Me.TextBox1)
        Me.Panel5.Location = New System.Drawing.Point(6, 624)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(891, 52)
        Me.Panel5.TabIndex = 5
        '
        'lblTotArtFiltrati
        '
        Me.lblTotArtFiltrati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotArtFiltrati.AutoSize = True
        Me.lblTotArtFiltrati.BackColor = System.Drawing.Color.Transparent
        Me.lblTotArtFiltrati.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotArtFiltrati.ForeColor = System.Drawing.Color.White
        Me.lblTotArtFiltrati.Location = New System.Drawing.Point(11, 2)
        Me.lblTotArtFiltrati.Name = "lblTotArtFiltrati"
        Me.lblTotArtFiltrati.Size = New System.Drawing.Size(137, 21)
        Me.lblTotArtFiltrati.TabIndex = 900
        Me.lblTotArtFiltrati.Text = "N° Articoli Filtrati: "
        '
        'btnAnteprimaStampa
        '
        Me.btnAnteprimaStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnteprimaStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnteprimaStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnteprimaStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnteprimaStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnteprimaStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnteprimaStampa.ForeColor = System.Drawing.Color.Black
        Me.btnAnteprimaStampa.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnAnteprimaStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnteprimaStampa.Location = New System.Drawing.Point(664, 6)
        Me.btnAnteprimaStampa.Name = "btnAnteprimaStampa"
        Me.btnAnteprimaStampa.Size = New System.Drawing.Size(110, 40)
        Me.btnAnteprimaStampa.TabIndex = 897
        Me.btnAnteprimaStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di stampa"
        Me.btnAnteprimaStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnteprimaStampa.UseVisualStyleBackColor = False
        '
        'btnAnnulla_Click
        '
        Me.btnAnnulla_Click.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla_Click.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnnulla_Click.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnnulla_Click.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnulla_Click.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla_Click.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla_Click.ForeColor = System.Drawing.Color.Black
        Me.btnAnnulla_Click.Image = My.Resources.Resources.win10_exit_32px
        Me.btnAnnulla_Click.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla_Click.Location = New System.Drawing.Point(774, 6)
        Me.btnAnnulla_Click.Name = "btnAnnulla_Click"
        Me.btnAnnulla_Click.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla_Click.TabIndex = 898
        Me.btnAnnulla_Click.TabStop = False
        Me.btnAnnulla_Click.Text = "Chiudi"
        Me.btnAnnulla_Click.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla_Click.UseVisualStyleBackColor = False
        '
        'txtValoreCella
        '
        Me.txtValoreCella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValoreCella.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtValoreCella.Location = New System.Drawing.Point(561, 3)
        Me.txtValoreCella.Name = "txtValoreCella"
        Me.txtValoreCella.Size = New System.Drawing.Size(59, 20)
        Me.txtValoreCella.TabIndex = 704
        Me.txtValoreCella.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(561, 17)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(31, 20)
        Me.TextBox1.TabIndex = 603
        Me.TextBox1.Visible = False
        '
        'opzStampaBordo
        '
        Me.opzStampaBordo.AutoSize = True
        Me.opzStampaBordo.Checked = True
        Me.opzStampaBordo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzStampaBordo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaBordo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzStampaBordo.ForeColor = System.Drawing.Color.Navy
        Me.opzStampaBordo.Location = New System.Drawing.Point(10, 37)
        Me.opzStampaBordo.Name = "opzStampaBordo"
        Me.opzStampaBordo.Size = New System.Drawing.Size(99, 17)
        Me.opzStampaBordo.TabIndex = 630
        Me.opzStampaBordo.Text = "Stampa Bordo"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Location = New System.Drawing.Point(7, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 13)
        Me.Label14.TabIndex = 624
        Me.Label14.Text = "Mod.Etichette:"
        '
        'cmbModelloEtichette
        '
        Me.cmbModelloEtichette.BackColor = System.Drawing.Color.Lavender
        Me.cmbModelloEtichette.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbModelloEtichette.DisplayMember = "Magazzino"
        Me.cmbModelloEtichette.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModelloEtichette.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbModelloEtichette.FormattingEnabled = True
        Me.cmbModelloEtichette.Location = New System.Drawing.Point(7, 25)
        Me.cmbModelloEtichette.Name = "cmbModelloEtichette"
        Me.cmbModelloEtichette.Size = New System.Drawing.Size(375, 21)
        Me.cmbModelloEtichette.TabIndex = 623
        Me.cmbModelloEtichette.ValueMember = "IDMagazzino"
        '
        'opzStampa
        '
        Me.opzStampa.AutoSize = True
        Me.opzStampa.Checked = True
        Me.opzStampa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzStampa.ForeColor = System.Drawing.Color.Navy
        Me.opzStampa.Location = New System.Drawing.Point(134, 37)
        Me.opzStampa.Name = "opzStampa"
        Me.opzStampa.Size = New System.Drawing.Size(100, 17)
        Me.opzStampa.TabIndex = 629
        Me.opzStampa.Text = "Stampa Prezzo"
        '
        'txtIDListino
        '
        Me.txtIDListino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDListino.Location = New System.Drawing.Point(355, 3)
        Me.txtIDListino.Name = "txtIDListino"
        Me.txtIDListino.Size = New System.Drawing.Size(25, 22)
        Me.txtIDListino.TabIndex = 627
        Me.txtIDListino.Visible = False
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label76.ForeColor = System.Drawing.Color.Navy
        Me.Label76.Location = New System.Drawing.Point(211, 3)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(44, 13)
        Me.Label76.TabIndex = 626
        Me.Label76.Text = "Listino:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.BottomLeft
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
        Me.cmbListino.Location = New System.Drawing.Point(211, 21)
        Me.cmbListino.Name = "cmbListino"
        Me.cmbListino.Size = New System.Drawing.Size(168, 21)
        Me.cmbListino.TabIndex = 625
        Me.cmbListino.ValueMember = "IDListino"
        '
        'opzStampaIntest
        '
        Me.opzStampaIntest.AutoSize = True
        Me.opzStampaIntest.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzStampaIntest.ForeColor = System.Drawing.Color.Navy
        Me.opzStampaIntest.Location = New System.Drawing.Point(10, 60)
        Me.opzStampaIntest.Name = "opzStampaIntest"
        Me.opzStampaIntest.Size = New System.Drawing.Size(108, 17)
        Me.opzStampaIntest.TabIndex = 634
        Me.opzStampaIntest.Text = "Stampa Azienda"
        '
        'txtIntestazione
        '
        Me.txtIntestazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIntestazione.Location = New System.Drawing.Point(134, 57)
        Me.txtIntestazione.Name = "txtIntestazione"
        Me.txtIntestazione.Size = New System.Drawing.Size(245, 22)
        Me.txtIntestazione.TabIndex = 633
        '
        'txtIDArt
        '
        Me.txtIDArt.Location = New System.Drawing.Point(102, 3)
        Me.txtIDArt.Name = "txtIDArt"
        Me.txtIDArt.Size = New System.Drawing.Size(32, 20)
        Me.txtIDArt.TabIndex = 603
        Me.txtIDArt.Visible = False
        '
        'opzBarcode
        '
        Me.opzBarcode.AutoSize = True
        Me.opzBarcode.Checked = True
        Me.opzBarcode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzBarcode.ForeColor = System.Drawing.Color.Navy
        Me.opzBarcode.Location = New System.Drawing.Point(134, 12)
        Me.opzBarcode.Name = "opzBarcode"
        Me.opzBarcode.Size = New System.Drawing.Size(109, 17)
        Me.opzBarcode.TabIndex = 630
        Me.opzBarcode.Text = "Stampa Barcode"
        '
        'chkStringa
        '
        Me.chkStringa.AutoSize = True
        Me.chkStringa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkStringa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkStringa.ForeColor = System.Drawing.Color.Navy
        Me.chkStringa.Location = New System.Drawing.Point(10, 12)
        Me.chkStringa.Name = "chkStringa"
        Me.chkStringa.Size = New System.Drawing.Size(116, 17)
        Me.chkStringa.TabIndex = 136
        Me.chkStringa.Text = "Visualizza Stringa"
        '
        'txtSerialeLotto
        '
        Me.txtSerialeLotto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSerialeLotto.Location = New System.Drawing.Point(386, 3)
        Me.txtSerialeLotto.Name = "txtSerialeLotto"
        Me.txtSerialeLotto.Size = New System.Drawing.Size(45, 22)
        Me.txtSerialeLotto.TabIndex = 518
        Me.txtSerialeLotto.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(309, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 13)
        Me.Label3.TabIndex = 607
        Me.Label3.Text = "Dim. Font Prezzo"
        Me.Label3.Visible = False
        '
        'cmbDimPrezzo
        '
        Me.cmbDimPrezzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbDimPrezzo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDimPrezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbDimPrezzo.Items.AddRange(New Object() {"7,5", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22"})
        Me.cmbDimPrezzo.Location = New System.Drawing.Point(310, 65)
        Me.cmbDimPrezzo.Name = "cmbDimPrezzo"
        Me.cmbDimPrezzo.Size = New System.Drawing.Size(95, 21)
        Me.cmbDimPrezzo.TabIndex = 606
        Me.cmbDimPrezzo.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.cmbTipoCodifica)
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.chkCompress)
        Me.Panel6.Controls.Add(Me.cmbPercIngrBarcode)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.cmbListino)
        Me.Panel6.Controls.Add(Me.Label76)
        Me.Panel6.Location = New System.Drawing.Point(7, 6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(434, 106)
        Me.Panel6.TabIndex = 636
        '
        'cmbTipoCodifica
        '
        Me.cmbTipoCodifica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoCodifica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoCodifica.Enabled = False
        Me.cmbTipoCodifica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbTipoCodifica.Location = New System.Drawing.Point(6, 21)
        Me.cmbTipoCodifica.Name = "cmbTipoCodifica"
        Me.cmbTipoCodifica.Size = New System.Drawing.Size(177, 21)
        Me.cmbTipoCodifica.TabIndex = 796
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(6, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(154, 13)
        Me.Label9.TabIndex = 795
        Me.Label9.Text = "% di ingrandimento barcode"
        Me.Label9.Visible = False
        '
        'chkCompress
        '
        Me.chkCompress.AutoSize = True
        Me.chkCompress.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkCompress.Location = New System.Drawing.Point(169, 51)
        Me.chkCompress.Name = "chkCompress"
        Me.chkCompress.Size = New System.Drawing.Size(169, 17)
        Me.chkCompress.TabIndex = 24
        Me.chkCompress.Text = "Compressione dati numerici"
        Me.chkCompress.Visible = False
        '
        'cmbPercIngrBarcode
        '
        Me.cmbPercIngrBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPercIngrBarcode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPercIngrBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbPercIngrBarcode.Items.AddRange(New Object() {"0,80", "0,85", "0,90", "0,95", "1,00", "1.05", "1,10", "1,15", "1,20", "1,25", "1,30", "1,35", "1,40", "1,45", "1,50", "1,55", "1,60", "1,65", "1,70", "1,75", "1,80", "1,85", "1,90", "1,95", "2,00"})
        Me.cmbPercIngrBarcode.Location = New System.Drawing.Point(6, 68)
        Me.cmbPercIngrBarcode.Name = "cmbPercIngrBarcode"
        Me.cmbPercIngrBarcode.Size = New System.Drawing.Size(306, 21)
        Me.cmbPercIngrBarcode.TabIndex = 794
        Me.cmbPercIngrBarcode.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(6, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Tipo di codifica impostata"
        '
        'lblStampPredef
        '
        Me.lblStampPredef.AutoSize = True
        Me.lblStampPredef.ForeColor = System.Drawing.Color.Navy
        Me.lblStampPredef.Location = New System.Drawing.Point(6, 10)
        Me.lblStampPredef.Name = "lblStampPredef"
        Me.lblStampPredef.Size = New System.Drawing.Size(113, 13)
        Me.lblStampPredef.TabIndex = 788
        Me.lblStampPredef.Text = "Stampante predefinita:"
        '
        'cmbCarattere
        '
        Me.cmbCarattere.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCarattere.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCarattere.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCarattere.Items.AddRange(New Object() {"Arial", "Arial Black", "Arial Narrow", "Arial Unicode MS", "Calibri", "Microsoft Tai Le", "Times New Roman"})
        Me.cmbCarattere.Location = New System.Drawing.Point(6, 65)
        Me.cmbCarattere.Name = "cmbCarattere"
        Me.cmbCarattere.Size = New System.Drawing.Size(222, 21)
        Me.cmbCarattere.TabIndex = 787
        '
        'cmbDimFont
        '
        Me.cmbDimFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbDimFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDimFont.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbDimFont.Items.AddRange(New Object() {"7,5", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22"})
        Me.cmbDimFont.Location = New System.Drawing.Point(240, 65)
        Me.cmbDimFont.Name = "cmbDimFont"
        Me.cmbDimFont.Size = New System.Drawing.Size(58, 21)
        Me.cmbDimFont.TabIndex = 780
        Me.cmbDimFont.Visible = False
        '
        'opzNormale
        '
        Me.opzNormale.AutoSize = True
        Me.opzNormale.Checked = True
        Me.opzNormale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzNormale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzNormale.ForeColor = System.Drawing.Color.Navy
        Me.opzNormale.Location = New System.Drawing.Point(9, 90)
        Me.opzNormale.Name = "opzNormale"
        Me.opzNormale.Size = New System.Drawing.Size(68, 17)
        Me.opzNormale.TabIndex = 779
        Me.opzNormale.TabStop = True
        Me.opzNormale.Text = "Normale"
        Me.opzNormale.UseVisualStyleBackColor = True
        '
        'opzGrassetto
        '
        Me.opzGrassetto.AutoSize = True
        Me.opzGrassetto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzGrassetto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzGrassetto.ForeColor = System.Drawing.Color.Navy
        Me.opzGrassetto.Location = New System.Drawing.Point(157, 90)
        Me.opzGrassetto.Name = "opzGrassetto"
        Me.opzGrassetto.Size = New System.Drawing.Size(74, 17)
        Me.opzGrassetto.TabIndex = 786
        Me.opzGrassetto.Text = "Grassetto"
        Me.opzGrassetto.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label23.ForeColor = System.Drawing.Color.Navy
        Me.Label23.Location = New System.Drawing.Point(6, 49)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(77, 13)
        Me.Label23.TabIndex = 783
        Me.Label23.Text = "Tipo carattere"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Location = New System.Drawing.Point(237, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 781
        Me.Label11.Text = "Dim. Font"
        Me.Label11.Visible = False
        '
        'opzCorsivo
        '
        Me.opzCorsivo.AutoSize = True
        Me.opzCorsivo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCorsivo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCorsivo.ForeColor = System.Drawing.Color.Navy
        Me.opzCorsivo.Location = New System.Drawing.Point(85, 90)
        Me.opzCorsivo.Name = "opzCorsivo"
        Me.opzCorsivo.Size = New System.Drawing.Size(63, 17)
        Me.opzCorsivo.TabIndex = 785
        Me.opzCorsivo.Text = "Corsivo"
        Me.opzCorsivo.UseVisualStyleBackColor = True
        '
        'dgElencoArticoli
        '
        Me.dgElencoArticoli.AllowUserToAddRows = False
        Me.dgElencoArticoli.AllowUserToDeleteRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElencoArticoli.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgElencoArticoli.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElencoArticoli.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgElencoArticoli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElencoArticoli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_AddArt, Me.IDArticolo_, Me.IDcategorie_, Me.CodiceArticolo_, Me.Descrizione_, Me.UM_, Me.colOrigine_Taglia, Me.colOrigine_IDTaglia, Me.colOrigine_IDColore, Me.colOrigine_Colore, Me.Giacenza_, Me.colOrigine_Magazzino, Me.colOrigine_IDMagazzino, Me.Barcode, Me.col_IDTipologiaArticolo})
        Me.dgElencoArticoli.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgElencoArticoli.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgElencoArticoli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgElencoArticoli.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgElencoArticoli.Location = New System.Drawing.Point(0, 0)
        Me.dgElencoArticoli.MultiSelect = False
        Me.dgElencoArticoli.Name = "dgElencoArticoli"
        Me.dgElencoArticoli.RowHeadersVisible = False
        Me.dgElencoArticoli.RowHeadersWidth = 4
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgElencoArticoli.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgElencoArticoli.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgElencoArticoli.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElencoArticoli.RowTemplate.Height = 20
        Me.dgElencoArticoli.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElencoArticoli.Size = New System.Drawing.Size(398, 170)
        Me.dgElencoArticoli.TabIndex = 2
        '
        'col_AddArt
        '
        Me.col_AddArt.HeaderText = "Aggiungi"
        Me.col_AddArt.Image = My.Resources.Resources.img_Add_in_dg
        Me.col_AddArt.Name = "col_AddArt"
        Me.col_AddArt.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_AddArt.Width = 60
        '
        'IDArticolo_
        '
        Me.IDArticolo_.DataPropertyName = "IDArticolo"
        Me.IDArticolo_.HeaderText = "IDArticolo"
        Me.IDArticolo_.Name = "IDArticolo_"
        Me.IDArticolo_.Visible = False
        '
        'IDcategorie_
        '
        Me.IDcategorie_.DataPropertyName = "IDcategorie"
        Me.IDcategorie_.HeaderText = "IDcategorie"
        Me.IDcategorie_.Name = "IDcategorie_"
        Me.IDcategorie_.ReadOnly = True
        Me.IDcategorie_.Visible = False
        '
        'CodiceArticolo_
        '
        Me.CodiceArticolo_.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticolo_.HeaderText = "Cod.Articolo"
        Me.CodiceArticolo_.Name = "CodiceArticolo_"
        Me.CodiceArticolo_.ReadOnly = True
        Me.CodiceArticolo_.Width = 80
        '
        'Descrizione_
        '
        Me.Descrizione_.DataPropertyName = "Descrizione"
        Me.Descrizione_.HeaderText = "Descrizione"
        Me.Descrizione_.Name = "Descrizione_"
        Me.Descrizione_.ReadOnly = True
        Me.Descrizione_.Width = 180
        '
        'UM_
        '
        Me.UM_.DataPropertyName = "UM"
        Me.UM_.HeaderText = "UM"
        Me.UM_.Name = "UM_"
        Me.UM_.ReadOnly = True
        Me.UM_.Visible = False
        Me.UM_.Width = 40
        '
        'colOrigine_Taglia
        '
        Me.colOrigine_Taglia.DataPropertyName = "Taglia"
        Me.colOrigine_Taglia.HeaderText = "Taglia"
        Me.colOrigine_Taglia.Name = "colOrigine_Taglia"
        Me.colOrigine_Taglia.Width = 60
        '
        'colOrigine_IDTaglia
        '
        Me.colOrigine_IDTaglia.DataPropertyName = "IDTaglia"
        Me.colOrigine_IDTaglia.HeaderText = "IDTaglia"
        Me.colOrigine_IDTaglia.Name = "colOrigine_IDTaglia"
        Me.colOrigine_IDTaglia.Visible = False
        '
        'colOrigine_IDColore
        '
        Me.colOrigine_IDColore.DataPropertyName = "IDColore"
        Me.colOrigine_IDColore.HeaderText = "IDColore"
        Me.colOrigine_IDColore.Name = "colOrigine_IDColore"
        Me.colOrigine_IDColore.Visible = False
        '
        'colOrigine_Colore
        '
        Me.colOrigine_Colore.DataPropertyName = "Colore"
        Me.colOrigine_Colore.HeaderText = "Colore"
        Me.colOrigine_Colore.Name = "colOrigine_Colore"
        Me.colOrigine_Colore.Width = 80
        '
        'Giacenza_
        '
        Me.Giacenza_.DataPropertyName = "Giacenza"
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = "0"
        Me.Giacenza_.DefaultCellStyle = DataGridViewCellStyle10
        Me.Giacenza_.HeaderText = "Giacenza"
        Me.Giacenza_.Name = "Giacenza_"
        Me.Giacenza_.ReadOnly = True
        Me.Giacenza_.Visible = False
        Me.Giacenza_.Width = 60
        '
        'colOrigine_Magazzino
        '
        Me.colOrigine_Magazzino.DataPropertyName = "Magazzino"
        Me.colOrigine_Magazzino.HeaderText = "Magazzino"
        Me.colOrigine_Magazzino.Name = "colOrigine_Magazzino"
        Me.colOrigine_Magazzino.Visible = False
        '
        'colOrigine_IDMagazzino
        '
        Me.colOrigine_IDMagazzino.DataPropertyName = "IDMagazzino"
        Me.colOrigine_IDMagazzino.HeaderText = "IDMagazzino"
        Me.colOrigine_IDMagazzino.Name = "colOrigine_IDMagazzino"
        Me.colOrigine_IDMagazzino.Visible = False
        '
        'Barcode
        '
        Me.Barcode.DataPropertyName = "Barcode"
        Me.Barcode.HeaderText = "Barcode"
        Me.Barcode.Name = "Barcode"
        Me.Barcode.ReadOnly = True
        '
        'col_IDTipologiaArticolo
        '
        Me.col_IDTipologiaArticolo.DataPropertyName = "IDTipologiaArticolo"
        Me.col_IDTipologiaArticolo.HeaderText = "IDTipologiaArticolo"
        Me.col_IDTipologiaArticolo.Name = "col_IDTipologiaArticolo"
        Me.col_IDTipologiaArticolo.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(456, 619)
        Me.TabControl1.TabIndex = 791
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel7)
        Me.TabPage1.Controls.Add(Me.grpRIcerca)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(448, 593)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Articoli"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.SystemColors.Control
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.Panel3)
        Me.Panel7.Location = New System.Drawing.Point(7, 334)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(434, 253)
        Me.Panel7.TabIndex = 792
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(7, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 13)
        Me.Label1.TabIndex = 603
        Me.Label1.Text = "Etichette da stampare"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.dgArtPerEtichetta)
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(14, 31)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(398, 219)
        Me.Panel3.TabIndex = 1
        '
        'grpRIcerca
        '
        Me.grpRIcerca.BackColor = System.Drawing.SystemColors.Control
        Me.grpRIcerca.Controls.Add(Me.btnSelArticoli_Click)
        Me.grpRIcerca.Controls.Add(Me.Panel1)
        Me.grpRIcerca.Controls.Add(Me.lblAnnullaFiltro)
        Me.grpRIcerca.Controls.Add(Me.txtBarcode)
        Me.grpRIcerca.Controls.Add(Me.txtRicerca)
        Me.grpRIcerca.Controls.Add(Me.Label4)
        Me.grpRIcerca.Controls.Add(Me.Label38)
        Me.grpRIcerca.Location = New System.Drawing.Point(7, 72)
        Me.grpRIcerca.Name = "grpRIcerca"
        Me.grpRIcerca.Size = New System.Drawing.Size(434, 252)
        Me.grpRIcerca.TabIndex = 794
        '
        'btnSelArticoli_Click
        '
        Me.btnSelArticoli_Click.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelArticoli_Click.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelArticoli_Click.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelArticoli_Click.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelArticoli_Click.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelArticoli_Click.Location = New System.Drawing.Point(381, 14)
        Me.btnSelArticoli_Click.Name = "btnSelArticoli_Click"
        Me.btnSelArticoli_Click.Size = New System.Drawing.Size(30, 30)
        Me.btnSelArticoli_Click.TabIndex = 899
        Me.btnSelArticoli_Click.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dgElencoArticoli)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(14, 74)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(398, 170)
        Me.Panel1.TabIndex = 699
        '
        'lblAnnullaFiltro
        '
        Me.lblAnnullaFiltro.AutoSize = True
        Me.lblAnnullaFiltro.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblAnnullaFiltro.Location = New System.Drawing.Point(298, 1)
        Me.lblAnnullaFiltro.Name = "lblAnnullaFiltro"
        Me.lblAnnullaFiltro.Size = New System.Drawing.Size(76, 13)
        Me.lblAnnullaFiltro.TabIndex = 712
        Me.lblAnnullaFiltro.TabStop = True
        Me.lblAnnullaFiltro.Text = "Rimuovi filtro"
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtBarcode.Location = New System.Drawing.Point(80, 46)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(295, 22)
        Me.txtBarcode.TabIndex = 604
        '
        'txtRicerca
        '
        Me.txtRicerca.BackColor = System.Drawing.SystemColors.Control
        Me.txtRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtRicerca.Location = New System.Drawing.Point(80, 17)
        Me.txtRicerca.Name = "txtRicerca"
        Me.txtRicerca.ReadOnly = True
        Me.txtRicerca.Size = New System.Drawing.Size(295, 22)
        Me.txtRicerca.TabIndex = 700
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(11, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 605
        Me.Label4.Text = "Cod. Barre:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label38.ForeColor = System.Drawing.Color.Navy
        Me.Label38.Location = New System.Drawing.Point(6, 23)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(69, 13)
        Me.Label38.TabIndex = 602
        Me.Label38.Text = "Descrizione:"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.cmbModelloEtichette)
        Me.Panel4.Controls.Add(Me.txtIDArt)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Location = New System.Drawing.Point(7, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(434, 60)
        Me.Panel4.TabIndex = 793
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel9)
        Me.TabPage2.Controls.Add(Me.Panel8)
        Me.TabPage2.Controls.Add(Me.Panel6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(448, 593)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Impostazioni"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.Control
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.lblStampPredef)
        Me.Panel9.Controls.Add(Me.cmbDimPrezzo)
        Me.Panel9.Controls.Add(Me.cmbCarattere)
        Me.Panel9.Controls.Add(Me.Label3)
        Me.Panel9.Controls.Add(Me.opzCorsivo)
        Me.Panel9.Controls.Add(Me.cmbDimFont)
        Me.Panel9.Controls.Add(Me.Label11)
        Me.Panel9.Controls.Add(Me.opzNormale)
        Me.Panel9.Controls.Add(Me.Label23)
        Me.Panel9.Controls.Add(Me.opzGrassetto)
        Me.Panel9.Location = New System.Drawing.Point(7, 222)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(434, 132)
        Me.Panel9.TabIndex = 792
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.Control
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.opzBarcode)
        Me.Panel8.Controls.Add(Me.txtSerialeLotto)
        Me.Panel8.Controls.Add(Me.opzStampa)
        Me.Panel8.Controls.Add(Me.opzStampaIntest)
        Me.Panel8.Controls.Add(Me.chkStringa)
        Me.Panel8.Controls.Add(Me.opzStampaBordo)
        Me.Panel8.Controls.Add(Me.txtIntestazione)
        Me.Panel8.Controls.Add(Me.txtIDListino)
        Me.Panel8.Location = New System.Drawing.Point(7, 117)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(434, 100)
        Me.Panel8.TabIndex = 789
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle11.Format = "N0"
        DataGridViewCellStyle11.NullValue = "1"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn3.HeaderText = "Numero Etichette"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cod.Art."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 250
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "barcode"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn7.HeaderText = "prezzo"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn8.HeaderText = "Taglia"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Colore"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "IDTaglia"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "IDColore"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "FileImmagineArt"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn13.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "IDcategorie"
        Me.DataGridViewTextBoxColumn14.HeaderText = "IDcategorie"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "CodiceArticolo"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Cod.Articolo"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 180
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "UM"
        Me.DataGridViewTextBoxColumn17.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 40
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Taglia"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Taglia"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 60
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "IDTaglia"
        Me.DataGridViewTextBoxColumn19.HeaderText = "IDTaglia"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 60
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "IDColore"
        Me.DataGridViewTextBoxColumn20.HeaderText = "IDColore"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Colore"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Colore"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Giacenza"
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = "0"
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn22.HeaderText = "Giacenza"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 60
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Magazzino"
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = "0"
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn23.HeaderText = "Magazzino"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 60
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "IDMagazzino"
        Me.DataGridViewTextBoxColumn24.HeaderText = "IDMagazzino"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Barcode"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Barcode"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "IDTipologiaArticolo"
        Me.DataGridViewTextBoxColumn26.HeaderText = "IDTipologiaArticolo"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "IDTipologiaArticolo"
        Me.DataGridViewTextBoxColumn27.HeaderText = "IDTipologiaArticolo"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopiaCelleSelezionateToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(194, 26)
        '
        'CopiaCelleSelezionateToolStripMenuItem
        '
        Me.CopiaCelleSelezionateToolStripMenuItem.Name = "CopiaCelleSelezionateToolStripMenuItem"
        Me.CopiaCelleSelezionateToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.CopiaCelleSelezionateToolStripMenuItem.Text = "Copia celle selezionate"
        '
        'DTStampaEtichetteBindingSource
        '
        Me.DTStampaEtichetteBindingSource.DataMember = "DTStampaEtichette"
        Me.DTStampaEtichetteBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DTStampaEtichetteBindingSource2
        '
        Me.DTStampaEtichetteBindingSource2.DataMember = "DTStampaEtichette"
        Me.DTStampaEtichetteBindingSource2.DataSource = Me.DataSet1
        '
        'StampaEtichettePOS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(902, 677)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "StampaEtichettePOS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Elenco Etichette"
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgArtPerEtichetta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.dgElencoArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.grpRIcerca.ResumeLayout(False)
        Me.grpRIcerca.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.DTStampaEtichetteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTStampaEtichetteBindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
