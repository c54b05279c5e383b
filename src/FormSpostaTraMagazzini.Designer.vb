<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSpostaTraMagazzini
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSpostaTraMagazzini))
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
        Me.cmbMagazzinoPrelievo = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dteDataOperazione = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbMagazzinoDest = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgMagazzinoOrigine = New System.Windows.Forms.DataGridView()
        Me.IDArticolo_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDcategorie_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArticolo_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrigine_Taglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrigine_IDTaglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrigine_IDColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrigine_Colore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Giacenza_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoFornitore_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrigine_Magazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrigine_IDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDTipologiaArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgMagazzinoDest = New System.Windows.Forms.DataGridView()
        Me.Elimina = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.IDArticolo_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodArt_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qta_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDMagPrelievo_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDMagDestinazione_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialeLotto_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataScadLotto_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipologiaArt_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTaglia_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDColore_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Colore_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoConto_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoLogiaConto_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoUnitario_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblValoreMerceIvato = New System.Windows.Forms.Label()
        Me.lblValoreMerce = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnNumerazione = New System.Windows.Forms.Button()
        Me.txtNumerazAnno = New System.Windows.Forms.TextBox()
        Me.txtDataScadenza = New System.Windows.Forms.TextBox()
        Me.txtDgModifica = New System.Windows.Forms.TextBox()
        Me.txtNumDoc = New System.Windows.Forms.TextBox()
        Me.cmbNr2 = New System.Windows.Forms.ComboBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.txtSerialeLotto = New System.Windows.Forms.TextBox()
        Me.lblTotQta = New System.Windows.Forms.Label()
        Me.lblMsgBarcode = New System.Windows.Forms.Label()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lnkRimuoviFiltro = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel0 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.panOpzFiltraCodArt = New System.Windows.Forms.Panel()
        Me.opzCheContieneCodArt = New System.Windows.Forms.RadioButton()
        Me.opzCheIniziaPerCodArt = New System.Windows.Forms.RadioButton()
        Me.txtCodArt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.lblRicerca = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAggiungi = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblInfoElencoProdottiAggiunti = New System.Windows.Forms.Label()
        CType(Me.dgMagazzinoOrigine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgMagazzinoDest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel0.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panOpzFiltraCodArt.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbMagazzinoPrelievo
        '
        Me.cmbMagazzinoPrelievo.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzinoPrelievo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzinoPrelievo.DisplayMember = "Magazzino"
        Me.cmbMagazzinoPrelievo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzinoPrelievo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMagazzinoPrelievo.FormattingEnabled = True
        Me.cmbMagazzinoPrelievo.Location = New System.Drawing.Point(3, 24)
        Me.cmbMagazzinoPrelievo.Name = "cmbMagazzinoPrelievo"
        Me.cmbMagazzinoPrelievo.Size = New System.Drawing.Size(232, 21)
        Me.cmbMagazzinoPrelievo.TabIndex = 5
        Me.cmbMagazzinoPrelievo.ValueMember = "IDMagazzino"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(5, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(142, 17)
        Me.Label11.TabIndex = 178
        Me.Label11.Text = "Magazzino di partenza"
        '
        'dteDataOperazione
        '
        Me.dteDataOperazione.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataOperazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataOperazione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataOperazione.Location = New System.Drawing.Point(245, 18)
        Me.dteDataOperazione.Name = "dteDataOperazione"
        Me.dteDataOperazione.Size = New System.Drawing.Size(157, 22)
        Me.dteDataOperazione.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(251, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 130
        Me.Label1.Text = "Data Operazione"
        '
        'cmbMagazzinoDest
        '
        Me.cmbMagazzinoDest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbMagazzinoDest.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzinoDest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzinoDest.DisplayMember = "Magazzino"
        Me.cmbMagazzinoDest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzinoDest.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMagazzinoDest.FormattingEnabled = True
        Me.cmbMagazzinoDest.Location = New System.Drawing.Point(3, 18)
        Me.cmbMagazzinoDest.Name = "cmbMagazzinoDest"
        Me.cmbMagazzinoDest.Size = New System.Drawing.Size(232, 21)
        Me.cmbMagazzinoDest.TabIndex = 180
        Me.cmbMagazzinoDest.ValueMember = "IDMagazzino"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(165, 17)
        Me.Label2.TabIndex = 181
        Me.Label2.Text = "Magazzino di destinazione"
        '
        'dgMagazzinoOrigine
        '
        Me.dgMagazzinoOrigine.AllowUserToAddRows = False
        Me.dgMagazzinoOrigine.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgMagazzinoOrigine.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgMagazzinoOrigine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgMagazzinoOrigine.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgMagazzinoOrigine.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMagazzinoOrigine.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDArticolo_, Me.IDcategorie_, Me.CodiceArticolo_, Me.Barcode, Me.Descrizione_, Me.UM_, Me.colOrigine_Taglia, Me.colOrigine_IDTaglia, Me.colOrigine_IDColore, Me.colOrigine_Colore, Me.Giacenza_, Me.PrezzoFornitore_, Me.colOrigine_Magazzino, Me.colOrigine_IDMagazzino, Me.col_IDTipologiaArticolo})
        Me.dgMagazzinoOrigine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgMagazzinoOrigine.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgMagazzinoOrigine.Location = New System.Drawing.Point(3, 147)
        Me.dgMagazzinoOrigine.MultiSelect = False
        Me.dgMagazzinoOrigine.Name = "dgMagazzinoOrigine"
        Me.dgMagazzinoOrigine.RowHeadersVisible = False
        Me.dgMagazzinoOrigine.RowHeadersWidth = 4
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgMagazzinoOrigine.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgMagazzinoOrigine.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgMagazzinoOrigine.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgMagazzinoOrigine.RowTemplate.Height = 20
        Me.dgMagazzinoOrigine.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMagazzinoOrigine.Size = New System.Drawing.Size(988, 180)
        Me.dgMagazzinoOrigine.TabIndex = 2
        '
        'IDArticolo_
        '
        Me.IDArticolo_.DataPropertyName = "IDArticolo"
        Me.IDArticolo_.Frozen = True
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
        '
        'Barcode
        '
        Me.Barcode.DataPropertyName = "Barcode"
        Me.Barcode.HeaderText = "Barcode"
        Me.Barcode.Name = "Barcode"
        Me.Barcode.ReadOnly = True
        '
        'Descrizione_
        '
        Me.Descrizione_.DataPropertyName = "Descrizione"
        Me.Descrizione_.HeaderText = "Descrizione"
        Me.Descrizione_.Name = "Descrizione_"
        Me.Descrizione_.ReadOnly = True
        Me.Descrizione_.Width = 250
        '
        'UM_
        '
        Me.UM_.DataPropertyName = "UM"
        Me.UM_.HeaderText = "UM"
        Me.UM_.Name = "UM_"
        Me.UM_.ReadOnly = True
        Me.UM_.Width = 40
        '
        'colOrigine_Taglia
        '
        Me.colOrigine_Taglia.DataPropertyName = "Taglia"
        Me.colOrigine_Taglia.HeaderText = "Taglia"
        Me.colOrigine_Taglia.Name = "colOrigine_Taglia"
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
        '
        'Giacenza_
        '
        Me.Giacenza_.DataPropertyName = "Giacenza"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.Giacenza_.DefaultCellStyle = DataGridViewCellStyle6
        Me.Giacenza_.HeaderText = "Giacenza"
        Me.Giacenza_.Name = "Giacenza_"
        Me.Giacenza_.ReadOnly = True
        Me.Giacenza_.Width = 60
        '
        'PrezzoFornitore_
        '
        Me.PrezzoFornitore_.DataPropertyName = "PrezzoFornitore"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PrezzoFornitore_.DefaultCellStyle = DataGridViewCellStyle7
        Me.PrezzoFornitore_.HeaderText = "PrezzoFornitore"
        Me.PrezzoFornitore_.Name = "PrezzoFornitore_"
        Me.PrezzoFornitore_.ReadOnly = True
        '
        'colOrigine_Magazzino
        '
        Me.colOrigine_Magazzino.DataPropertyName = "Magazzino"
        Me.colOrigine_Magazzino.HeaderText = "Magazzino"
        Me.colOrigine_Magazzino.Name = "colOrigine_Magazzino"
        Me.colOrigine_Magazzino.Width = 110
        '
        'colOrigine_IDMagazzino
        '
        Me.colOrigine_IDMagazzino.DataPropertyName = "IDMagazzino"
        Me.colOrigine_IDMagazzino.HeaderText = "IDMagazzino"
        Me.colOrigine_IDMagazzino.Name = "colOrigine_IDMagazzino"
        Me.colOrigine_IDMagazzino.Visible = False
        '
        'col_IDTipologiaArticolo
        '
        Me.col_IDTipologiaArticolo.DataPropertyName = "IDTipologiaArticolo"
        Me.col_IDTipologiaArticolo.HeaderText = "IDTipologiaArticolo"
        Me.col_IDTipologiaArticolo.Name = "col_IDTipologiaArticolo"
        Me.col_IDTipologiaArticolo.Visible = False
        '
        'dgMagazzinoDest
        '
        Me.dgMagazzinoDest.AllowUserToAddRows = False
        Me.dgMagazzinoDest.AllowUserToDeleteRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgMagazzinoDest.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgMagazzinoDest.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgMagazzinoDest.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgMagazzinoDest.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMagazzinoDest.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Elimina, Me.IDArticolo_2, Me.CodArt_2, Me.Descrizione_2, Me.Qta_2, Me.IDMagPrelievo_2, Me.IDMagDestinazione_2, Me.SerialeLotto_2, Me.DataScadLotto_2, Me.IDTipologiaArt_2, Me.IDTaglia_2, Me.Taglia_2, Me.IDColore_2, Me.Colore_2, Me.IDTipoConto_2, Me.TipoLogiaConto_2, Me.PrezzoUnitario_2})
        Me.dgMagazzinoDest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgMagazzinoDest.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgMagazzinoDest.Location = New System.Drawing.Point(3, 364)
        Me.dgMagazzinoDest.MultiSelect = False
        Me.dgMagazzinoDest.Name = "dgMagazzinoDest"
        Me.dgMagazzinoDest.RowHeadersVisible = False
        Me.dgMagazzinoDest.RowHeadersWidth = 4
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgMagazzinoDest.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgMagazzinoDest.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgMagazzinoDest.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgMagazzinoDest.RowTemplate.Height = 20
        Me.dgMagazzinoDest.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgMagazzinoDest.Size = New System.Drawing.Size(989, 160)
        Me.dgMagazzinoDest.TabIndex = 3
        '
        'Elimina
        '
        Me.Elimina.ActiveLinkColor = System.Drawing.Color.Blue
        Me.Elimina.Frozen = True
        Me.Elimina.HeaderText = "Elimina"
        Me.Elimina.Name = "Elimina"
        Me.Elimina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Elimina.Text = "Elimina"
        Me.Elimina.ToolTipText = "Elimina"
        Me.Elimina.UseColumnTextForLinkValue = True
        Me.Elimina.VisitedLinkColor = System.Drawing.Color.Blue
        Me.Elimina.Width = 80
        '
        'IDArticolo_2
        '
        Me.IDArticolo_2.HeaderText = "IDArticolo"
        Me.IDArticolo_2.Name = "IDArticolo_2"
        Me.IDArticolo_2.ReadOnly = True
        Me.IDArticolo_2.Visible = False
        Me.IDArticolo_2.Width = 80
        '
        'CodArt_2
        '
        Me.CodArt_2.HeaderText = "Cod.Art"
        Me.CodArt_2.Name = "CodArt_2"
        Me.CodArt_2.ReadOnly = True
        Me.CodArt_2.Width = 150
        '
        'Descrizione_2
        '
        Me.Descrizione_2.HeaderText = "Descrizione"
        Me.Descrizione_2.Name = "Descrizione_2"
        Me.Descrizione_2.ReadOnly = True
        Me.Descrizione_2.Width = 300
        '
        'Qta_2
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = "0"
        Me.Qta_2.DefaultCellStyle = DataGridViewCellStyle10
        Me.Qta_2.HeaderText = "Qta Agg."
        Me.Qta_2.Name = "Qta_2"
        Me.Qta_2.Width = 80
        '
        'IDMagPrelievo_2
        '
        Me.IDMagPrelievo_2.HeaderText = "IDMagPrelievo"
        Me.IDMagPrelievo_2.Name = "IDMagPrelievo_2"
        Me.IDMagPrelievo_2.Visible = False
        '
        'IDMagDestinazione_2
        '
        Me.IDMagDestinazione_2.HeaderText = "IDMagDestinazione"
        Me.IDMagDestinazione_2.Name = "IDMagDestinazione_2"
        Me.IDMagDestinazione_2.Visible = False
        '
        'SerialeLotto_2
        '
        Me.SerialeLotto_2.HeaderText = "Seriale - Lotto"
        Me.SerialeLotto_2.Name = "SerialeLotto_2"
        Me.SerialeLotto_2.Visible = False
        '
        'DataScadLotto_2
        '
        DataGridViewCellStyle11.Format = "d"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataScadLotto_2.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataScadLotto_2.HeaderText = "Data Scad, Lotto"
        Me.DataScadLotto_2.Name = "DataScadLotto_2"
        Me.DataScadLotto_2.Visible = False
        '
        'IDTipologiaArt_2
        '
        DataGridViewCellStyle12.Format = "N0"
        DataGridViewCellStyle12.NullValue = "0"
        Me.IDTipologiaArt_2.DefaultCellStyle = DataGridViewCellStyle12
        Me.IDTipologiaArt_2.HeaderText = "IDTipologiaArt"
        Me.IDTipologiaArt_2.Name = "IDTipologiaArt_2"
        Me.IDTipologiaArt_2.Visible = False
        '
        'IDTaglia_2
        '
        Me.IDTaglia_2.HeaderText = "IDTaglia"
        Me.IDTaglia_2.Name = "IDTaglia_2"
        Me.IDTaglia_2.Visible = False
        '
        'Taglia_2
        '
        Me.Taglia_2.HeaderText = "Taglia"
        Me.Taglia_2.Name = "Taglia_2"
        '
        'IDColore_2
        '
        Me.IDColore_2.HeaderText = "IDColore"
        Me.IDColore_2.Name = "IDColore_2"
        Me.IDColore_2.Visible = False
        '
        'Colore_2
        '
        Me.Colore_2.HeaderText = "Colore"
        Me.Colore_2.Name = "Colore_2"
        Me.Colore_2.Width = 150
        '
        'IDTipoConto_2
        '
        Me.IDTipoConto_2.HeaderText = "IDTipoConto"
        Me.IDTipoConto_2.Name = "IDTipoConto_2"
        Me.IDTipoConto_2.Visible = False
        Me.IDTipoConto_2.Width = 120
        '
        'TipoLogiaConto_2
        '
        Me.TipoLogiaConto_2.HeaderText = "Tipologia Conto"
        Me.TipoLogiaConto_2.Name = "TipoLogiaConto_2"
        Me.TipoLogiaConto_2.Visible = False
        Me.TipoLogiaConto_2.Width = 120
        '
        'PrezzoUnitario_2
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PrezzoUnitario_2.DefaultCellStyle = DataGridViewCellStyle13
        Me.PrezzoUnitario_2.HeaderText = "Prezzo Unitario"
        Me.PrezzoUnitario_2.Name = "PrezzoUnitario_2"
        Me.PrezzoUnitario_2.Width = 120
        '
        'lblValoreMerceIvato
        '
        Me.lblValoreMerceIvato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblValoreMerceIvato.AutoSize = True
        Me.lblValoreMerceIvato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValoreMerceIvato.ForeColor = System.Drawing.Color.White
        Me.lblValoreMerceIvato.Location = New System.Drawing.Point(779, 13)
        Me.lblValoreMerceIvato.Name = "lblValoreMerceIvato"
        Me.lblValoreMerceIvato.Size = New System.Drawing.Size(129, 15)
        Me.lblValoreMerceIvato.TabIndex = 908
        Me.lblValoreMerceIvato.Text = "Valore Merce Iva incl.:"
        '
        'lblValoreMerce
        '
        Me.lblValoreMerce.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblValoreMerce.AutoSize = True
        Me.lblValoreMerce.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValoreMerce.ForeColor = System.Drawing.Color.White
        Me.lblValoreMerce.Location = New System.Drawing.Point(532, 13)
        Me.lblValoreMerce.Name = "lblValoreMerce"
        Me.lblValoreMerce.Size = New System.Drawing.Size(131, 15)
        Me.lblValoreMerce.TabIndex = 907
        Me.lblValoreMerce.Text = "Valore Merce Iva escl.:"
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.SystemColors.Info
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.btnNumerazione)
        Me.Panel6.Controls.Add(Me.txtNumerazAnno)
        Me.Panel6.Controls.Add(Me.txtDataScadenza)
        Me.Panel6.Controls.Add(Me.txtDgModifica)
        Me.Panel6.Controls.Add(Me.txtNumDoc)
        Me.Panel6.Controls.Add(Me.dteDataOperazione)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Controls.Add(Me.cmbNr2)
        Me.Panel6.Controls.Add(Me.Label78)
        Me.Panel6.Controls.Add(Me.Label77)
        Me.Panel6.Controls.Add(Me.txtSerialeLotto)
        Me.Panel6.Location = New System.Drawing.Point(3, 30)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(988, 45)
        Me.Panel6.TabIndex = 906
        '
        'btnNumerazione
        '
        Me.btnNumerazione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNumerazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNumerazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNumerazione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNumerazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNumerazione.Image = My.Resources.Resources.w10_search_25px
        Me.btnNumerazione.Location = New System.Drawing.Point(209, 11)
        Me.btnNumerazione.Name = "btnNumerazione"
        Me.btnNumerazione.Size = New System.Drawing.Size(30, 30)
        Me.btnNumerazione.TabIndex = 739
        Me.btnNumerazione.TabStop = False
        Me.btnNumerazione.UseVisualStyleBackColor = False
        '
        'txtNumerazAnno
        '
        Me.txtNumerazAnno.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNumerazAnno.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumerazAnno.Location = New System.Drawing.Point(72, 19)
        Me.txtNumerazAnno.Name = "txtNumerazAnno"
        Me.txtNumerazAnno.ReadOnly = True
        Me.txtNumerazAnno.Size = New System.Drawing.Size(44, 22)
        Me.txtNumerazAnno.TabIndex = 734
        Me.txtNumerazAnno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDataScadenza
        '
        Me.txtDataScadenza.Location = New System.Drawing.Point(489, 11)
        Me.txtDataScadenza.Name = "txtDataScadenza"
        Me.txtDataScadenza.Size = New System.Drawing.Size(36, 22)
        Me.txtDataScadenza.TabIndex = 519
        Me.txtDataScadenza.Visible = False
        '
        'txtDgModifica
        '
        Me.txtDgModifica.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtDgModifica.Location = New System.Drawing.Point(531, 11)
        Me.txtDgModifica.Name = "txtDgModifica"
        Me.txtDgModifica.Size = New System.Drawing.Size(41, 22)
        Me.txtDgModifica.TabIndex = 905
        Me.txtDgModifica.Visible = False
        '
        'txtNumDoc
        '
        Me.txtNumDoc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNumDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.Location = New System.Drawing.Point(12, 19)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Size = New System.Drawing.Size(60, 22)
        Me.txtNumDoc.TabIndex = 733
        Me.txtNumDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbNr2
        '
        Me.cmbNr2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbNr2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNr2.DisplayMember = "IDNumSec"
        Me.cmbNr2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNr2.FormattingEnabled = True
        Me.cmbNr2.Location = New System.Drawing.Point(117, 19)
        Me.cmbNr2.Name = "cmbNr2"
        Me.cmbNr2.Size = New System.Drawing.Size(86, 21)
        Me.cmbNr2.TabIndex = 735
        Me.cmbNr2.ValueMember = "IDNumSec"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(114, 3)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(75, 13)
        Me.Label78.TabIndex = 738
        Me.Label78.Text = "Numerazione"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(11, 3)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(57, 13)
        Me.Label77.TabIndex = 737
        Me.Label77.Text = "Num.Doc."
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtSerialeLotto
        '
        Me.txtSerialeLotto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerialeLotto.Location = New System.Drawing.Point(444, 11)
        Me.txtSerialeLotto.Name = "txtSerialeLotto"
        Me.txtSerialeLotto.Size = New System.Drawing.Size(30, 22)
        Me.txtSerialeLotto.TabIndex = 518
        Me.txtSerialeLotto.Visible = False
        '
        'lblTotQta
        '
        Me.lblTotQta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotQta.AutoSize = True
        Me.lblTotQta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotQta.ForeColor = System.Drawing.Color.White
        Me.lblTotQta.Location = New System.Drawing.Point(408, 13)
        Me.lblTotQta.Name = "lblTotQta"
        Me.lblTotQta.Size = New System.Drawing.Size(54, 15)
        Me.lblTotQta.TabIndex = 904
        Me.lblTotQta.Text = "Tot. Qtà:"
        '
        'lblMsgBarcode
        '
        Me.lblMsgBarcode.AutoSize = True
        Me.lblMsgBarcode.BackColor = System.Drawing.Color.Yellow
        Me.lblMsgBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsgBarcode.ForeColor = System.Drawing.Color.Red
        Me.lblMsgBarcode.Location = New System.Drawing.Point(491, 45)
        Me.lblMsgBarcode.Name = "lblMsgBarcode"
        Me.lblMsgBarcode.Size = New System.Drawing.Size(146, 13)
        Me.lblMsgBarcode.TabIndex = 732
        Me.lblMsgBarcode.Text = "Codice a barre inesistente!!"
        Me.lblMsgBarcode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMsgBarcode.Visible = False
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        Me.txtBarcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarcode.Location = New System.Drawing.Point(435, 23)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(205, 22)
        Me.txtBarcode.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(439, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 519
        Me.Label4.Text = "Codice a Barre"
        '
        'lnkRimuoviFiltro
        '
        Me.lnkRimuoviFiltro.AutoSize = True
        Me.lnkRimuoviFiltro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkRimuoviFiltro.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkRimuoviFiltro.LinkColor = System.Drawing.Color.Blue
        Me.lnkRimuoviFiltro.Location = New System.Drawing.Point(2, 52)
        Me.lnkRimuoviFiltro.Name = "lnkRimuoviFiltro"
        Me.lnkRimuoviFiltro.Size = New System.Drawing.Size(185, 17)
        Me.lnkRimuoviFiltro.TabIndex = 686
        Me.lnkRimuoviFiltro.TabStop = True
        Me.lnkRimuoviFiltro.Text = "Cancella Filtri e Visualizza Tutto"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(810, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 13)
        Me.Label5.TabIndex = 521
        Me.Label5.Text = "Seleziona Articoli da spostare"
        '
        'Panel0
        '
        Me.Panel0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel0.BackColor = System.Drawing.SystemColors.Control
        Me.Panel0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel0.Controls.Add(Me.lblMsgBarcode)
        Me.Panel0.Controls.Add(Me.Panel2)
        Me.Panel0.Controls.Add(Me.panOpzFiltraCodArt)
        Me.Panel0.Controls.Add(Me.Label5)
        Me.Panel0.Controls.Add(Me.txtBarcode)
        Me.Panel0.Controls.Add(Me.Label4)
        Me.Panel0.Controls.Add(Me.txtCodArt)
        Me.Panel0.Controls.Add(Me.Label6)
        Me.Panel0.Controls.Add(Me.lnkRimuoviFiltro)
        Me.Panel0.Controls.Add(Me.txtDescrizione)
        Me.Panel0.Controls.Add(Me.lblRicerca)
        Me.Panel0.Controls.Add(Me.cmbMagazzinoPrelievo)
        Me.Panel0.Controls.Add(Me.Label11)
        Me.Panel0.Location = New System.Drawing.Point(3, 75)
        Me.Panel0.Name = "Panel0"
        Me.Panel0.Size = New System.Drawing.Size(988, 72)
        Me.Panel0.TabIndex = 506
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.opzCheContieneDescr)
        Me.Panel2.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(733, 45)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(187, 24)
        Me.Panel2.TabIndex = 730
        '
        'opzCheContieneDescr
        '
        Me.opzCheContieneDescr.AutoSize = True
        Me.opzCheContieneDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCheContieneDescr.Location = New System.Drawing.Point(98, 4)
        Me.opzCheContieneDescr.Name = "opzCheContieneDescr"
        Me.opzCheContieneDescr.Size = New System.Drawing.Size(87, 17)
        Me.opzCheContieneDescr.TabIndex = 740
        Me.opzCheContieneDescr.Text = "che contiene"
        Me.opzCheContieneDescr.UseVisualStyleBackColor = True
        '
        'opzCheiniziaPerDescr
        '
        Me.opzCheiniziaPerDescr.AutoSize = True
        Me.opzCheiniziaPerDescr.Checked = True
        Me.opzCheiniziaPerDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPerDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCheiniziaPerDescr.Location = New System.Drawing.Point(4, 4)
        Me.opzCheiniziaPerDescr.Name = "opzCheiniziaPerDescr"
        Me.opzCheiniziaPerDescr.Size = New System.Drawing.Size(87, 17)
        Me.opzCheiniziaPerDescr.TabIndex = 739
        Me.opzCheiniziaPerDescr.TabStop = True
        Me.opzCheiniziaPerDescr.Text = "che inizia per"
        Me.opzCheiniziaPerDescr.UseVisualStyleBackColor = True
        '
        'panOpzFiltraCodArt
        '
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheContieneCodArt)
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheIniziaPerCodArt)
        Me.panOpzFiltraCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panOpzFiltraCodArt.Location = New System.Drawing.Point(244, 45)
        Me.panOpzFiltraCodArt.Name = "panOpzFiltraCodArt"
        Me.panOpzFiltraCodArt.Size = New System.Drawing.Size(187, 24)
        Me.panOpzFiltraCodArt.TabIndex = 729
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
        'txtCodArt
        '
        Me.txtCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodArt.Location = New System.Drawing.Point(242, 23)
        Me.txtCodArt.Name = "txtCodArt"
        Me.txtCodArt.Size = New System.Drawing.Size(189, 22)
        Me.txtCodArt.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(246, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 13)
        Me.Label6.TabIndex = 521
        Me.Label6.Text = "Cod. Articolo"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizione.Location = New System.Drawing.Point(646, 23)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(274, 22)
        Me.txtDescrizione.TabIndex = 3
        '
        'lblRicerca
        '
        Me.lblRicerca.AutoSize = True
        Me.lblRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRicerca.Location = New System.Drawing.Point(646, 6)
        Me.lblRicerca.Name = "lblRicerca"
        Me.lblRicerca.Size = New System.Drawing.Size(66, 13)
        Me.lblRicerca.TabIndex = 502
        Me.lblRicerca.Text = "Descrizione"
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(140, 6)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(823, 46)
        Me.txtNote.TabIndex = 684
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnConferma)
        Me.Panel4.Controls.Add(Me.btnNuovo)
        Me.Panel4.Controls.Add(Me.btnClose)
        Me.Panel4.Location = New System.Drawing.Point(2, 640)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(990, 46)
        Me.Panel4.TabIndex = 500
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
        Me.btnConferma.Image = My.Resources.Resources.w10_save_close_32px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(763, 2)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(110, 40)
        Me.btnConferma.TabIndex = 912
        Me.btnConferma.Text = "Registra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Movimento"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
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
        Me.btnNuovo.Image = My.Resources.Resources.w10_new_copy_32px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(653, 2)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(110, 40)
        Me.btnNuovo.TabIndex = 910
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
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
        Me.btnClose.Location = New System.Drawing.Point(873, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 40)
        Me.btnClose.TabIndex = 911
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnAggiungi
        '
        Me.btnAggiungi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiungi.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnAggiungi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungi.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungi.ForeColor = System.Drawing.Color.White
        Me.btnAggiungi.Image = My.Resources.Resources.w10_white_spostaGiu_25px
        Me.btnAggiungi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungi.Location = New System.Drawing.Point(836, 330)
        Me.btnAggiungi.Name = "btnAggiungi"
        Me.btnAggiungi.Size = New System.Drawing.Size(153, 32)
        Me.btnAggiungi.TabIndex = 184
        Me.btnAggiungi.Text = "Sposta merce"
        Me.btnAggiungi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnAggiungi, "Cliccare per spostare gli articoli selezionati")
        Me.btnAggiungi.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(3, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(988, 25)
        Me.Panel1.TabIndex = 909
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(166, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "SPOSTAMENTO MERCE"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblTotQta)
        Me.Panel3.Controls.Add(Me.lblValoreMerce)
        Me.Panel3.Controls.Add(Me.lblValoreMerceIvato)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.cmbMagazzinoDest)
        Me.Panel3.ForeColor = System.Drawing.Color.White
        Me.Panel3.Location = New System.Drawing.Point(3, 525)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(988, 42)
        Me.Panel3.TabIndex = 910
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.txtNote)
        Me.Panel5.Location = New System.Drawing.Point(2, 573)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(988, 61)
        Me.Panel5.TabIndex = 911
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(11, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(123, 21)
        Me.Label8.TabIndex = 685
        Me.Label8.Text = "Aggiungi Nota:"
        '
        'lblInfoElencoProdottiAggiunti
        '
        Me.lblInfoElencoProdottiAggiunti.AutoSize = True
        Me.lblInfoElencoProdottiAggiunti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblInfoElencoProdottiAggiunti.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoElencoProdottiAggiunti.ForeColor = System.Drawing.Color.Black
        Me.lblInfoElencoProdottiAggiunti.Location = New System.Drawing.Point(6, 348)
        Me.lblInfoElencoProdottiAggiunti.Name = "lblInfoElencoProdottiAggiunti"
        Me.lblInfoElencoProdottiAggiunti.Size = New System.Drawing.Size(212, 15)
        Me.lblInfoElencoProdottiAggiunti.TabIndex = 507
        Me.lblInfoElencoProdottiAggiunti.Text = "Elenco Prodotti aggiunti al Magazzino"
        '
        'FormSpostaTraMagazzini
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(994, 691)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblInfoElencoProdottiAggiunti)
        Me.Controls.Add(Me.dgMagazzinoOrigine)
        Me.Controls.Add(Me.dgMagazzinoDest)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel0)
        Me.Controls.Add(Me.btnAggiungi)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSpostaTraMagazzini"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Spostamento merce tra magazzini"
        CType(Me.dgMagazzinoOrigine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgMagazzinoDest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel0.ResumeLayout(False)
        Me.Panel0.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.panOpzFiltraCodArt.ResumeLayout(False)
        Me.panOpzFiltraCodArt.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbMagazzinoPrelievo As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dteDataOperazione As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbMagazzinoDest As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnAggiungi As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblRicerca As System.Windows.Forms.Label
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents Panel0 As System.Windows.Forms.Panel
    Friend WithEvents dgMagazzinoOrigine As System.Windows.Forms.DataGridView
    Friend WithEvents dgMagazzinoDest As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtDataScadenza As System.Windows.Forms.TextBox
    Friend WithEvents txtSerialeLotto As System.Windows.Forms.TextBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCodArt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents opzCheContieneDescr As System.Windows.Forms.RadioButton
    Friend WithEvents opzCheiniziaPerDescr As System.Windows.Forms.RadioButton
    Friend WithEvents panOpzFiltraCodArt As System.Windows.Forms.Panel
    Friend WithEvents opzCheContieneCodArt As System.Windows.Forms.RadioButton
    Friend WithEvents opzCheIniziaPerCodArt As System.Windows.Forms.RadioButton
    Friend WithEvents lnkRimuoviFiltro As System.Windows.Forms.LinkLabel
    Friend WithEvents lblMsgBarcode As System.Windows.Forms.Label
    Friend WithEvents lblTotQta As System.Windows.Forms.Label
    Friend WithEvents txtDgModifica As System.Windows.Forms.TextBox
    Friend WithEvents txtNumerazAnno As System.Windows.Forms.TextBox
    Friend WithEvents txtNumDoc As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents cmbNr2 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lblValoreMerce As System.Windows.Forms.Label
    Friend WithEvents lblValoreMerceIvato As System.Windows.Forms.Label
    Friend WithEvents btnNumerazione As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnConferma As System.Windows.Forms.Button
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblInfoElencoProdottiAggiunti As Label
    Friend WithEvents IDArticolo_ As DataGridViewTextBoxColumn
    Friend WithEvents IDcategorie_ As DataGridViewTextBoxColumn
    Friend WithEvents CodiceArticolo_ As DataGridViewTextBoxColumn
    Friend WithEvents Barcode As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione_ As DataGridViewTextBoxColumn
    Friend WithEvents UM_ As DataGridViewTextBoxColumn
    Friend WithEvents colOrigine_Taglia As DataGridViewTextBoxColumn
    Friend WithEvents colOrigine_IDTaglia As DataGridViewTextBoxColumn
    Friend WithEvents colOrigine_IDColore As DataGridViewTextBoxColumn
    Friend WithEvents colOrigine_Colore As DataGridViewTextBoxColumn
    Friend WithEvents Giacenza_ As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoFornitore_ As DataGridViewTextBoxColumn
    Friend WithEvents colOrigine_Magazzino As DataGridViewTextBoxColumn
    Friend WithEvents colOrigine_IDMagazzino As DataGridViewTextBoxColumn
    Friend WithEvents col_IDTipologiaArticolo As DataGridViewTextBoxColumn
    Friend WithEvents Elimina As DataGridViewLinkColumn
    Friend WithEvents IDArticolo_2 As DataGridViewTextBoxColumn
    Friend WithEvents CodArt_2 As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione_2 As DataGridViewTextBoxColumn
    Friend WithEvents Qta_2 As DataGridViewTextBoxColumn
    Friend WithEvents IDMagPrelievo_2 As DataGridViewTextBoxColumn
    Friend WithEvents IDMagDestinazione_2 As DataGridViewTextBoxColumn
    Friend WithEvents SerialeLotto_2 As DataGridViewTextBoxColumn
    Friend WithEvents DataScadLotto_2 As DataGridViewTextBoxColumn
    Friend WithEvents IDTipologiaArt_2 As DataGridViewTextBoxColumn
    Friend WithEvents IDTaglia_2 As DataGridViewTextBoxColumn
    Friend WithEvents Taglia_2 As DataGridViewTextBoxColumn
    Friend WithEvents IDColore_2 As DataGridViewTextBoxColumn
    Friend WithEvents Colore_2 As DataGridViewTextBoxColumn
    Friend WithEvents IDTipoConto_2 As DataGridViewTextBoxColumn
    Friend WithEvents TipoLogiaConto_2 As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoUnitario_2 As DataGridViewTextBoxColumn
End Class
