Partial Class Frm_Inventario
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblCodArt = New System.Windows.Forms.Label()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.panOpzFiltraCodArt = New System.Windows.Forms.Panel()
        Me.opzCheIniziaPerCodArt = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneCodArt = New System.Windows.Forms.RadioButton()
        Me.opzUgualeACodArt = New System.Windows.Forms.RadioButton()
        Me.lblDescrizione = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.panOpzFiltraDescrizione = New System.Windows.Forms.Panel()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.opzUgualeDescr = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.txtIDCategoria = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmbTipologiaArticolo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbFiltraGiacenza = New System.Windows.Forms.ComboBox()
        Me.lblTipoInventario = New System.Windows.Forms.Label()
        Me.cmbTipoInventario = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbValorizzazione = New System.Windows.Forms.ComboBox()
        Me.LinkAnnulla = New System.Windows.Forms.LinkLabel()
        Me.opzFinoAdOggi = New System.Windows.Forms.RadioButton()
        Me.opzFinoAlMeseScorso = New System.Windows.Forms.RadioButton()
        Me.opzFinoAllAnno = New System.Windows.Forms.RadioButton()
        Me.cmbAnno1 = New System.Windows.Forms.ComboBox()
        Me.opzFinoAllaData = New System.Windows.Forms.RadioButton()
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.txtFiltraPeriodo = New System.Windows.Forms.TextBox()
        Me.txtIndicePrzBase = New System.Windows.Forms.TextBox()
        Me.PanAnagrafica = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.btnClienti = New System.Windows.Forms.Button()
        Me.txtIDAnagr = New System.Windows.Forms.TextBox()
        Me.lnk_AnnullaFiltreoAnagr = New System.Windows.Forms.LinkLabel()
        Me.CheckBoxVisLotti = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVisTaglie = New System.Windows.Forms.CheckBox()
        Me.opzInsPrzIvato = New System.Windows.Forms.CheckBox()
        Me.chkArtBackup = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTotArticoli = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblTotFiltrati = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblGiacenzaTot = New System.Windows.Forms.Label()
        Me.chkAttivaPaginazione = New System.Windows.Forms.CheckBox()
        Me.dgInventario = New System.Windows.Forms.DataGridView()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDcategorie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataOperazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Giacenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Taglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Colore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SerialeLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Scadenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoFornitoreIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrezzoUnitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrzUnitarioIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Valore_Totale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Valore_TotaleIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CostoEffettivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ValTotaleEffettivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagraficaFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneNominativo = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.IDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colVisMovArticolo = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.colContrassegna = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblLabelTotale = New System.Windows.Forms.Label()
        Me.lblTotale = New System.Windows.Forms.Label()
        Me.pan_ValCOstoEffettivo = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTotCostoEffettivo = New System.Windows.Forms.Label()
        Me.panScrollRecord = New System.Windows.Forms.Panel()
        Me.btnPrimo = New System.Windows.Forms.Button()
        Me.btnPrecedente = New System.Windows.Forms.Button()
        Me.lblPageStart = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblTotRows = New System.Windows.Forms.Label()
        Me.btnSuccessivo = New System.Windows.Forms.Button()
        Me.btnUltimo = New System.Windows.Forms.Button()
        Me.panelPulsanti = New System.Windows.Forms.Panel()
        Me.btnSpostaInMag = New System.Windows.Forms.Button()
        Me.btnRettiGiacenza = New System.Windows.Forms.Button()
        Me.btStampa = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.Panel3.SuspendLayout()
        Me.panOpzFiltraCodArt.SuspendLayout()
        Me.panOpzFiltraDescrizione.SuspendLayout()
        Me.panDateRicerca.SuspendLayout()
        Me.PanAnagrafica.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pan_ValCOstoEffettivo.SuspendLayout()
        Me.panScrollRecord.SuspendLayout()
        Me.panelPulsanti.SuspendLayout()
        CType(Me.dgInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblCodArt)
        Me.Panel3.Controls.Add(Me.txtCodArticolo)
        Me.Panel3.Controls.Add(Me.panOpzFiltraCodArt)
        Me.Panel3.Controls.Add(Me.lblDescrizione)
        Me.Panel3.Controls.Add(Me.txtDescrizione)
        Me.Panel3.Controls.Add(Me.panOpzFiltraDescrizione)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.txtBarcode)
        Me.Panel3.Controls.Add(Me.lblCliente)
        Me.Panel3.Controls.Add(Me.cmbCategoria)
        Me.Panel3.Controls.Add(Me.txtIDCategoria)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.cmbTipologiaArticolo)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.cmbFiltraGiacenza)
        Me.Panel3.Controls.Add(Me.lblTipoInventario)
        Me.Panel3.Controls.Add(Me.cmbTipoInventario)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.cmbValorizzazione)
        Me.Panel3.Controls.Add(Me.LinkAnnulla)
        Me.Panel3.Controls.Add(Me.opzFinoAdOggi)
        Me.Panel3.Controls.Add(Me.opzFinoAlMeseScorso)
        Me.Panel3.Controls.Add(Me.opzFinoAllAnno)
        Me.Panel3.Controls.Add(Me.cmbAnno1)
        Me.Panel3.Controls.Add(Me.opzFinoAllaData)
        Me.Panel3.Controls.Add(Me.panDateRicerca)
        Me.Panel3.Controls.Add(Me.lblDate)
        Me.Panel3.Controls.Add(Me.txtFiltraPeriodo)
        Me.Panel3.Controls.Add(Me.txtIndicePrzBase)
        Me.Panel3.Controls.Add(Me.PanAnagrafica)
        Me.Panel3.Controls.Add(Me.CheckBoxVisLotti)
        Me.Panel3.Controls.Add(Me.CheckBoxVisTaglie)
        Me.Panel3.Controls.Add(Me.opzInsPrzIvato)
        Me.Panel3.Controls.Add(Me.chkArtBackup)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1260, 150)
        Me.Panel3.TabIndex = 0
        '
        'lblCodArt
        '
        Me.lblCodArt.AutoSize = True
        Me.lblCodArt.Location = New System.Drawing.Point(8, 6)
        Me.lblCodArt.Name = "lblCodArt"
        Me.lblCodArt.Size = New System.Drawing.Size(90, 13)
        Me.lblCodArt.TabIndex = 0
        Me.lblCodArt.Text = "Codice articolo"
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.Location = New System.Drawing.Point(8, 22)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(140, 22)
        Me.txtCodArticolo.TabIndex = 1
        '
        'panOpzFiltraCodArt
        '
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheIniziaPerCodArt)
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheContieneCodArt)
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzUgualeACodArt)
        Me.panOpzFiltraCodArt.Location = New System.Drawing.Point(8, 48)
        Me.panOpzFiltraCodArt.Name = "panOpzFiltraCodArt"
        Me.panOpzFiltraCodArt.Size = New System.Drawing.Size(140, 60)
        Me.panOpzFiltraCodArt.TabIndex = 2
        '
        'opzCheIniziaPerCodArt
        '
        Me.opzCheIniziaPerCodArt.Checked = True
        Me.opzCheIniziaPerCodArt.Location = New System.Drawing.Point(3, 2)
        Me.opzCheIniziaPerCodArt.Name = "opzCheIniziaPerCodArt"
        Me.opzCheIniziaPerCodArt.Size = New System.Drawing.Size(130, 18)
        Me.opzCheIniziaPerCodArt.TabIndex = 0
        Me.opzCheIniziaPerCodArt.Text = "Inizia per"
        '
        'opzCheContieneCodArt
        '
        Me.opzCheContieneCodArt.Location = New System.Drawing.Point(3, 20)
        Me.opzCheContieneCodArt.Name = "opzCheContieneCodArt"
        Me.opzCheContieneCodArt.Size = New System.Drawing.Size(130, 18)
        Me.opzCheContieneCodArt.TabIndex = 1
        Me.opzCheContieneCodArt.Text = "Contiene"
        '
        'opzUgualeACodArt
        '
        Me.opzUgualeACodArt.Location = New System.Drawing.Point(3, 38)
        Me.opzUgualeACodArt.Name = "opzUgualeACodArt"
        Me.opzUgualeACodArt.Size = New System.Drawing.Size(130, 18)
        Me.opzUgualeACodArt.TabIndex = 2
        Me.opzUgualeACodArt.Text = "Uguale a"
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.Location = New System.Drawing.Point(156, 6)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(70, 13)
        Me.lblDescrizione.TabIndex = 3
        Me.lblDescrizione.Text = "Descrizione"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Location = New System.Drawing.Point(156, 22)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(220, 22)
        Me.txtDescrizione.TabIndex = 4
        '
        'panOpzFiltraDescrizione
        '
        Me.panOpzFiltraDescrizione.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.panOpzFiltraDescrizione.Controls.Add(Me.opzCheContieneDescr)
        Me.panOpzFiltraDescrizione.Controls.Add(Me.opzUgualeDescr)
        Me.panOpzFiltraDescrizione.Location = New System.Drawing.Point(156, 48)
        Me.panOpzFiltraDescrizione.Name = "panOpzFiltraDescrizione"
        Me.panOpzFiltraDescrizione.Size = New System.Drawing.Size(220, 60)
        Me.panOpzFiltraDescrizione.TabIndex = 5
        '
        'opzCheiniziaPerDescr
        '
        Me.opzCheiniziaPerDescr.Location = New System.Drawing.Point(3, 2)
        Me.opzCheiniziaPerDescr.Name = "opzCheiniziaPerDescr"
        Me.opzCheiniziaPerDescr.Size = New System.Drawing.Size(130, 18)
        Me.opzCheiniziaPerDescr.TabIndex = 0
        Me.opzCheiniziaPerDescr.Text = "Inizia per"
        '
        'opzCheContieneDescr
        '
        Me.opzCheContieneDescr.Checked = True
        Me.opzCheContieneDescr.Location = New System.Drawing.Point(3, 20)
        Me.opzCheContieneDescr.Name = "opzCheContieneDescr"
        Me.opzCheContieneDescr.Size = New System.Drawing.Size(130, 18)
        Me.opzCheContieneDescr.TabIndex = 1
        Me.opzCheContieneDescr.Text = "Contiene"
        '
        'opzUgualeDescr
        '
        Me.opzUgualeDescr.Location = New System.Drawing.Point(3, 38)
        Me.opzUgualeDescr.Name = "opzUgualeDescr"
        Me.opzUgualeDescr.Size = New System.Drawing.Size(130, 18)
        Me.opzUgualeDescr.TabIndex = 2
        Me.opzUgualeDescr.Text = "Uguale a"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(384, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Barcode"
        '
        'txtBarcode
        '
        Me.txtBarcode.Location = New System.Drawing.Point(384, 22)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(130, 22)
        Me.txtBarcode.TabIndex = 7
        '
        'lblCliente
        '
        Me.lblCliente.AutoSize = True
        Me.lblCliente.Location = New System.Drawing.Point(522, 6)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(60, 13)
        Me.lblCliente.TabIndex = 8
        Me.lblCliente.Text = "Categoria"
        '
        'cmbCategoria
        '
        Me.cmbCategoria.FormattingEnabled = True
        Me.cmbCategoria.Location = New System.Drawing.Point(522, 22)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(170, 23)
        Me.cmbCategoria.TabIndex = 9
        '
        'txtIDCategoria
        '
        Me.txtIDCategoria.Visible = False
        Me.txtIDCategoria.Location = New System.Drawing.Point(522, 48)
        Me.txtIDCategoria.Name = "txtIDCategoria"
        Me.txtIDCategoria.Size = New System.Drawing.Size(40, 22)
        Me.txtIDCategoria.TabIndex = 10
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(700, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 13)
        Me.Label28.TabIndex = 11
        Me.Label28.Text = "Tipologia"
        '
        'cmbTipologiaArticolo
        '
        Me.cmbTipologiaArticolo.FormattingEnabled = True
        Me.cmbTipologiaArticolo.Items.AddRange(New Object() {"Articolo con Magazzino", "Articolo Assemblato", "Articolo Con Lotti/Scadenze", "Articolo con Numero Seriale", "Articolo Taglie e Colori", "Articolo/Servizio Senza Magazzino", "Visualizza Tutti"})
        Me.cmbTipologiaArticolo.Location = New System.Drawing.Point(700, 22)
        Me.cmbTipologiaArticolo.Name = "cmbTipologiaArticolo"
        Me.cmbTipologiaArticolo.Size = New System.Drawing.Size(170, 23)
        Me.cmbTipologiaArticolo.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(878, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Giacenza"
        '
        'cmbFiltraGiacenza
        '
        Me.cmbFiltraGiacenza.FormattingEnabled = True
        Me.cmbFiltraGiacenza.Items.AddRange(New Object() {"", "> 0", ">= 0", "= 0", "< 0", "<= 0"})
        Me.cmbFiltraGiacenza.Location = New System.Drawing.Point(878, 22)
        Me.cmbFiltraGiacenza.Name = "cmbFiltraGiacenza"
        Me.cmbFiltraGiacenza.Size = New System.Drawing.Size(80, 23)
        Me.cmbFiltraGiacenza.TabIndex = 14
        '
        'lblTipoInventario
        '
        Me.lblTipoInventario.AutoSize = True
        Me.lblTipoInventario.Location = New System.Drawing.Point(966, 6)
        Me.lblTipoInventario.Name = "lblTipoInventario"
        Me.lblTipoInventario.Size = New System.Drawing.Size(90, 13)
        Me.lblTipoInventario.TabIndex = 15
        Me.lblTipoInventario.Text = "Tipo inventario"
        '
        'cmbTipoInventario
        '
        Me.cmbTipoInventario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoInventario.FormattingEnabled = True
        Me.cmbTipoInventario.Items.AddRange(New Object() {"Giacenza fisica", "Valorizzazione gestionale", "Inventario contabile"})
        Me.cmbTipoInventario.Location = New System.Drawing.Point(966, 22)
        Me.cmbTipoInventario.Name = "cmbTipoInventario"
        Me.cmbTipoInventario.Size = New System.Drawing.Size(170, 23)
        Me.cmbTipoInventario.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(966, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Valorizzazione"
        '
        'cmbValorizzazione
        '
        Me.cmbValorizzazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbValorizzazione.FormattingEnabled = True
        Me.cmbValorizzazione.Items.AddRange(New Object() {"Ultimo costo di acquisto", "Costo medio ponderato"})
        Me.cmbValorizzazione.Location = New System.Drawing.Point(966, 64)
        Me.cmbValorizzazione.Name = "cmbValorizzazione"
        Me.cmbValorizzazione.Size = New System.Drawing.Size(170, 23)
        Me.cmbValorizzazione.TabIndex = 18
        '
        'LinkAnnulla
        '
        Me.LinkAnnulla.AutoSize = True
        Me.LinkAnnulla.Location = New System.Drawing.Point(1150, 24)
        Me.LinkAnnulla.Name = "LinkAnnulla"
        Me.LinkAnnulla.Size = New System.Drawing.Size(90, 13)
        Me.LinkAnnulla.TabIndex = 19
        Me.LinkAnnulla.Text = "Annulla filtri"
        '
        'opzFinoAdOggi
        '
        Me.opzFinoAdOggi.Checked = True
        Me.opzFinoAdOggi.Location = New System.Drawing.Point(384, 52)
        Me.opzFinoAdOggi.Name = "opzFinoAdOggi"
        Me.opzFinoAdOggi.Size = New System.Drawing.Size(110, 18)
        Me.opzFinoAdOggi.TabIndex = 20
        Me.opzFinoAdOggi.Text = "Fino ad oggi"
        '
        'opzFinoAlMeseScorso
        '
        Me.opzFinoAlMeseScorso.Location = New System.Drawing.Point(384, 72)
        Me.opzFinoAlMeseScorso.Name = "opzFinoAlMeseScorso"
        Me.opzFinoAlMeseScorso.Size = New System.Drawing.Size(130, 18)
        Me.opzFinoAlMeseScorso.TabIndex = 21
        Me.opzFinoAlMeseScorso.Text = "Fino al mese scorso"
        '
        'opzFinoAllAnno
        '
        Me.opzFinoAllAnno.Location = New System.Drawing.Point(384, 92)
        Me.opzFinoAllAnno.Name = "opzFinoAllAnno"
        Me.opzFinoAllAnno.Size = New System.Drawing.Size(110, 18)
        Me.opzFinoAllAnno.TabIndex = 22
        Me.opzFinoAllAnno.Text = "Fino all'anno"
        '
        'cmbAnno1
        '
        Me.cmbAnno1.FormattingEnabled = True
        Me.cmbAnno1.Visible = False
        Me.cmbAnno1.Location = New System.Drawing.Point(496, 90)
        Me.cmbAnno1.Name = "cmbAnno1"
        Me.cmbAnno1.Size = New System.Drawing.Size(70, 23)
        Me.cmbAnno1.TabIndex = 23
        '
        'opzFinoAllaData
        '
        Me.opzFinoAllaData.Location = New System.Drawing.Point(384, 112)
        Me.opzFinoAllaData.Name = "opzFinoAllaData"
        Me.opzFinoAllaData.Size = New System.Drawing.Size(110, 18)
        Me.opzFinoAllaData.TabIndex = 24
        Me.opzFinoAllaData.Text = "Fino alla data"
        '
        'panDateRicerca
        '
        Me.panDateRicerca.Controls.Add(Me.dteDataFine)
        Me.panDateRicerca.Visible = False
        Me.panDateRicerca.Location = New System.Drawing.Point(496, 108)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.Size = New System.Drawing.Size(130, 28)
        Me.panDateRicerca.TabIndex = 25
        '
        'dteDataFine
        '
        Me.dteDataFine.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dteDataFine.Location = New System.Drawing.Point(2, 2)
        Me.dteDataFine.Name = "dteDataFine"
        Me.dteDataFine.Size = New System.Drawing.Size(120, 22)
        Me.dteDataFine.TabIndex = 0
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Visible = False
        Me.lblDate.Location = New System.Drawing.Point(522, 56)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(80, 13)
        Me.lblDate.TabIndex = 26
        '
        'txtFiltraPeriodo
        '
        Me.txtFiltraPeriodo.Visible = False
        Me.txtFiltraPeriodo.Text = "FiltraAdOggi"
        Me.txtFiltraPeriodo.Location = New System.Drawing.Point(640, 112)
        Me.txtFiltraPeriodo.Name = "txtFiltraPeriodo"
        Me.txtFiltraPeriodo.Size = New System.Drawing.Size(40, 22)
        Me.txtFiltraPeriodo.TabIndex = 27
        '
        'txtIndicePrzBase
        '
        Me.txtIndicePrzBase.Visible = False
        Me.txtIndicePrzBase.Location = New System.Drawing.Point(690, 112)
        Me.txtIndicePrzBase.Name = "txtIndicePrzBase"
        Me.txtIndicePrzBase.Size = New System.Drawing.Size(40, 22)
        Me.txtIndicePrzBase.TabIndex = 28
        '
        'PanAnagrafica
        '
        Me.PanAnagrafica.Controls.Add(Me.Label7)
        Me.PanAnagrafica.Controls.Add(Me.txtCercaXNominativo)
        Me.PanAnagrafica.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.PanAnagrafica.Controls.Add(Me.btnClienti)
        Me.PanAnagrafica.Controls.Add(Me.txtIDAnagr)
        Me.PanAnagrafica.Controls.Add(Me.lnk_AnnullaFiltreoAnagr)
        Me.PanAnagrafica.Location = New System.Drawing.Point(700, 52)
        Me.PanAnagrafica.Name = "PanAnagrafica"
        Me.PanAnagrafica.Size = New System.Drawing.Size(260, 84)
        Me.PanAnagrafica.TabIndex = 29
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(2, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Fornitore"
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(2, 18)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(180, 22)
        Me.txtCercaXNominativo.TabIndex = 1
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(186, 14)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(30, 30)
        Me.btnApriDlgAnagrafica.TabIndex = 2
        Me.btnApriDlgAnagrafica.Text = "..."
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = True
        '
        'btnClienti
        '
        Me.btnClienti.Location = New System.Drawing.Point(220, 14)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(30, 30)
        Me.btnClienti.TabIndex = 3
        Me.btnClienti.Text = "+"
        Me.btnClienti.UseVisualStyleBackColor = True
        '
        'txtIDAnagr
        '
        Me.txtIDAnagr.Visible = False
        Me.txtIDAnagr.Location = New System.Drawing.Point(2, 44)
        Me.txtIDAnagr.Name = "txtIDAnagr"
        Me.txtIDAnagr.Size = New System.Drawing.Size(40, 22)
        Me.txtIDAnagr.TabIndex = 4
        '
        'lnk_AnnullaFiltreoAnagr
        '
        Me.lnk_AnnullaFiltreoAnagr.AutoSize = True
        Me.lnk_AnnullaFiltreoAnagr.Location = New System.Drawing.Point(50, 46)
        Me.lnk_AnnullaFiltreoAnagr.Name = "lnk_AnnullaFiltreoAnagr"
        Me.lnk_AnnullaFiltreoAnagr.Size = New System.Drawing.Size(100, 13)
        Me.lnk_AnnullaFiltreoAnagr.TabIndex = 5
        Me.lnk_AnnullaFiltreoAnagr.Text = "Annulla fornitore"
        '
        'CheckBoxVisLotti
        '
        Me.CheckBoxVisLotti.AutoSize = True
        Me.CheckBoxVisLotti.Location = New System.Drawing.Point(1150, 48)
        Me.CheckBoxVisLotti.Name = "CheckBoxVisLotti"
        Me.CheckBoxVisLotti.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxVisLotti.TabIndex = 30
        Me.CheckBoxVisLotti.Text = "Visualizza lotti"
        '
        'CheckBoxVisTaglie
        '
        Me.CheckBoxVisTaglie.AutoSize = True
        Me.CheckBoxVisTaglie.Location = New System.Drawing.Point(1150, 68)
        Me.CheckBoxVisTaglie.Name = "CheckBoxVisTaglie"
        Me.CheckBoxVisTaglie.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxVisTaglie.TabIndex = 31
        Me.CheckBoxVisTaglie.Text = "Taglie e colori"
        '
        'opzInsPrzIvato
        '
        Me.opzInsPrzIvato.AutoSize = True
        Me.opzInsPrzIvato.Location = New System.Drawing.Point(1150, 88)
        Me.opzInsPrzIvato.Name = "opzInsPrzIvato"
        Me.opzInsPrzIvato.Size = New System.Drawing.Size(100, 17)
        Me.opzInsPrzIvato.TabIndex = 32
        Me.opzInsPrzIvato.Text = "Prezzi ivati"
        '
        'chkArtBackup
        '
        Me.chkArtBackup.AutoSize = True
        Me.chkArtBackup.Location = New System.Drawing.Point(1150, 108)
        Me.chkArtBackup.Name = "chkArtBackup"
        Me.chkArtBackup.Size = New System.Drawing.Size(100, 17)
        Me.chkArtBackup.TabIndex = 33
        Me.chkArtBackup.Text = "Articoli backup"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.cmbMagazzino)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.lblTotArticoli)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.lblTotFiltrati)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.lblGiacenzaTot)
        Me.Panel4.Controls.Add(Me.chkAttivaPaginazione)
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(4, 158)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1260, 34)
        Me.Panel4.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Magazzino"
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(80, 5)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(200, 23)
        Me.cmbMagazzino.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(300, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Articoli"
        '
        'lblTotArticoli
        '
        Me.lblTotArticoli.AutoSize = True
        Me.lblTotArticoli.Location = New System.Drawing.Point(360, 9)
        Me.lblTotArticoli.Name = "lblTotArticoli"
        Me.lblTotArticoli.Size = New System.Drawing.Size(60, 13)
        Me.lblTotArticoli.TabIndex = 3
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(430, 9)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(90, 13)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "Articoli filtrati"
        '
        'lblTotFiltrati
        '
        Me.lblTotFiltrati.AutoSize = True
        Me.lblTotFiltrati.Location = New System.Drawing.Point(520, 9)
        Me.lblTotFiltrati.Name = "lblTotFiltrati"
        Me.lblTotFiltrati.Size = New System.Drawing.Size(60, 13)
        Me.lblTotFiltrati.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(590, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Giacenza totale"
        '
        'lblGiacenzaTot
        '
        Me.lblGiacenzaTot.AutoSize = True
        Me.lblGiacenzaTot.Location = New System.Drawing.Point(680, 9)
        Me.lblGiacenzaTot.Name = "lblGiacenzaTot"
        Me.lblGiacenzaTot.Size = New System.Drawing.Size(80, 13)
        Me.lblGiacenzaTot.TabIndex = 7
        '
        'chkAttivaPaginazione
        '
        Me.chkAttivaPaginazione.AutoSize = True
        Me.chkAttivaPaginazione.Location = New System.Drawing.Point(780, 7)
        Me.chkAttivaPaginazione.Name = "chkAttivaPaginazione"
        Me.chkAttivaPaginazione.Size = New System.Drawing.Size(130, 17)
        Me.chkAttivaPaginazione.TabIndex = 8
        Me.chkAttivaPaginazione.Text = "Attiva paginazione"
        '
        'dgInventario
        '
        Me.dgInventario.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgInventario.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDArticolo, Me.IDcategorie, Me.CodiceArticolo, Me.colBarcode, Me.categoria, Me.Descrizione, Me.UM, Me.DataOperazione, Me.Giacenza, Me.col_Taglia, Me.col_Colore, Me.col_SerialeLotto, Me.col_Scadenza, Me.PrezzoFornitore, Me.PrezzoFornitoreIvato, Me.colPrezzoUnitario, Me.colPrzUnitarioIvato, Me.Valore_Totale, Me.Valore_TotaleIvato, Me.col_CostoEffettivo, Me.col_ValTotaleEffettivo, Me.IDAnagraficaFornitore, Me.DescrizioneNominativo, Me.IDMagazzino, Me.colVisMovArticolo, Me.colContrassegna})
        Me.dgInventario.AllowUserToAddRows = False
        Me.dgInventario.AllowUserToDeleteRows = False
        Me.dgInventario.ReadOnly = True
        Me.dgInventario.RowHeadersVisible = False
        Me.dgInventario.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgInventario.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgInventario.Location = New System.Drawing.Point(4, 196)
        Me.dgInventario.Name = "dgInventario"
        Me.dgInventario.Size = New System.Drawing.Size(1260, 400)
        Me.dgInventario.TabIndex = 2
        '
        'IDArticolo
        '
        Me.IDArticolo.HeaderText = "IDArticolo"
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.Visible = False
        Me.IDArticolo.Name = "IDArticolo"
        '
        'IDcategorie
        '
        Me.IDcategorie.HeaderText = "IDcategorie"
        Me.IDcategorie.DataPropertyName = "IDcategorie"
        Me.IDcategorie.Visible = False
        Me.IDcategorie.Name = "IDcategorie"
        '
        'CodiceArticolo
        '
        Me.CodiceArticolo.HeaderText = "Codice"
        Me.CodiceArticolo.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticolo.Name = "CodiceArticolo"
        '
        'colBarcode
        '
        Me.colBarcode.HeaderText = "Barcode"
        Me.colBarcode.DataPropertyName = "Barcode"
        Me.colBarcode.Name = "colBarcode"
        '
        'categoria
        '
        Me.categoria.HeaderText = "Categoria"
        Me.categoria.DataPropertyName = "categoria"
        Me.categoria.Name = "categoria"
        '
        'Descrizione
        '
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.Width = 250
        Me.Descrizione.Name = "Descrizione"
        '
        'UM
        '
        Me.UM.HeaderText = "UM"
        Me.UM.DataPropertyName = "UM"
        Me.UM.Width = 50
        Me.UM.Name = "UM"
        '
        'DataOperazione
        '
        Me.DataOperazione.HeaderText = "Ultimo movimento"
        Me.DataOperazione.DataPropertyName = "DataOperazione"
        Me.DataOperazione.Name = "DataOperazione"
        '
        'Giacenza
        '
        Me.Giacenza.HeaderText = "Giacenza"
        Me.Giacenza.DataPropertyName = "Giacenza"
        Me.Giacenza.Name = "Giacenza"
        '
        'col_Taglia
        '
        Me.col_Taglia.HeaderText = "Taglia"
        Me.col_Taglia.DataPropertyName = "Taglia"
        Me.col_Taglia.Visible = False
        Me.col_Taglia.Name = "col_Taglia"
        '
        'col_Colore
        '
        Me.col_Colore.HeaderText = "Colore"
        Me.col_Colore.DataPropertyName = "Colore"
        Me.col_Colore.Visible = False
        Me.col_Colore.Name = "col_Colore"
        '
        'col_SerialeLotto
        '
        Me.col_SerialeLotto.HeaderText = "Seriale/Lotto"
        Me.col_SerialeLotto.DataPropertyName = "SerialeLotto"
        Me.col_SerialeLotto.Visible = False
        Me.col_SerialeLotto.Name = "col_SerialeLotto"
        '
        'col_Scadenza
        '
        Me.col_Scadenza.HeaderText = "Scadenza"
        Me.col_Scadenza.DataPropertyName = "Scadenza"
        Me.col_Scadenza.Visible = False
        Me.col_Scadenza.Name = "col_Scadenza"
        '
        'PrezzoFornitore
        '
        Me.PrezzoFornitore.HeaderText = "Costo"
        Me.PrezzoFornitore.DataPropertyName = "PrezzoFornitore"
        Me.PrezzoFornitore.Visible = False
        Me.PrezzoFornitore.Name = "PrezzoFornitore"
        '
        'PrezzoFornitoreIvato
        '
        Me.PrezzoFornitoreIvato.HeaderText = "Costo ivato"
        Me.PrezzoFornitoreIvato.DataPropertyName = "PrezzoFornitoreIvato"
        Me.PrezzoFornitoreIvato.Visible = False
        Me.PrezzoFornitoreIvato.Name = "PrezzoFornitoreIvato"
        '
        'colPrezzoUnitario
        '
        Me.colPrezzoUnitario.HeaderText = "Prezzo unitario"
        Me.colPrezzoUnitario.DataPropertyName = "PrezzoUnitario"
        Me.colPrezzoUnitario.Name = "colPrezzoUnitario"
        '
        'colPrzUnitarioIvato
        '
        Me.colPrzUnitarioIvato.HeaderText = "Prezzo ivato"
        Me.colPrzUnitarioIvato.DataPropertyName = "PrzUnitarioIvato"
        Me.colPrzUnitarioIvato.Name = "colPrzUnitarioIvato"
        '
        'Valore_Totale
        '
        Me.Valore_Totale.HeaderText = "Valore totale"
        Me.Valore_Totale.DataPropertyName = "Valore_Totale"
        Me.Valore_Totale.Name = "Valore_Totale"
        '
        'Valore_TotaleIvato
        '
        Me.Valore_TotaleIvato.HeaderText = "Valore totale ivato"
        Me.Valore_TotaleIvato.DataPropertyName = "Valore_TotaleIvato"
        Me.Valore_TotaleIvato.Name = "Valore_TotaleIvato"
        '
        'col_CostoEffettivo
        '
        Me.col_CostoEffettivo.HeaderText = "Costo anagrafica"
        Me.col_CostoEffettivo.DataPropertyName = "CostoEffettivo"
        Me.col_CostoEffettivo.Name = "col_CostoEffettivo"
        '
        'col_ValTotaleEffettivo
        '
        Me.col_ValTotaleEffettivo.HeaderText = "Valore costo anagrafica"
        Me.col_ValTotaleEffettivo.DataPropertyName = "Valore_TotaleEffettivo"
        Me.col_ValTotaleEffettivo.Name = "col_ValTotaleEffettivo"
        '
        'IDAnagraficaFornitore
        '
        Me.IDAnagraficaFornitore.HeaderText = "IDAnagraficaFornitore"
        Me.IDAnagraficaFornitore.DataPropertyName = "IDAnagraficaFornitore"
        Me.IDAnagraficaFornitore.Visible = False
        Me.IDAnagraficaFornitore.Name = "IDAnagraficaFornitore"
        '
        'DescrizioneNominativo
        '
        Me.DescrizioneNominativo.HeaderText = "Fornitore"
        Me.DescrizioneNominativo.DataPropertyName = "UltimoFornitore"
        Me.DescrizioneNominativo.Name = "DescrizioneNominativo"
        '
        'IDMagazzino
        '
        Me.IDMagazzino.HeaderText = "IDMagazzino"
        Me.IDMagazzino.DataPropertyName = "IDMagazzino"
        Me.IDMagazzino.Visible = False
        Me.IDMagazzino.Name = "IDMagazzino"
        '
        'colVisMovArticolo
        '
        Me.colVisMovArticolo.HeaderText = "Movimenti"
        Me.colVisMovArticolo.Text = "Movimenti"
        Me.colVisMovArticolo.UseColumnTextForLinkValue = True
        Me.colVisMovArticolo.Name = "colVisMovArticolo"
        '
        'colContrassegna
        '
        Me.colContrassegna.HeaderText = "Contrassegna"
        Me.colContrassegna.Text = "Contrassegna"
        Me.colContrassegna.UseColumnTextForLinkValue = True
        Me.colContrassegna.Visible = False
        Me.colContrassegna.Name = "colContrassegna"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.lblLabelTotale)
        Me.Panel5.Controls.Add(Me.lblTotale)
        Me.Panel5.Controls.Add(Me.pan_ValCOstoEffettivo)
        Me.Panel5.Controls.Add(Me.panScrollRecord)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel5.Location = New System.Drawing.Point(4, 600)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1260, 34)
        Me.Panel5.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Valore gestionale"
        '
        'lblLabelTotale
        '
        Me.lblLabelTotale.AutoSize = True
        Me.lblLabelTotale.Location = New System.Drawing.Point(120, 9)
        Me.lblLabelTotale.Name = "lblLabelTotale"
        Me.lblLabelTotale.Size = New System.Drawing.Size(70, 13)
        Me.lblLabelTotale.TabIndex = 1
        Me.lblLabelTotale.Text = "IVA esclusa"
        '
        'lblTotale
        '
        Me.lblTotale.AutoSize = True
        Me.lblTotale.Location = New System.Drawing.Point(200, 9)
        Me.lblTotale.Name = "lblTotale"
        Me.lblTotale.Size = New System.Drawing.Size(100, 13)
        Me.lblTotale.TabIndex = 2
        '
        'pan_ValCOstoEffettivo
        '
        Me.pan_ValCOstoEffettivo.Controls.Add(Me.Label6)
        Me.pan_ValCOstoEffettivo.Controls.Add(Me.lblTotCostoEffettivo)
        Me.pan_ValCOstoEffettivo.Location = New System.Drawing.Point(320, 2)
        Me.pan_ValCOstoEffettivo.Name = "pan_ValCOstoEffettivo"
        Me.pan_ValCOstoEffettivo.Size = New System.Drawing.Size(300, 28)
        Me.pan_ValCOstoEffettivo.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(2, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Valore costo anagrafica"
        '
        'lblTotCostoEffettivo
        '
        Me.lblTotCostoEffettivo.AutoSize = True
        Me.lblTotCostoEffettivo.Location = New System.Drawing.Point(150, 7)
        Me.lblTotCostoEffettivo.Name = "lblTotCostoEffettivo"
        Me.lblTotCostoEffettivo.Size = New System.Drawing.Size(100, 13)
        Me.lblTotCostoEffettivo.TabIndex = 1
        '
        'panScrollRecord
        '
        Me.panScrollRecord.Controls.Add(Me.btnPrimo)
        Me.panScrollRecord.Controls.Add(Me.btnPrecedente)
        Me.panScrollRecord.Controls.Add(Me.lblPageStart)
        Me.panScrollRecord.Controls.Add(Me.Label9)
        Me.panScrollRecord.Controls.Add(Me.lblTotRows)
        Me.panScrollRecord.Controls.Add(Me.btnSuccessivo)
        Me.panScrollRecord.Controls.Add(Me.btnUltimo)
        Me.panScrollRecord.Visible = False
        Me.panScrollRecord.Location = New System.Drawing.Point(900, 2)
        Me.panScrollRecord.Name = "panScrollRecord"
        Me.panScrollRecord.Size = New System.Drawing.Size(350, 28)
        Me.panScrollRecord.TabIndex = 4
        '
        'btnPrimo
        '
        Me.btnPrimo.Location = New System.Drawing.Point(2, 1)
        Me.btnPrimo.Name = "btnPrimo"
        Me.btnPrimo.Size = New System.Drawing.Size(30, 26)
        Me.btnPrimo.TabIndex = 0
        Me.btnPrimo.Text = "<<"
        Me.btnPrimo.UseVisualStyleBackColor = True
        '
        'btnPrecedente
        '
        Me.btnPrecedente.Location = New System.Drawing.Point(34, 1)
        Me.btnPrecedente.Name = "btnPrecedente"
        Me.btnPrecedente.Size = New System.Drawing.Size(30, 26)
        Me.btnPrecedente.TabIndex = 1
        Me.btnPrecedente.Text = "<"
        Me.btnPrecedente.UseVisualStyleBackColor = True
        '
        'lblPageStart
        '
        Me.lblPageStart.AutoSize = True
        Me.lblPageStart.Location = New System.Drawing.Point(70, 7)
        Me.lblPageStart.Name = "lblPageStart"
        Me.lblPageStart.Size = New System.Drawing.Size(60, 13)
        Me.lblPageStart.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(135, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "di"
        '
        'lblTotRows
        '
        Me.lblTotRows.AutoSize = True
        Me.lblTotRows.Location = New System.Drawing.Point(160, 7)
        Me.lblTotRows.Name = "lblTotRows"
        Me.lblTotRows.Size = New System.Drawing.Size(60, 13)
        Me.lblTotRows.TabIndex = 4
        '
        'btnSuccessivo
        '
        Me.btnSuccessivo.Location = New System.Drawing.Point(250, 1)
        Me.btnSuccessivo.Name = "btnSuccessivo"
        Me.btnSuccessivo.Size = New System.Drawing.Size(30, 26)
        Me.btnSuccessivo.TabIndex = 5
        Me.btnSuccessivo.Text = ">"
        Me.btnSuccessivo.UseVisualStyleBackColor = True
        '
        'btnUltimo
        '
        Me.btnUltimo.Location = New System.Drawing.Point(282, 1)
        Me.btnUltimo.Name = "btnUltimo"
        Me.btnUltimo.Size = New System.Drawing.Size(30, 26)
        Me.btnUltimo.TabIndex = 6
        Me.btnUltimo.Text = ">>"
        Me.btnUltimo.UseVisualStyleBackColor = True
        '
        'panelPulsanti
        '
        Me.panelPulsanti.Controls.Add(Me.btnSpostaInMag)
        Me.panelPulsanti.Controls.Add(Me.btnRettiGiacenza)
        Me.panelPulsanti.Controls.Add(Me.btStampa)
        Me.panelPulsanti.Controls.Add(Me.btnChiudi)
        Me.panelPulsanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panelPulsanti.Location = New System.Drawing.Point(4, 640)
        Me.panelPulsanti.Name = "panelPulsanti"
        Me.panelPulsanti.Size = New System.Drawing.Size(1260, 45)
        Me.panelPulsanti.TabIndex = 4
        '
        'btnSpostaInMag
        '
        Me.btnSpostaInMag.Location = New System.Drawing.Point(840, 4)
        Me.btnSpostaInMag.Name = "btnSpostaInMag"
        Me.btnSpostaInMag.Size = New System.Drawing.Size(100, 36)
        Me.btnSpostaInMag.TabIndex = 0
        Me.btnSpostaInMag.Text = "Sposta"
        Me.btnSpostaInMag.UseVisualStyleBackColor = True
        '
        'btnRettiGiacenza
        '
        Me.btnRettiGiacenza.Location = New System.Drawing.Point(945, 4)
        Me.btnRettiGiacenza.Name = "btnRettiGiacenza"
        Me.btnRettiGiacenza.Size = New System.Drawing.Size(100, 36)
        Me.btnRettiGiacenza.TabIndex = 1
        Me.btnRettiGiacenza.Text = "Rettifica"
        Me.btnRettiGiacenza.UseVisualStyleBackColor = True
        '
        'btStampa
        '
        Me.btStampa.Location = New System.Drawing.Point(1050, 4)
        Me.btStampa.Name = "btStampa"
        Me.btStampa.Size = New System.Drawing.Size(100, 36)
        Me.btStampa.TabIndex = 2
        Me.btStampa.Text = "Stampa"
        Me.btStampa.UseVisualStyleBackColor = True
        '
        'btnChiudi
        '
        Me.btnChiudi.Location = New System.Drawing.Point(1155, 4)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(100, 36)
        Me.btnChiudi.TabIndex = 3
        Me.btnChiudi.Text = "Esci"
        Me.btnChiudi.UseVisualStyleBackColor = True
        '
        'Frm_Inventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1270, 690)
        Me.Controls.Add(Me.panelPulsanti)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.dgInventario)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "Frm_Inventario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventario"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.panOpzFiltraCodArt.ResumeLayout(False)
        Me.panOpzFiltraCodArt.PerformLayout()
        Me.panOpzFiltraDescrizione.ResumeLayout(False)
        Me.panOpzFiltraDescrizione.PerformLayout()
        Me.panDateRicerca.ResumeLayout(False)
        Me.panDateRicerca.PerformLayout()
        Me.PanAnagrafica.ResumeLayout(False)
        Me.PanAnagrafica.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.pan_ValCOstoEffettivo.ResumeLayout(False)
        Me.pan_ValCOstoEffettivo.PerformLayout()
        Me.panScrollRecord.ResumeLayout(False)
        Me.panScrollRecord.PerformLayout()
        Me.panelPulsanti.ResumeLayout(False)
        Me.panelPulsanti.PerformLayout()
        CType(Me.dgInventario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
