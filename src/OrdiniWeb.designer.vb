Partial Class OrdiniWeb
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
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
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OrdiniWeb))
        Me.TabConfigurazione = New System.Windows.Forms.TabControl()
        Me.TabElencoOrdini = New System.Windows.Forms.TabPage()
        Me.panImport = New System.Windows.Forms.Panel()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.lblStatus5 = New System.Windows.Forms.Label()
        Me.lblAllegato5 = New System.Windows.Forms.Label()
        Me.prgAll5 = New System.Windows.Forms.ProgressBar()
        Me.lblStatus4 = New System.Windows.Forms.Label()
        Me.lblAllegato4 = New System.Windows.Forms.Label()
        Me.prgAll4 = New System.Windows.Forms.ProgressBar()
        Me.lblStatus3 = New System.Windows.Forms.Label()
        Me.lblAllegato3 = New System.Windows.Forms.Label()
        Me.prgAll3 = New System.Windows.Forms.ProgressBar()
        Me.lblStatus2 = New System.Windows.Forms.Label()
        Me.lblAllegato2 = New System.Windows.Forms.Label()
        Me.prgAll2 = New System.Windows.Forms.ProgressBar()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.lblStatus1 = New System.Windows.Forms.Label()
        Me.lblAllegato1 = New System.Windows.Forms.Label()
        Me.prgAll1 = New System.Windows.Forms.ProgressBar()
        Me.lblCompletato = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblAvanzamento = New System.Windows.Forms.Label()
        Me.PanElencoOrdini = New System.Windows.Forms.SplitContainer()
        Me.opzOrdiniNonEvasi = New System.Windows.Forms.RadioButton()
        Me.opzTutti = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgOrdini = New System.Windows.Forms.DataGridView()
        Me.IDOrdine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Visualizza = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.colDownAllegati = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColNumAllgatiWeb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataOrdine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RagSociale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Marca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModelloAutomezzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Targa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telaio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotOrdine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Evaso = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Note = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colImportato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colIDOrdineWeb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Comanda = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Urgente = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Originali = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NonUrgente = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Preventivo = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DiConcorrenza = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dgOrdiniDett = New System.Windows.Forms.DataGridView()
        Me.IDDett = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDOrdineDett = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArticoloLocale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneDett = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantità = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzUnitarioIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotImponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotImposta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabSincrArt = New System.Windows.Forms.TabPage()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lnkDelArtWeb = New System.Windows.Forms.LinkLabel()
        Me.chkAbilitaModInRIga = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.prgBarExport = New System.Windows.Forms.ProgressBar()
        Me.lblAvanzamntoExp = New System.Windows.Forms.Label()
        Me.lblCompletatoExp = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkSincrSelezionati = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmbListino = New System.Windows.Forms.ComboBox()
        Me.txtIDListino = New System.Windows.Forms.TextBox()
        Me.dgArticolo = New System.Windows.Forms.DataGridView()
        Me.seleziona = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProdottoWeb = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CodiceArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CodiceArtSostituito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDcategorie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTempConsegnaOrdWeb = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.col_CostoMedio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_AliqIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtàDisponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtàMinima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SocietàF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.selezionato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dettagli = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.IDTipologiaArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagraficaFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAggiornaCategProdotti = New System.Windows.Forms.Button()
        Me.opzCheContieneBarcode = New System.Windows.Forms.RadioButton()
        Me.opzCheIniziaPerBarcode = New System.Windows.Forms.RadioButton()
        Me.txtIDCategoria = New System.Windows.Forms.TextBox()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblNumArt = New System.Windows.Forms.Label()
        Me.lblNumArtSel = New System.Windows.Forms.Label()
        Me.lblNumArtFiltrati = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.opzArticoliTutti = New System.Windows.Forms.RadioButton()
        Me.opzArticoliNonECommerce = New System.Windows.Forms.RadioButton()
        Me.opzArticolEcommerce = New System.Windows.Forms.RadioButton()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.panOpzFiltraCodArt = New System.Windows.Forms.Panel()
        Me.opzUgualeACodArt = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneCodArt = New System.Windows.Forms.RadioButton()
        Me.opzCheIniziaPerCodArt = New System.Windows.Forms.RadioButton()
        Me.txtStrCodArt = New System.Windows.Forms.TextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.lblDescr = New System.Windows.Forms.Label()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.grpReimposta = New System.Windows.Forms.GroupBox()
        Me.btnReimposta = New System.Windows.Forms.Button()
        Me.opzEcommerceTrue = New System.Windows.Forms.RadioButton()
        Me.opzEcommerceFalse = New System.Windows.Forms.RadioButton()
        Me.btnAvviaSincr = New System.Windows.Forms.Button()
        Me.TabConfigServizioOrdiniWeb = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.btnDelCategoria = New System.Windows.Forms.Button()
        Me.btnAddCategoria = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lnkOrderMnuByName = New System.Windows.Forms.LinkLabel()
        Me.linkAppWebUrl = New System.Windows.Forms.LinkLabel()
        Me.dgCategorie = New System.Windows.Forms.DataGridView()
        Me.col_idCategWeb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_idMenuPadre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_nomeCateg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.indice_dg2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCategLocale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colModMenu2 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.dgMenuPrincipale = New System.Windows.Forms.DataGridView()
        Me._idMenu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Colname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._idname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colModMenuPrincipale = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.txtIDName = New System.Windows.Forms.TextBox()
        Me.txtIDMenu = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabUtentiRegistrati = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lnkWebAppUtenti = New System.Windows.Forms.LinkLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dgUtentiReg = New System.Windows.Forms.DataGridView()
        Me._Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._CodUtente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Nominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._UserName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Password = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Admin = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TabDatiAccesso = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnAccedi = New System.Windows.Forms.Button()
        Me.lblUrlServizio = New System.Windows.Forms.Label()
        Me.lblStatoServizio = New System.Windows.Forms.Label()
        Me.eticStatoServizio = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPasswordLoginOrdiniWeb = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPivaLoginOrdiniWeb = New System.Windows.Forms.TextBox()
        Me.btnSincrArticoli = New System.Windows.Forms.Button()
        Me.btnConfigServizio = New System.Windows.Forms.Button()
        Me.btnElencoOrdini = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnUtentiRegistrati = New System.Windows.Forms.Button()
        Me.btnDatiAccesso = New System.Windows.Forms.Button()
        Me.thread_import = New System.ComponentModel.BackgroundWorker()
        Me.Timer_Ordini = New System.Windows.Forms.Timer(Me.components)
        Me.thread_export = New System.ComponentModel.BackgroundWorker()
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
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabConfigurazione.SuspendLayout()
        Me.TabElencoOrdini.SuspendLayout()
        Me.panImport.SuspendLayout()
        CType(Me.PanElencoOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanElencoOrdini.Panel1.SuspendLayout()
        Me.PanElencoOrdini.Panel2.SuspendLayout()
        Me.PanElencoOrdini.SuspendLayout()
        CType(Me.dgOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgOrdiniDett, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSincrArt.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgArticolo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.panOpzFiltraCodArt.SuspendLayout()
        Me.grpReimposta.SuspendLayout()
        Me.TabConfigServizioOrdiniWeb.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.dgCategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgMenuPrincipale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabUtentiRegistrati.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.dgUtentiReg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDatiAccesso.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabConfigurazione
        '
        Me.TabConfigurazione.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabConfigurazione.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabConfigurazione.Controls.Add(Me.TabElencoOrdini)
        Me.TabConfigurazione.Controls.Add(Me.TabSincrArt)
        Me.TabConfigurazione.Controls.Add(Me.TabConfigServizioOrdiniWeb)
        Me.TabConfigurazione.Controls.Add(Me.TabUtentiRegistrati)
        Me.TabConfigurazione.Controls.Add(Me.TabDatiAccesso)
        Me.TabConfigurazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabConfigurazione.ItemSize = New System.Drawing.Size(120, 28)
        Me.TabConfigurazione.Location = New System.Drawing.Point(3, 97)
        Me.TabConfigurazione.Name = "TabConfigurazione"
        Me.TabConfigurazione.SelectedIndex = 0
        Me.TabConfigurazione.Size = New System.Drawing.Size(1128, 603)
        Me.TabConfigurazione.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabConfigurazione.TabIndex = 730
        '
        'TabElencoOrdini
        '
        Me.TabElencoOrdini.BackColor = System.Drawing.Color.GhostWhite
        Me.TabElencoOrdini.Controls.Add(Me.panImport)
        Me.TabElencoOrdini.Controls.Add(Me.PanElencoOrdini)
        Me.TabElencoOrdini.Location = New System.Drawing.Point(4, 32)
        Me.TabElencoOrdini.Name = "TabElencoOrdini"
        Me.TabElencoOrdini.Padding = New System.Windows.Forms.Padding(3)
        Me.TabElencoOrdini.Size = New System.Drawing.Size(1120, 567)
        Me.TabElencoOrdini.TabIndex = 0
        Me.TabElencoOrdini.Text = "Elenco Ordini Web"
        '
        'panImport
        '
        Me.panImport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panImport.BackColor = System.Drawing.SystemColors.Control
        Me.panImport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panImport.Controls.Add(Me.btnImport)
        Me.panImport.Controls.Add(Me.lblStatus5)
        Me.panImport.Controls.Add(Me.lblAllegato5)
        Me.panImport.Controls.Add(Me.prgAll5)
        Me.panImport.Controls.Add(Me.lblStatus4)
        Me.panImport.Controls.Add(Me.lblAllegato4)
        Me.panImport.Controls.Add(Me.prgAll4)
        Me.panImport.Controls.Add(Me.lblStatus3)
        Me.panImport.Controls.Add(Me.lblAllegato3)
        Me.panImport.Controls.Add(Me.prgAll3)
        Me.panImport.Controls.Add(Me.lblStatus2)
        Me.panImport.Controls.Add(Me.lblAllegato2)
        Me.panImport.Controls.Add(Me.prgAll2)
        Me.panImport.Controls.Add(Me.lblMsg)
        Me.panImport.Controls.Add(Me.lblStatus1)
        Me.panImport.Controls.Add(Me.lblAllegato1)
        Me.panImport.Controls.Add(Me.prgAll1)
        Me.panImport.Controls.Add(Me.lblCompletato)
        Me.panImport.Controls.Add(Me.ProgressBar1)
        Me.panImport.Controls.Add(Me.lblAvanzamento)
        Me.panImport.Location = New System.Drawing.Point(3, 504)
        Me.panImport.Name = "panImport"
        Me.panImport.Size = New System.Drawing.Size(1114, 60)
        Me.panImport.TabIndex = 905
        '
        'btnImport
        '
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnImport.BackColor = System.Drawing.Color.GhostWhite
        Me.btnImport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnImport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.ForeColor = System.Drawing.Color.Black
        Me.btnImport.Image = My.Resources.Resources.w10_import_32px
        Me.btnImport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImport.Location = New System.Drawing.Point(6, 9)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(152, 40)
        Me.btnImport.TabIndex = 931
        Me.btnImport.Text = "Importa Ordini"
        Me.btnImport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImport.UseVisualStyleBackColor = False
        '
        'lblStatus5
        '
        Me.lblStatus5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStatus5.AutoSize = True
        Me.lblStatus5.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStatus5.Location = New System.Drawing.Point(811, 38)
        Me.lblStatus5.Name = "lblStatus5"
        Me.lblStatus5.Size = New System.Drawing.Size(32, 13)
        Me.lblStatus5.TabIndex = 929
        Me.lblStatus5.Text = "Stato"
        Me.lblStatus5.Visible = False
        '
        'lblAllegato5
        '
        Me.lblAllegato5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAllegato5.AutoSize = True
        Me.lblAllegato5.Location = New System.Drawing.Point(811, 6)
        Me.lblAllegato5.Name = "lblAllegato5"
        Me.lblAllegato5.Size = New System.Drawing.Size(59, 13)
        Me.lblAllegato5.TabIndex = 927
        Me.lblAllegato5.Text = "Allegato 5"
        Me.lblAllegato5.Visible = False
        '
        'prgAll5
        '
        Me.prgAll5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.prgAll5.Location = New System.Drawing.Point(814, 25)
        Me.prgAll5.Name = "prgAll5"
        Me.prgAll5.Size = New System.Drawing.Size(150, 10)
        Me.prgAll5.TabIndex = 926
        Me.prgAll5.Visible = False
        '
        'lblStatus4
        '
        Me.lblStatus4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStatus4.AutoSize = True
        Me.lblStatus4.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStatus4.Location = New System.Drawing.Point(655, 38)
        Me.lblStatus4.Name = "lblStatus4"
        Me.lblStatus4.Size = New System.Drawing.Size(32, 13)
        Me.lblStatus4.TabIndex = 925
        Me.lblStatus4.Text = "Stato"
        Me.lblStatus4.Visible = False
        '
        'lblAllegato4
        '
        Me.lblAllegato4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAllegato4.AutoSize = True
        Me.lblAllegato4.Location = New System.Drawing.Point(655, 6)
        Me.lblAllegato4.Name = "lblAllegato4"
        Me.lblAllegato4.Size = New System.Drawing.Size(59, 13)
        Me.lblAllegato4.TabIndex = 923
        Me.lblAllegato4.Text = "Allegato 4"
        Me.lblAllegato4.Visible = False
        '
        'prgAll4
        '
        Me.prgAll4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.prgAll4.Location = New System.Drawing.Point(658, 25)
        Me.prgAll4.Name = "prgAll4"
        Me.prgAll4.Size = New System.Drawing.Size(150, 10)
        Me.prgAll4.TabIndex = 922
        Me.prgAll4.Visible = False
        '
        'lblStatus3
        '
        Me.lblStatus3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStatus3.AutoSize = True
        Me.lblStatus3.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStatus3.Location = New System.Drawing.Point(496, 38)
        Me.lblStatus3.Name = "lblStatus3"
        Me.lblStatus3.Size = New System.Drawing.Size(32, 13)
        Me.lblStatus3.TabIndex = 921
        Me.lblStatus3.Text = "Stato"
        Me.lblStatus3.Visible = False
        '
        'lblAllegato3
        '
        Me.lblAllegato3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAllegato3.AutoSize = True
        Me.lblAllegato3.Location = New System.Drawing.Point(496, 6)
        Me.lblAllegato3.Name = "lblAllegato3"
        Me.lblAllegato3.Size = New System.Drawing.Size(59, 13)
        Me.lblAllegato3.TabIndex = 919
        Me.lblAllegato3.Text = "Allegato 3"
        Me.lblAllegato3.Visible = False
        '
        'prgAll3
        '
        Me.prgAll3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.prgAll3.Location = New System.Drawing.Point(499, 25)
        Me.prgAll3.Name = "prgAll3"
        Me.prgAll3.Size = New System.Drawing.Size(150, 10)
        Me.prgAll3.TabIndex = 918
        Me.prgAll3.Visible = False
        '
        'lblStatus2
        '
        Me.lblStatus2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStatus2.AutoSize = True
        Me.lblStatus2.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStatus2.Location = New System.Drawing.Point(335, 38)
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.Size = New System.Drawing.Size(32, 13)
        Me.lblStatus2.TabIndex = 917
        Me.lblStatus2.Text = "Stato"
        Me.lblStatus2.Visible = False
        '
        'lblAllegato2
        '
        Me.lblAllegato2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAllegato2.AutoSize = True
        Me.lblAllegato2.Location = New System.Drawing.Point(335, 6)
        Me.lblAllegato2.Name = "lblAllegato2"
        Me.lblAllegato2.Size = New System.Drawing.Size(59, 13)
        Me.lblAllegato2.TabIndex = 915
        Me.lblAllegato2.Text = "Allegato 2"
        Me.lblAllegato2.Visible = False
        '
        'prgAll2
        '
        Me.prgAll2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.prgAll2.Location = New System.Drawing.Point(338, 25)
        Me.prgAll2.Name = "prgAll2"
        Me.prgAll2.Size = New System.Drawing.Size(150, 10)
        Me.prgAll2.TabIndex = 914
        Me.prgAll2.Visible = False
        '
        'lblMsg
        '
        Me.lblMsg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMsg.AutoSize = True
        Me.lblMsg.Location = New System.Drawing.Point(645, -61)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(16, 13)
        Me.lblMsg.TabIndex = 912
        Me.lblMsg.Text = "..."
        '
        'lblStatus1
        '
        Me.lblStatus1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStatus1.AutoSize = True
        Me.lblStatus1.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStatus1.Location = New System.Drawing.Point(172, 38)
        Me.lblStatus1.Name = "lblStatus1"
        Me.lblStatus1.Size = New System.Drawing.Size(32, 13)
        Me.lblStatus1.TabIndex = 911
        Me.lblStatus1.Text = "Stato"
        Me.lblStatus1.Visible = False
        '
        'lblAllegato1
        '
        Me.lblAllegato1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAllegato1.AutoSize = True
        Me.lblAllegato1.Location = New System.Drawing.Point(172, 6)
        Me.lblAllegato1.Name = "lblAllegato1"
        Me.lblAllegato1.Size = New System.Drawing.Size(59, 13)
        Me.lblAllegato1.TabIndex = 910
        Me.lblAllegato1.Text = "Allegato 1"
        Me.lblAllegato1.Visible = False
        '
        'prgAll1
        '
        Me.prgAll1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.prgAll1.Location = New System.Drawing.Point(175, 25)
        Me.prgAll1.Name = "prgAll1"
        Me.prgAll1.Size = New System.Drawing.Size(150, 10)
        Me.prgAll1.TabIndex = 909
        Me.prgAll1.Visible = False
        '
        'lblCompletato
        '
        Me.lblCompletato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCompletato.AutoSize = True
        Me.lblCompletato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompletato.ForeColor = System.Drawing.Color.Navy
        Me.lblCompletato.Location = New System.Drawing.Point(971, 34)
        Me.lblCompletato.Name = "lblCompletato"
        Me.lblCompletato.Size = New System.Drawing.Size(19, 13)
        Me.lblCompletato.TabIndex = 907
        Me.lblCompletato.Text = "..."
        Me.lblCompletato.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(136, -58)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(503, 10)
        Me.ProgressBar1.TabIndex = 905
        Me.ProgressBar1.Visible = False
        '
        'lblAvanzamento
        '
        Me.lblAvanzamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAvanzamento.AutoSize = True
        Me.lblAvanzamento.Location = New System.Drawing.Point(971, 4)
        Me.lblAvanzamento.Name = "lblAvanzamento"
        Me.lblAvanzamento.Size = New System.Drawing.Size(16, 13)
        Me.lblAvanzamento.TabIndex = 906
        Me.lblAvanzamento.Text = "..."
        Me.lblAvanzamento.Visible = False
        '
        'PanElencoOrdini
        '
        Me.PanElencoOrdini.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanElencoOrdini.Location = New System.Drawing.Point(3, 4)
        Me.PanElencoOrdini.Name = "PanElencoOrdini"
        '
        'PanElencoOrdini.Panel1
        '
        Me.PanElencoOrdini.Panel1.Controls.Add(Me.opzOrdiniNonEvasi)
        Me.PanElencoOrdini.Panel1.Controls.Add(Me.opzTutti)
        Me.PanElencoOrdini.Panel1.Controls.Add(Me.Label2)
        Me.PanElencoOrdini.Panel1.Controls.Add(Me.dgOrdini)
        '
        'PanElencoOrdini.Panel2
        '
        Me.PanElencoOrdini.Panel2.Controls.Add(Me.Label3)
        Me.PanElencoOrdini.Panel2.Controls.Add(Me.dgOrdiniDett)
        Me.PanElencoOrdini.Size = New System.Drawing.Size(1114, 496)
        Me.PanElencoOrdini.SplitterDistance = 559
        Me.PanElencoOrdini.TabIndex = 0
        '
        'opzOrdiniNonEvasi
        '
        Me.opzOrdiniNonEvasi.AutoSize = True
        Me.opzOrdiniNonEvasi.Checked = True
        Me.opzOrdiniNonEvasi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzOrdiniNonEvasi.Location = New System.Drawing.Point(169, 2)
        Me.opzOrdiniNonEvasi.Name = "opzOrdiniNonEvasi"
        Me.opzOrdiniNonEvasi.Size = New System.Drawing.Size(110, 17)
        Me.opzOrdiniNonEvasi.TabIndex = 3
        Me.opzOrdiniNonEvasi.TabStop = True
        Me.opzOrdiniNonEvasi.Text = "Ordini non Evasi"
        Me.opzOrdiniNonEvasi.UseVisualStyleBackColor = True
        '
        'opzTutti
        '
        Me.opzTutti.AutoSize = True
        Me.opzTutti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTutti.Location = New System.Drawing.Point(315, 3)
        Me.opzTutti.Name = "opzTutti"
        Me.opzTutti.Size = New System.Drawing.Size(88, 17)
        Me.opzTutti.TabIndex = 2
        Me.opzTutti.Text = "Mostra Tutti"
        Me.opzTutti.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Ordini Web"
        '
        'dgOrdini
        '
        Me.dgOrdini.AllowUserToAddRows = False
        Me.dgOrdini.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgOrdini.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgOrdini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOrdini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDOrdine, Me.Visualizza, Me.colDownAllegati, Me.ColNumAllgatiWeb, Me.NumDoc, Me.DataOrdine, Me.CodCliente, Me.RagSociale, Me.Marca, Me.ModelloAutomezzo, Me.Targa, Me.Telaio, Me.TotOrdine, Me.Evaso, Me.Note, Me.colImportato, Me.colIDOrdineWeb, Me.Comanda, Me.Urgente, Me.Originali, Me.NonUrgente, Me.Preventivo, Me.DiConcorrenza})
        Me.dgOrdini.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgOrdini.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgOrdini.Location = New System.Drawing.Point(3, 24)
        Me.dgOrdini.MultiSelect = False
        Me.dgOrdini.Name = "dgOrdini"
        Me.dgOrdini.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgOrdini.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgOrdini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOrdini.Size = New System.Drawing.Size(553, 469)
        Me.dgOrdini.TabIndex = 0
        '
        'IDOrdine
        '
        Me.IDOrdine.DataPropertyName = "IDDocumento"
        Me.IDOrdine.HeaderText = "IDOrdine"
        Me.IDOrdine.Name = "IDOrdine"
        Me.IDOrdine.ReadOnly = True
        Me.IDOrdine.Visible = False
        '
        'Visualizza
        '
        Me.Visualizza.HeaderText = "Visualizza"
        Me.Visualizza.Name = "Visualizza"
        Me.Visualizza.ReadOnly = True
        Me.Visualizza.Text = "Visualizza"
        Me.Visualizza.ToolTipText = "Visualizza Ordine"
        Me.Visualizza.UseColumnTextForLinkValue = True
        Me.Visualizza.Width = 80
        '
        'colDownAllegati
        '
        Me.colDownAllegati.HeaderText = "Allegati"
        Me.colDownAllegati.Name = "colDownAllegati"
        Me.colDownAllegati.ReadOnly = True
        Me.colDownAllegati.Text = "Scarica"
        Me.colDownAllegati.UseColumnTextForButtonValue = True
        '
        'ColNumAllgatiWeb
        '
        Me.ColNumAllgatiWeb.DataPropertyName = "NumAllgatiWeb"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColNumAllgatiWeb.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColNumAllgatiWeb.HeaderText = "N° Allegati"
        Me.ColNumAllgatiWeb.Name = "ColNumAllgatiWeb"
        Me.ColNumAllgatiWeb.ReadOnly = True
        '
        'NumDoc
        '
        Me.NumDoc.DataPropertyName = "Numerazione"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumDoc.DefaultCellStyle = DataGridViewCellStyle4
        Me.NumDoc.HeaderText = "Numero Ordine"
        Me.NumDoc.Name = "NumDoc"
        Me.NumDoc.ReadOnly = True
        Me.NumDoc.Width = 80
        '
        'DataOrdine
        '
        Me.DataOrdine.DataPropertyName = "DataDocumento"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataOrdine.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataOrdine.HeaderText = "Data Ordine"
        Me.DataOrdine.Name = "DataOrdine"
        Me.DataOrdine.ReadOnly = True
        Me.DataOrdine.Width = 110
        '
        'CodCliente
        '
        Me.CodCliente.DataPropertyName = "Codice"
        Me.CodCliente.HeaderText = "Cod Cliente"
        Me.CodCliente.Name = "CodCliente"
        Me.CodCliente.ReadOnly = True
        '
        'RagSociale
        '
        Me.RagSociale.DataPropertyName = "RagSociale_Nominativo"
        Me.RagSociale.HeaderText = "Rag. Sociale"
        Me.RagSociale.Name = "RagSociale"
        Me.RagSociale.ReadOnly = True
        '
        'Marca
        '
        Me.Marca.DataPropertyName = "Marca"
        Me.Marca.HeaderText = "Marca"
        Me.Marca.Name = "Marca"
        Me.Marca.ReadOnly = True
        '
        'ModelloAutomezzo
        '
        Me.ModelloAutomezzo.DataPropertyName = "ModelloAutomezzo"
        Me.ModelloAutomezzo.HeaderText = "Modello"
        Me.ModelloAutomezzo.Name = "ModelloAutomezzo"
        Me.ModelloAutomezzo.ReadOnly = True
        '
        'Targa
        '
        Me.Targa.DataPropertyName = "Targa"
        Me.Targa.HeaderText = "Targa"
        Me.Targa.Name = "Targa"
        Me.Targa.ReadOnly = True
        '
        'Telaio
        '
        Me.Telaio.DataPropertyName = "Telaio"
        Me.Telaio.HeaderText = "Telaio"
        Me.Telaio.Name = "Telaio"
        Me.Telaio.ReadOnly = True
        '
        'TotOrdine
        '
        Me.TotOrdine.DataPropertyName = "TotaleIvato"
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.TotOrdine.DefaultCellStyle = DataGridViewCellStyle6
        Me.TotOrdine.HeaderText = "Tot. Ordine"
        Me.TotOrdine.Name = "TotOrdine"
        Me.TotOrdine.ReadOnly = True
        '
        'Evaso
        '
        Me.Evaso.DataPropertyName = "Evaso"
        Me.Evaso.FalseValue = ""
        Me.Evaso.HeaderText = "Evaso"
        Me.Evaso.Name = "Evaso"
        Me.Evaso.ReadOnly = True
        Me.Evaso.TrueValue = ""
        '
        'Note
        '
        Me.Note.DataPropertyName = "NoteGeneriche"
        Me.Note.HeaderText = "Note"
        Me.Note.Name = "Note"
        Me.Note.ReadOnly = True
        '
        'colImportato
        '
        Me.colImportato.DataPropertyName = "OrdineWebImportato"
        Me.colImportato.HeaderText = "Importato"
        Me.colImportato.Name = "colImportato"
        Me.colImportato.ReadOnly = True
        '
        'colIDOrdineWeb
        '
        Me.colIDOrdineWeb.DataPropertyName = "IDOrdineWeb"
        Me.colIDOrdineWeb.HeaderText = "IDOrdineWeb"
        Me.colIDOrdineWeb.Name = "colIDOrdineWeb"
        Me.colIDOrdineWeb.ReadOnly = True
        Me.colIDOrdineWeb.Visible = False
        '
        'Comanda
        '
        Me.Comanda.DataPropertyName = "ComandaOrdWeb"
        Me.Comanda.HeaderText = "Comanda"
        Me.Comanda.Name = "Comanda"
        Me.Comanda.ReadOnly = True
        Me.Comanda.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Comanda.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Urgente
        '
        Me.Urgente.DataPropertyName = "UrgenteOrdWeb"
        Me.Urgente.HeaderText = "Urgente"
        Me.Urgente.Name = "Urgente"
        Me.Urgente.ReadOnly = True
        Me.Urgente.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Urgente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Originali
        '
        Me.Originali.DataPropertyName = "OriginaliOrdWeb"
        Me.Originali.HeaderText = "Originali"
        Me.Originali.Name = "Originali"
        Me.Originali.ReadOnly = True
        Me.Originali.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Originali.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'NonUrgente
        '
        Me.NonUrgente.DataPropertyName = "NonUrgenteOrdWeb"
        Me.NonUrgente.HeaderText = "Non Urgente"
        Me.NonUrgente.Name = "NonUrgente"
        Me.NonUrgente.ReadOnly = True
        '
        'Preventivo
        '
        Me.Preventivo.DataPropertyName = "PreventivoOrdWeb"
        Me.Preventivo.HeaderText = "Preventivo"
        Me.Preventivo.Name = "Preventivo"
        Me.Preventivo.ReadOnly = True
        '
        'DiConcorrenza
        '
        Me.DiConcorrenza.DataPropertyName = "DiConcorrenzaOrdWeb"
        Me.DiConcorrenza.HeaderText = "DiConcorrenza"
        Me.DiConcorrenza.Name = "DiConcorrenza"
        Me.DiConcorrenza.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Dettagli Ordine Web"
        '
        'dgOrdiniDett
        '
        Me.dgOrdiniDett.AllowUserToAddRows = False
        Me.dgOrdiniDett.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgOrdiniDett.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgOrdiniDett.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOrdiniDett.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDett, Me.IDOrdineDett, Me.IDArticoloLocale, Me.CodArt, Me.DescrizioneDett, Me.Quantità, Me.PrzUnitarioIvato, Me.TotImponibile, Me.TotImposta})
        Me.dgOrdiniDett.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgOrdiniDett.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgOrdiniDett.Location = New System.Drawing.Point(3, 24)
        Me.dgOrdiniDett.MultiSelect = False
        Me.dgOrdiniDett.Name = "dgOrdiniDett"
        Me.dgOrdiniDett.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOrdiniDett.Size = New System.Drawing.Size(543, 469)
        Me.dgOrdiniDett.TabIndex = 0
        '
        'IDDett
        '
        Me.IDDett.DataPropertyName = "IDRiga"
        Me.IDDett.HeaderText = "ID"
        Me.IDDett.Name = "IDDett"
        Me.IDDett.Visible = False
        '
        'IDOrdineDett
        '
        Me.IDOrdineDett.DataPropertyName = "IDDocumento"
        Me.IDOrdineDett.HeaderText = "IDOrdine"
        Me.IDOrdineDett.Name = "IDOrdineDett"
        Me.IDOrdineDett.Visible = False
        '
        'IDArticoloLocale
        '
        Me.IDArticoloLocale.DataPropertyName = "IDarticolo"
        Me.IDArticoloLocale.HeaderText = "IDArticolo"
        Me.IDArticoloLocale.Name = "IDArticoloLocale"
        Me.IDArticoloLocale.Visible = False
        Me.IDArticoloLocale.Width = 80
        '
        'CodArt
        '
        Me.CodArt.DataPropertyName = "CodiceArticolo"
        Me.CodArt.HeaderText = "Cod. Art."
        Me.CodArt.Name = "CodArt"
        '
        'DescrizioneDett
        '
        Me.DescrizioneDett.DataPropertyName = "Descrizione"
        Me.DescrizioneDett.HeaderText = "Descrizione"
        Me.DescrizioneDett.Name = "DescrizioneDett"
        '
        'Quantità
        '
        Me.Quantità.DataPropertyName = "Quantità"
        Me.Quantità.HeaderText = "Qtà"
        Me.Quantità.Name = "Quantità"
        Me.Quantità.Width = 60
        '
        'PrzUnitarioIvato
        '
        Me.PrzUnitarioIvato.DataPropertyName = "PrezzoUnitario"
        DataGridViewCellStyle8.Format = "N3"
        DataGridViewCellStyle8.NullValue = "0"
        Me.PrzUnitarioIvato.DefaultCellStyle = DataGridViewCellStyle8
        Me.PrzUnitarioIvato.HeaderText = "Prz. unit. Ivato"
        Me.PrzUnitarioIvato.Name = "PrzUnitarioIvato"
        '
        'TotImponibile
        '
        Me.TotImponibile.DataPropertyName = "TotaleImponibile"
        DataGridViewCellStyle9.Format = "N3"
        DataGridViewCellStyle9.NullValue = "0"
        Me.TotImponibile.DefaultCellStyle = DataGridViewCellStyle9
        Me.TotImponibile.HeaderText = "Tot. Imponibile"
        Me.TotImponibile.Name = "TotImponibile"
        '
        'TotImposta
        '
        Me.TotImposta.DataPropertyName = "TotaleImposta"
        DataGridViewCellStyle10.Format = "N3"
        DataGridViewCellStyle10.NullValue = "0"
        Me.TotImposta.DefaultCellStyle = DataGridViewCellStyle10
        Me.TotImposta.HeaderText = "Tot.Imposta"
        Me.TotImposta.Name = "TotImposta"
        '
        'TabSincrArt
        '
        Me.TabSincrArt.BackColor = System.Drawing.Color.GhostWhite
        Me.TabSincrArt.Controls.Add(Me.Panel9)
        Me.TabSincrArt.Controls.Add(Me.Panel5)
        Me.TabSincrArt.Controls.Add(Me.GroupBox5)
        Me.TabSincrArt.Controls.Add(Me.GroupBox3)
        Me.TabSincrArt.Controls.Add(Me.dgArticolo)
        Me.TabSincrArt.Controls.Add(Me.Panel1)
        Me.TabSincrArt.Controls.Add(Me.grpReimposta)
        Me.TabSincrArt.Controls.Add(Me.btnAvviaSincr)
        Me.TabSincrArt.Location = New System.Drawing.Point(4, 32)
        Me.TabSincrArt.Name = "TabSincrArt"
        Me.TabSincrArt.Size = New System.Drawing.Size(1120, 567)
        Me.TabSincrArt.TabIndex = 2
        Me.TabSincrArt.Text = "Sincronizza Articoli Web"
        '
        'Panel9
        '
        Me.Panel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel9.Controls.Add(Me.lnkDelArtWeb)
        Me.Panel9.Controls.Add(Me.chkAbilitaModInRIga)
        Me.Panel9.Location = New System.Drawing.Point(288, 4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(827, 22)
        Me.Panel9.TabIndex = 1542
        '
        'lnkDelArtWeb
        '
        Me.lnkDelArtWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkDelArtWeb.AutoSize = True
        Me.lnkDelArtWeb.DisabledLinkColor = System.Drawing.Color.White
        Me.lnkDelArtWeb.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelArtWeb.LinkColor = System.Drawing.Color.White
        Me.lnkDelArtWeb.Location = New System.Drawing.Point(608, 1)
        Me.lnkDelArtWeb.Name = "lnkDelArtWeb"
        Me.lnkDelArtWeb.Size = New System.Drawing.Size(202, 17)
        Me.lnkDelArtWeb.TabIndex = 1527
        Me.lnkDelArtWeb.TabStop = True
        Me.lnkDelArtWeb.Text = "Elimina articoli selezionati sul sito"
        Me.lnkDelArtWeb.VisitedLinkColor = System.Drawing.Color.White
        '
        'chkAbilitaModInRIga
        '
        Me.chkAbilitaModInRIga.AutoSize = True
        Me.chkAbilitaModInRIga.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAbilitaModInRIga.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAbilitaModInRIga.ForeColor = System.Drawing.Color.White
        Me.chkAbilitaModInRIga.Location = New System.Drawing.Point(9, 1)
        Me.chkAbilitaModInRIga.Name = "chkAbilitaModInRIga"
        Me.chkAbilitaModInRIga.Size = New System.Drawing.Size(278, 21)
        Me.chkAbilitaModInRIga.TabIndex = 1535
        Me.chkAbilitaModInRIga.Text = "Tempi di consegna: Abilita modifica in Riga"
        Me.chkAbilitaModInRIga.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.prgBarExport)
        Me.Panel5.Controls.Add(Me.lblAvanzamntoExp)
        Me.Panel5.Controls.Add(Me.lblCompletatoExp)
        Me.Panel5.Location = New System.Drawing.Point(291, 473)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(824, 30)
        Me.Panel5.TabIndex = 1541
        '
        'prgBarExport
        '
        Me.prgBarExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.prgBarExport.Location = New System.Drawing.Point(3, 3)
        Me.prgBarExport.Name = "prgBarExport"
        Me.prgBarExport.Size = New System.Drawing.Size(591, 10)
        Me.prgBarExport.TabIndex = 1536
        Me.prgBarExport.Visible = False
        '
        'lblAvanzamntoExp
        '
        Me.lblAvanzamntoExp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAvanzamntoExp.AutoSize = True
        Me.lblAvanzamntoExp.Location = New System.Drawing.Point(19, 13)
        Me.lblAvanzamntoExp.Name = "lblAvanzamntoExp"
        Me.lblAvanzamntoExp.Size = New System.Drawing.Size(16, 13)
        Me.lblAvanzamntoExp.TabIndex = 1536
        Me.lblAvanzamntoExp.Text = "..."
        Me.lblAvanzamntoExp.Visible = False
        '
        'lblCompletatoExp
        '
        Me.lblCompletatoExp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCompletatoExp.AutoSize = True
        Me.lblCompletatoExp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompletatoExp.ForeColor = System.Drawing.Color.Navy
        Me.lblCompletatoExp.Location = New System.Drawing.Point(370, 13)
        Me.lblCompletatoExp.Name = "lblCompletatoExp"
        Me.lblCompletatoExp.Size = New System.Drawing.Size(16, 13)
        Me.lblCompletatoExp.TabIndex = 1537
        Me.lblCompletatoExp.Text = "..."
        Me.lblCompletatoExp.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.chkSincrSelezionati)
        Me.GroupBox5.Location = New System.Drawing.Point(771, 506)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(135, 55)
        Me.GroupBox5.TabIndex = 1540
        Me.GroupBox5.TabStop = False
        '
        'chkSincrSelezionati
        '
        Me.chkSincrSelezionati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSincrSelezionati.AutoSize = True
        Me.chkSincrSelezionati.BackColor = System.Drawing.SystemColors.Control
        Me.chkSincrSelezionati.Checked = True
        Me.chkSincrSelezionati.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSincrSelezionati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkSincrSelezionati.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSincrSelezionati.Location = New System.Drawing.Point(4, 13)
        Me.chkSincrSelezionati.Name = "chkSincrSelezionati"
        Me.chkSincrSelezionati.Size = New System.Drawing.Size(127, 34)
        Me.chkSincrSelezionati.TabIndex = 1534
        Me.chkSincrSelezionati.Text = "Sincronizza solo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "prodotti selezionati"
        Me.chkSincrSelezionati.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.cmbListino)
        Me.GroupBox3.Controls.Add(Me.txtIDListino)
        Me.GroupBox3.Location = New System.Drawing.Point(524, 506)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(242, 55)
        Me.GroupBox3.TabIndex = 1538
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Listino di vendita predefinito"
        '
        'cmbListino
        '
        Me.cmbListino.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbListino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbListino.FormattingEnabled = True
        Me.cmbListino.Location = New System.Drawing.Point(6, 29)
        Me.cmbListino.Name = "cmbListino"
        Me.cmbListino.Size = New System.Drawing.Size(227, 21)
        Me.cmbListino.TabIndex = 1524
        '
        'txtIDListino
        '
        Me.txtIDListino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDListino.Location = New System.Drawing.Point(207, 4)
        Me.txtIDListino.Name = "txtIDListino"
        Me.txtIDListino.ReadOnly = True
        Me.txtIDListino.Size = New System.Drawing.Size(26, 22)
        Me.txtIDListino.TabIndex = 1526
        Me.txtIDListino.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDListino.Visible = False
        '
        'dgArticolo
        '
        Me.dgArticolo.AllowUserToAddRows = False
        Me.dgArticolo.AllowUserToDeleteRows = False
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        Me.dgArticolo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dgArticolo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgArticolo.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgArticolo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgArticolo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArticolo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.seleziona, Me.ProdottoWeb, Me.IDArticolo, Me.col_CodiceArticolo, Me.col_CodiceArtSostituito, Me.categoria, Me.col_Barcode, Me.IDcategorie, Me.col_Descrizione, Me.colTempConsegnaOrdWeb, Me.col_Marca, Me.UM, Me.IDCodiceIva, Me.PrezzoFornitore, Me.PrezzoFornitoreIvato, Me.PrezzoListino, Me.PrezzoListinoIvato, Me.col_Sc1Art, Me.col_Sc2Art, Me.col_Sc3Art, Me.col_CostoMedio, Me.col_AliqIva, Me.QtàDisponibile, Me.QtàMinima, Me.SocietàF, Me.selezionato, Me.Dettagli, Me.IDTipologiaArticolo, Me.IDAnagraficaFornitore})
        Me.dgArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgArticolo.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgArticolo.Location = New System.Drawing.Point(288, 26)
        Me.dgArticolo.Name = "dgArticolo"
        Me.dgArticolo.RowHeadersVisible = False
        Me.dgArticolo.RowHeadersWidth = 4
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgArticolo.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgArticolo.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dgArticolo.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgArticolo.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgArticolo.RowTemplate.Height = 25
        Me.dgArticolo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgArticolo.Size = New System.Drawing.Size(827, 443)
        Me.dgArticolo.TabIndex = 3
        '
        'seleziona
        '
        Me.seleziona.HeaderText = "Selez."
        Me.seleziona.Name = "seleziona"
        Me.seleziona.Visible = False
        Me.seleziona.Width = 40
        '
        'ProdottoWeb
        '
        Me.ProdottoWeb.DataPropertyName = "ArticoloWebOrdini"
        Me.ProdottoWeb.HeaderText = "Prodotto Web"
        Me.ProdottoWeb.Name = "ProdottoWeb"
        '
        'IDArticolo
        '
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.HeaderText = "ID Articolo"
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.Visible = False
        Me.IDArticolo.Width = 70
        '
        'col_CodiceArticolo
        '
        Me.col_CodiceArticolo.DataPropertyName = "CodiceArticolo"
        Me.col_CodiceArticolo.HeaderText = "Cod.Articolo"
        Me.col_CodiceArticolo.Name = "col_CodiceArticolo"
        Me.col_CodiceArticolo.ReadOnly = True
        '
        'col_CodiceArtSostituito
        '
        Me.col_CodiceArtSostituito.DataPropertyName = "CodiceArtSostituito"
        Me.col_CodiceArtSostituito.HeaderText = "Cod.Art Sostituito"
        Me.col_CodiceArtSostituito.Name = "col_CodiceArtSostituito"
        Me.col_CodiceArtSostituito.Visible = False
        Me.col_CodiceArtSostituito.Width = 80
        '
        'categoria
        '
        Me.categoria.DataPropertyName = "categoria"
        Me.categoria.HeaderText = "Categoria"
        Me.categoria.Name = "categoria"
        Me.categoria.ReadOnly = True
        '
        'col_Barcode
        '
        Me.col_Barcode.DataPropertyName = "Barcode"
        Me.col_Barcode.HeaderText = "Barcode"
        Me.col_Barcode.Name = "col_Barcode"
        Me.col_Barcode.ReadOnly = True
        Me.col_Barcode.Visible = False
        '
        'IDcategorie
        '
        Me.IDcategorie.DataPropertyName = "IDcategorie"
        Me.IDcategorie.HeaderText = "IDcategorie"
        Me.IDcategorie.Name = "IDcategorie"
        Me.IDcategorie.ReadOnly = True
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
        'colTempConsegnaOrdWeb
        '
        Me.colTempConsegnaOrdWeb.DataPropertyName = "TempConsegnaOrdWeb"
        Me.colTempConsegnaOrdWeb.HeaderText = "Tempi Consegna"
        Me.colTempConsegnaOrdWeb.Name = "colTempConsegnaOrdWeb"
        Me.colTempConsegnaOrdWeb.ReadOnly = True
        '
        'col_Marca
        '
        Me.col_Marca.DataPropertyName = "Marca"
        Me.col_Marca.HeaderText = "Marca"
        Me.col_Marca.Name = "col_Marca"
        Me.col_Marca.ReadOnly = True
        Me.col_Marca.Visible = False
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
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = "0"
        Me.PrezzoFornitore.DefaultCellStyle = DataGridViewCellStyle14
        Me.PrezzoFornitore.HeaderText = "Prz. Acquisto (iva escl.)"
        Me.PrezzoFornitore.Name = "PrezzoFornitore"
        Me.PrezzoFornitore.ReadOnly = True
        '
        'PrezzoFornitoreIvato
        '
        Me.PrezzoFornitoreIvato.DataPropertyName = "PrezzoFornitoreIvato"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = "0"
        Me.PrezzoFornitoreIvato.DefaultCellStyle = DataGridViewCellStyle15
        Me.PrezzoFornitoreIvato.HeaderText = "Prz. Acquisto (Ivato)"
        Me.PrezzoFornitoreIvato.Name = "PrezzoFornitoreIvato"
        Me.PrezzoFornitoreIvato.ReadOnly = True
        '
        'PrezzoListino
        '
        Me.PrezzoListino.DataPropertyName = "Prezzo"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = "0"
        Me.PrezzoListino.DefaultCellStyle = DataGridViewCellStyle16
        Me.PrezzoListino.HeaderText = "Prz. Listino (iva escl.)"
        Me.PrezzoListino.Name = "PrezzoListino"
        Me.PrezzoListino.ReadOnly = True
        Me.PrezzoListino.Visible = False
        '
        'PrezzoListinoIvato
        '
        Me.PrezzoListinoIvato.DataPropertyName = "PrezzoIvato"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = "0"
        Me.PrezzoListinoIvato.DefaultCellStyle = DataGridViewCellStyle17
        Me.PrezzoListinoIvato.HeaderText = "Prz. Listino (ivato)"
        Me.PrezzoListinoIvato.Name = "PrezzoListinoIvato"
        Me.PrezzoListinoIvato.ReadOnly = True
        Me.PrezzoListinoIvato.Visible = False
        '
        'col_Sc1Art
        '
        Me.col_Sc1Art.DataPropertyName = "Sc1Art"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.NullValue = "0"
        Me.col_Sc1Art.DefaultCellStyle = DataGridViewCellStyle18
        Me.col_Sc1Art.HeaderText = "Sc.% 1"
        Me.col_Sc1Art.Name = "col_Sc1Art"
        Me.col_Sc1Art.ReadOnly = True
        Me.col_Sc1Art.Width = 60
        '
        'col_Sc2Art
        '
        Me.col_Sc2Art.DataPropertyName = "Sc2Art"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.NullValue = "0"
        Me.col_Sc2Art.DefaultCellStyle = DataGridViewCellStyle19
        Me.col_Sc2Art.HeaderText = "Sc.% 2"
        Me.col_Sc2Art.Name = "col_Sc2Art"
        Me.col_Sc2Art.Visible = False
        Me.col_Sc2Art.Width = 60
        '
        'col_Sc3Art
        '
        Me.col_Sc3Art.DataPropertyName = "Sc3Art"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.NullValue = "0"
        Me.col_Sc3Art.DefaultCellStyle = DataGridViewCellStyle20
        Me.col_Sc3Art.HeaderText = "Sc.% 3"
        Me.col_Sc3Art.Name = "col_Sc3Art"
        Me.col_Sc3Art.Visible = False
        Me.col_Sc3Art.Width = 60
        '
        'col_CostoMedio
        '
        Me.col_CostoMedio.DataPropertyName = "CostoMedio"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N4"
        DataGridViewCellStyle21.NullValue = "0"
        Me.col_CostoMedio.DefaultCellStyle = DataGridViewCellStyle21
        Me.col_CostoMedio.HeaderText = "Costo Medio"
        Me.col_CostoMedio.Name = "col_CostoMedio"
        Me.col_CostoMedio.ReadOnly = True
        Me.col_CostoMedio.Visible = False
        '
        'col_AliqIva
        '
        Me.col_AliqIva.DataPropertyName = "AliquotaIva"
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = "0"
        Me.col_AliqIva.DefaultCellStyle = DataGridViewCellStyle22
        Me.col_AliqIva.HeaderText = "% Aliq. Iva "
        Me.col_AliqIva.Name = "col_AliqIva"
        '
        'QtàDisponibile
        '
        Me.QtàDisponibile.DataPropertyName = "QtàDisponibile"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.DarkGreen
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = "0"
        Me.QtàDisponibile.DefaultCellStyle = DataGridViewCellStyle23
        Me.QtàDisponibile.HeaderText = "Qtà Dispon."
        Me.QtàDisponibile.Name = "QtàDisponibile"
        Me.QtàDisponibile.ReadOnly = True
        Me.QtàDisponibile.Width = 70
        '
        'QtàMinima
        '
        Me.QtàMinima.DataPropertyName = "QtàMinima"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Blue
        Me.QtàMinima.DefaultCellStyle = DataGridViewCellStyle24
        Me.QtàMinima.HeaderText = "Qtà Minima"
        Me.QtàMinima.Name = "QtàMinima"
        Me.QtàMinima.ReadOnly = True
        Me.QtàMinima.Width = 70
        '
        'SocietàF
        '
        Me.SocietàF.DataPropertyName = "UltimoFornitore"
        Me.SocietàF.HeaderText = "Ultimo Fornitore"
        Me.SocietàF.Name = "SocietàF"
        Me.SocietàF.ReadOnly = True
        Me.SocietàF.Visible = False
        Me.SocietàF.Width = 160
        '
        'selezionato
        '
        Me.selezionato.DataPropertyName = "selezionato"
        Me.selezionato.HeaderText = "selezionato"
        Me.selezionato.Name = "selezionato"
        Me.selezionato.ReadOnly = True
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
        Me.Dettagli.Visible = False
        Me.Dettagli.VisitedLinkColor = System.Drawing.Color.Blue
        Me.Dettagli.Width = 80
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
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnAggiornaCategProdotti)
        Me.Panel1.Controls.Add(Me.opzCheContieneBarcode)
        Me.Panel1.Controls.Add(Me.opzCheIniziaPerBarcode)
        Me.Panel1.Controls.Add(Me.txtIDCategoria)
        Me.Panel1.Controls.Add(Me.cmbCategoria)
        Me.Panel1.Controls.Add(Me.Label131)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Label130)
        Me.Panel1.Controls.Add(Me.txtBarcode)
        Me.Panel1.Controls.Add(Me.panOpzFiltraCodArt)
        Me.Panel1.Controls.Add(Me.txtStrCodArt)
        Me.Panel1.Controls.Add(Me.Label129)
        Me.Panel1.Controls.Add(Me.txtCodArticolo)
        Me.Panel1.Controls.Add(Me.txtDescrizione)
        Me.Panel1.Controls.Add(Me.lblDescr)
        Me.Panel1.Controls.Add(Me.opzCheContieneDescr)
        Me.Panel1.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.Panel1.Location = New System.Drawing.Point(6, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(278, 557)
        Me.Panel1.TabIndex = 1521
        '
        'btnAggiornaCategProdotti
        '
        Me.btnAggiornaCategProdotti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAggiornaCategProdotti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnAggiornaCategProdotti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiornaCategProdotti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiornaCategProdotti.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiornaCategProdotti.ForeColor = System.Drawing.Color.White
        Me.btnAggiornaCategProdotti.Location = New System.Drawing.Point(5, 505)
        Me.btnAggiornaCategProdotti.Name = "btnAggiornaCategProdotti"
        Me.btnAggiornaCategProdotti.Size = New System.Drawing.Size(142, 47)
        Me.btnAggiornaCategProdotti.TabIndex = 1535
        Me.btnAggiornaCategProdotti.Text = "Aggiorna categorie prodotti selezionati"
        Me.btnAggiornaCategProdotti.UseVisualStyleBackColor = False
        '
        'opzCheContieneBarcode
        '
        Me.opzCheContieneBarcode.AutoSize = True
        Me.opzCheContieneBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCheContieneBarcode.Location = New System.Drawing.Point(103, 269)
        Me.opzCheContieneBarcode.Name = "opzCheContieneBarcode"
        Me.opzCheContieneBarcode.Size = New System.Drawing.Size(91, 17)
        Me.opzCheContieneBarcode.TabIndex = 1534
        Me.opzCheContieneBarcode.Text = "che contiene"
        Me.opzCheContieneBarcode.UseVisualStyleBackColor = True
        '
        'opzCheIniziaPerBarcode
        '
        Me.opzCheIniziaPerBarcode.AutoSize = True
        Me.opzCheIniziaPerBarcode.Checked = True
        Me.opzCheIniziaPerBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheIniziaPerBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCheIniziaPerBarcode.Location = New System.Drawing.Point(9, 269)
        Me.opzCheIniziaPerBarcode.Name = "opzCheIniziaPerBarcode"
        Me.opzCheIniziaPerBarcode.Size = New System.Drawing.Size(93, 17)
        Me.opzCheIniziaPerBarcode.TabIndex = 1533
        Me.opzCheIniziaPerBarcode.TabStop = True
        Me.opzCheIniziaPerBarcode.Text = "che inizia per"
        Me.opzCheIniziaPerBarcode.UseVisualStyleBackColor = True
        '
        'txtIDCategoria
        '
        Me.txtIDCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDCategoria.Location = New System.Drawing.Point(202, 161)
        Me.txtIDCategoria.Name = "txtIDCategoria"
        Me.txtIDCategoria.Size = New System.Drawing.Size(53, 22)
        Me.txtIDCategoria.TabIndex = 1532
        Me.txtIDCategoria.Visible = False
        '
        'cmbCategoria
        '
        Me.cmbCategoria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCategoria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCategoria.FormattingEnabled = True
        Me.cmbCategoria.Location = New System.Drawing.Point(5, 181)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(252, 21)
        Me.cmbCategoria.TabIndex = 1530
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(8, 163)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(57, 13)
        Me.Label131.TabIndex = 1531
        Me.Label131.Text = "Categoria"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox2.Controls.Add(Me.lblNumArt)
        Me.GroupBox2.Controls.Add(Me.lblNumArtSel)
        Me.GroupBox2.Controls.Add(Me.lblNumArtFiltrati)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 292)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(242, 115)
        Me.GroupBox2.TabIndex = 1529
        Me.GroupBox2.TabStop = False
        '
        'lblNumArt
        '
        Me.lblNumArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumArt.AutoSize = True
        Me.lblNumArt.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumArt.ForeColor = System.Drawing.Color.Navy
        Me.lblNumArt.Location = New System.Drawing.Point(11, 29)
        Me.lblNumArt.Name = "lblNumArt"
        Me.lblNumArt.Size = New System.Drawing.Size(89, 13)
        Me.lblNumArt.TabIndex = 595
        Me.lblNumArt.Text = "N° Tot. Articoli : "
        '
        'lblNumArtSel
        '
        Me.lblNumArtSel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumArtSel.AutoSize = True
        Me.lblNumArtSel.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumArtSel.ForeColor = System.Drawing.Color.Navy
        Me.lblNumArtSel.Location = New System.Drawing.Point(11, 57)
        Me.lblNumArtSel.Name = "lblNumArtSel"
        Me.lblNumArtSel.Size = New System.Drawing.Size(125, 13)
        Me.lblNumArtSel.TabIndex = 598
        Me.lblNumArtSel.Text = "N° Articoli  selezionati: "
        '
        'lblNumArtFiltrati
        '
        Me.lblNumArtFiltrati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumArtFiltrati.AutoSize = True
        Me.lblNumArtFiltrati.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumArtFiltrati.ForeColor = System.Drawing.Color.Navy
        Me.lblNumArtFiltrati.Location = New System.Drawing.Point(11, 87)
        Me.lblNumArtFiltrati.Name = "lblNumArtFiltrati"
        Me.lblNumArtFiltrati.Size = New System.Drawing.Size(100, 13)
        Me.lblNumArtFiltrati.TabIndex = 593
        Me.lblNumArtFiltrati.Text = "N° Articoli Filtrati: "
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Info
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.opzArticoliTutti)
        Me.Panel4.Controls.Add(Me.opzArticoliNonECommerce)
        Me.Panel4.Controls.Add(Me.opzArticolEcommerce)
        Me.Panel4.Location = New System.Drawing.Point(8, 412)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(242, 89)
        Me.Panel4.TabIndex = 1516
        '
        'opzArticoliTutti
        '
        Me.opzArticoliTutti.AutoSize = True
        Me.opzArticoliTutti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzArticoliTutti.Location = New System.Drawing.Point(13, 63)
        Me.opzArticoliTutti.Name = "opzArticoliTutti"
        Me.opzArticoliTutti.Size = New System.Drawing.Size(86, 17)
        Me.opzArticoliTutti.TabIndex = 2
        Me.opzArticoliTutti.TabStop = True
        Me.opzArticoliTutti.Text = "Mostra tutti"
        Me.opzArticoliTutti.UseVisualStyleBackColor = True
        '
        'opzArticoliNonECommerce
        '
        Me.opzArticoliNonECommerce.AutoSize = True
        Me.opzArticoliNonECommerce.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzArticoliNonECommerce.Location = New System.Drawing.Point(13, 34)
        Me.opzArticoliNonECommerce.Name = "opzArticoliNonECommerce"
        Me.opzArticoliNonECommerce.Size = New System.Drawing.Size(151, 17)
        Me.opzArticoliNonECommerce.TabIndex = 1
        Me.opzArticoliNonECommerce.TabStop = True
        Me.opzArticoliNonECommerce.Text = "Articoli non E-Commerce"
        Me.opzArticoliNonECommerce.UseVisualStyleBackColor = True
        '
        'opzArticolEcommerce
        '
        Me.opzArticolEcommerce.AutoSize = True
        Me.opzArticolEcommerce.Checked = True
        Me.opzArticolEcommerce.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzArticolEcommerce.Location = New System.Drawing.Point(13, 5)
        Me.opzArticolEcommerce.Name = "opzArticolEcommerce"
        Me.opzArticolEcommerce.Size = New System.Drawing.Size(127, 17)
        Me.opzArticolEcommerce.TabIndex = 0
        Me.opzArticolEcommerce.TabStop = True
        Me.opzArticolEcommerce.Text = "Articoli E-Commerce"
        Me.opzArticolEcommerce.UseVisualStyleBackColor = True
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(6, 226)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(80, 13)
        Me.Label130.TabIndex = 1528
        Me.Label130.Text = "Codice a Barre"
        '
        'txtBarcode
        '
        Me.txtBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarcode.Location = New System.Drawing.Point(3, 244)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(255, 22)
        Me.txtBarcode.TabIndex = 1527
        '
        'panOpzFiltraCodArt
        '
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzUgualeACodArt)
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheContieneCodArt)
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheIniziaPerCodArt)
        Me.panOpzFiltraCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panOpzFiltraCodArt.Location = New System.Drawing.Point(5, 51)
        Me.panOpzFiltraCodArt.Name = "panOpzFiltraCodArt"
        Me.panOpzFiltraCodArt.Size = New System.Drawing.Size(263, 24)
        Me.panOpzFiltraCodArt.TabIndex = 1524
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
        'txtStrCodArt
        '
        Me.txtStrCodArt.BackColor = System.Drawing.Color.PapayaWhip
        Me.txtStrCodArt.Enabled = False
        Me.txtStrCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrCodArt.Location = New System.Drawing.Point(91, 4)
        Me.txtStrCodArt.Name = "txtStrCodArt"
        Me.txtStrCodArt.Size = New System.Drawing.Size(38, 22)
        Me.txtStrCodArt.TabIndex = 1523
        Me.txtStrCodArt.TabStop = False
        Me.txtStrCodArt.Visible = False
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(11, 11)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(71, 13)
        Me.Label129.TabIndex = 1522
        Me.Label129.Text = "Cod.Articolo"
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtCodArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodArticolo.Location = New System.Drawing.Point(8, 28)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(252, 22)
        Me.txtCodArticolo.TabIndex = 1521
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizione.Location = New System.Drawing.Point(5, 108)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(255, 22)
        Me.txtDescrizione.TabIndex = 1517
        '
        'lblDescr
        '
        Me.lblDescr.AutoSize = True
        Me.lblDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescr.Location = New System.Drawing.Point(8, 92)
        Me.lblDescr.Name = "lblDescr"
        Me.lblDescr.Size = New System.Drawing.Size(66, 13)
        Me.lblDescr.TabIndex = 1518
        Me.lblDescr.Text = "Descrizione"
        '
        'opzCheContieneDescr
        '
        Me.opzCheContieneDescr.AutoSize = True
        Me.opzCheContieneDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCheContieneDescr.Location = New System.Drawing.Point(112, 128)
        Me.opzCheContieneDescr.Name = "opzCheContieneDescr"
        Me.opzCheContieneDescr.Size = New System.Drawing.Size(100, 17)
        Me.opzCheContieneDescr.TabIndex = 1520
        Me.opzCheContieneDescr.Text = "che contiene..."
        Me.opzCheContieneDescr.UseVisualStyleBackColor = True
        '
        'opzCheiniziaPerDescr
        '
        Me.opzCheiniziaPerDescr.AutoSize = True
        Me.opzCheiniziaPerDescr.Checked = True
        Me.opzCheiniziaPerDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPerDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCheiniziaPerDescr.Location = New System.Drawing.Point(5, 128)
        Me.opzCheiniziaPerDescr.Name = "opzCheiniziaPerDescr"
        Me.opzCheiniziaPerDescr.Size = New System.Drawing.Size(102, 17)
        Me.opzCheiniziaPerDescr.TabIndex = 1519
        Me.opzCheiniziaPerDescr.TabStop = True
        Me.opzCheiniziaPerDescr.Text = "che inizia per..."
        Me.opzCheiniziaPerDescr.UseVisualStyleBackColor = True
        '
        'grpReimposta
        '
        Me.grpReimposta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpReimposta.BackColor = System.Drawing.SystemColors.Control
        Me.grpReimposta.Controls.Add(Me.btnReimposta)
        Me.grpReimposta.Controls.Add(Me.opzEcommerceTrue)
        Me.grpReimposta.Controls.Add(Me.opzEcommerceFalse)
        Me.grpReimposta.Location = New System.Drawing.Point(289, 506)
        Me.grpReimposta.Name = "grpReimposta"
        Me.grpReimposta.Size = New System.Drawing.Size(230, 55)
        Me.grpReimposta.TabIndex = 1515
        Me.grpReimposta.TabStop = False
        Me.grpReimposta.Text = "Reimposta stato: Prodotto E-Commerce"
        '
        'btnReimposta
        '
        Me.btnReimposta.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnReimposta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReimposta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReimposta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReimposta.ForeColor = System.Drawing.Color.White
        Me.btnReimposta.Location = New System.Drawing.Point(91, 21)
        Me.btnReimposta.Name = "btnReimposta"
        Me.btnReimposta.Size = New System.Drawing.Size(133, 31)
        Me.btnReimposta.TabIndex = 1511
        Me.btnReimposta.Text = "Imposta selezionati"
        Me.btnReimposta.UseVisualStyleBackColor = False
        '
        'opzEcommerceTrue
        '
        Me.opzEcommerceTrue.AutoSize = True
        Me.opzEcommerceTrue.Checked = True
        Me.opzEcommerceTrue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEcommerceTrue.Location = New System.Drawing.Point(6, 30)
        Me.opzEcommerceTrue.Name = "opzEcommerceTrue"
        Me.opzEcommerceTrue.Size = New System.Drawing.Size(34, 17)
        Me.opzEcommerceTrue.TabIndex = 1515
        Me.opzEcommerceTrue.TabStop = True
        Me.opzEcommerceTrue.Text = "Si"
        Me.opzEcommerceTrue.UseVisualStyleBackColor = True
        '
        'opzEcommerceFalse
        '
        Me.opzEcommerceFalse.AutoSize = True
        Me.opzEcommerceFalse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEcommerceFalse.Location = New System.Drawing.Point(46, 30)
        Me.opzEcommerceFalse.Name = "opzEcommerceFalse"
        Me.opzEcommerceFalse.Size = New System.Drawing.Size(40, 17)
        Me.opzEcommerceFalse.TabIndex = 1516
        Me.opzEcommerceFalse.Text = "No"
        Me.opzEcommerceFalse.UseVisualStyleBackColor = True
        '
        'btnAvviaSincr
        '
        Me.btnAvviaSincr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvviaSincr.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnAvviaSincr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAvviaSincr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAvviaSincr.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAvviaSincr.ForeColor = System.Drawing.Color.White
        Me.btnAvviaSincr.Image = My.Resources.Resources.w10_white_synchronize_32px
        Me.btnAvviaSincr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAvviaSincr.Location = New System.Drawing.Point(913, 511)
        Me.btnAvviaSincr.Name = "btnAvviaSincr"
        Me.btnAvviaSincr.Size = New System.Drawing.Size(202, 50)
        Me.btnAvviaSincr.TabIndex = 1523
        Me.btnAvviaSincr.Text = "Avvia Sincronizzazione"
        Me.btnAvviaSincr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAvviaSincr.UseVisualStyleBackColor = False
        '
        'TabConfigServizioOrdiniWeb
        '
        Me.TabConfigServizioOrdiniWeb.BackColor = System.Drawing.Color.GhostWhite
        Me.TabConfigServizioOrdiniWeb.Controls.Add(Me.GroupBox1)
        Me.TabConfigServizioOrdiniWeb.Location = New System.Drawing.Point(4, 32)
        Me.TabConfigServizioOrdiniWeb.Name = "TabConfigServizioOrdiniWeb"
        Me.TabConfigServizioOrdiniWeb.Padding = New System.Windows.Forms.Padding(3)
        Me.TabConfigServizioOrdiniWeb.Size = New System.Drawing.Size(1120, 567)
        Me.TabConfigServizioOrdiniWeb.TabIndex = 1
        Me.TabConfigServizioOrdiniWeb.Text = "Configurazione Servizio"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Panel8)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.lnkOrderMnuByName)
        Me.GroupBox1.Controls.Add(Me.linkAppWebUrl)
        Me.GroupBox1.Controls.Add(Me.dgCategorie)
        Me.GroupBox1.Controls.Add(Me.dgMenuPrincipale)
        Me.GroupBox1.Controls.Add(Me.txtIDName)
        Me.GroupBox1.Controls.Add(Me.txtIDMenu)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1095, 552)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel8.Controls.Add(Me.btnSalva)
        Me.Panel8.Controls.Add(Me.btnDelCategoria)
        Me.Panel8.Controls.Add(Me.btnAddCategoria)
        Me.Panel8.Location = New System.Drawing.Point(12, 502)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(669, 41)
        Me.Panel8.TabIndex = 1004
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSalva.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalva.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalva.ForeColor = System.Drawing.Color.Black
        Me.btnSalva.Image = My.Resources.Resources.w10_save_32px
        Me.btnSalva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalva.Location = New System.Drawing.Point(304, 2)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(120, 36)
        Me.btnSalva.TabIndex = 895
        Me.btnSalva.Text = "Aggiorna" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dati"
        Me.btnSalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalva.UseVisualStyleBackColor = False
        Me.btnSalva.Visible = False
        '
        'btnDelCategoria
        '
        Me.btnDelCategoria.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelCategoria.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDelCategoria.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelCategoria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelCategoria.ForeColor = System.Drawing.Color.Black
        Me.btnDelCategoria.Image = My.Resources.Resources.w10_trash_32px
        Me.btnDelCategoria.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelCategoria.Location = New System.Drawing.Point(544, 2)
        Me.btnDelCategoria.Name = "btnDelCategoria"
        Me.btnDelCategoria.Size = New System.Drawing.Size(120, 36)
        Me.btnDelCategoria.TabIndex = 894
        Me.btnDelCategoria.Text = "Elimina"
        Me.btnDelCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelCategoria.UseVisualStyleBackColor = False
        '
        'btnAddCategoria
        '
        Me.btnAddCategoria.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddCategoria.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAddCategoria.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddCategoria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCategoria.ForeColor = System.Drawing.Color.Black
        Me.btnAddCategoria.Image = My.Resources.Resources.w10_add_32px
        Me.btnAddCategoria.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddCategoria.Location = New System.Drawing.Point(424, 2)
        Me.btnAddCategoria.Name = "btnAddCategoria"
        Me.btnAddCategoria.Size = New System.Drawing.Size(120, 36)
        Me.btnAddCategoria.TabIndex = 672
        Me.btnAddCategoria.Text = "Aggiungi"
        Me.btnAddCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddCategoria.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(172, 15)
        Me.Label16.TabIndex = 671
        Me.Label16.Text = "Configurazione menu sito Web"
        '
        'lnkOrderMnuByName
        '
        Me.lnkOrderMnuByName.AutoSize = True
        Me.lnkOrderMnuByName.Location = New System.Drawing.Point(13, 161)
        Me.lnkOrderMnuByName.Name = "lnkOrderMnuByName"
        Me.lnkOrderMnuByName.Size = New System.Drawing.Size(127, 13)
        Me.lnkOrderMnuByName.TabIndex = 21
        Me.lnkOrderMnuByName.TabStop = True
        Me.lnkOrderMnuByName.Text = "Ordina menu per nome"
        '
        'linkAppWebUrl
        '
        Me.linkAppWebUrl.AutoSize = True
        Me.linkAppWebUrl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.linkAppWebUrl.Location = New System.Drawing.Point(974, 561)
        Me.linkAppWebUrl.Name = "linkAppWebUrl"
        Me.linkAppWebUrl.Size = New System.Drawing.Size(115, 13)
        Me.linkAppWebUrl.TabIndex = 20
        Me.linkAppWebUrl.TabStop = True
        Me.linkAppWebUrl.Text = "www.webordini.example"
        '
        'dgCategorie
        '
        Me.dgCategorie.AllowUserToAddRows = False
        Me.dgCategorie.AllowUserToDeleteRows = False
        Me.dgCategorie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgCategorie.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgCategorie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCategorie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_idCategWeb, Me.col_idMenuPadre, Me.col_nomeCateg, Me.indice_dg2, Me.IDCategLocale, Me.colModMenu2})
        Me.dgCategorie.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgCategorie.DefaultCellStyle = DataGridViewCellStyle25
        Me.dgCategorie.Location = New System.Drawing.Point(12, 178)
        Me.dgCategorie.MultiSelect = False
        Me.dgCategorie.Name = "dgCategorie"
        Me.dgCategorie.ReadOnly = True
        Me.dgCategorie.RowHeadersWidth = 35
        Me.dgCategorie.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgCategorie.Size = New System.Drawing.Size(669, 322)
        Me.dgCategorie.TabIndex = 19
        '
        'col_idCategWeb
        '
        Me.col_idCategWeb.DataPropertyName = "idCategWeb"
        Me.col_idCategWeb.HeaderText = "idCategWeb"
        Me.col_idCategWeb.Name = "col_idCategWeb"
        Me.col_idCategWeb.ReadOnly = True
        Me.col_idCategWeb.Visible = False
        '
        'col_idMenuPadre
        '
        Me.col_idMenuPadre.DataPropertyName = "idMenuPadre"
        Me.col_idMenuPadre.HeaderText = "idMenuPadre"
        Me.col_idMenuPadre.Name = "col_idMenuPadre"
        Me.col_idMenuPadre.ReadOnly = True
        Me.col_idMenuPadre.Visible = False
        '
        'col_nomeCateg
        '
        Me.col_nomeCateg.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_nomeCateg.DataPropertyName = "nomeCateg"
        Me.col_nomeCateg.HeaderText = "nomeCateg"
        Me.col_nomeCateg.Name = "col_nomeCateg"
        Me.col_nomeCateg.ReadOnly = True
        '
        'indice_dg2
        '
        Me.indice_dg2.DataPropertyName = "indice"
        Me.indice_dg2.HeaderText = "indice"
        Me.indice_dg2.Name = "indice_dg2"
        Me.indice_dg2.ReadOnly = True
        Me.indice_dg2.Width = 50
        '
        'IDCategLocale
        '
        Me.IDCategLocale.DataPropertyName = "IDCategLocale"
        Me.IDCategLocale.HeaderText = "IDCategLocale"
        Me.IDCategLocale.Name = "IDCategLocale"
        Me.IDCategLocale.ReadOnly = True
        Me.IDCategLocale.Visible = False
        '
        'colModMenu2
        '
        Me.colModMenu2.HeaderText = "Modifica"
        Me.colModMenu2.Name = "colModMenu2"
        Me.colModMenu2.ReadOnly = True
        Me.colModMenu2.Text = "Modifica"
        Me.colModMenu2.ToolTipText = "Modifica"
        Me.colModMenu2.UseColumnTextForLinkValue = True
        '
        'dgMenuPrincipale
        '
        Me.dgMenuPrincipale.AllowUserToAddRows = False
        Me.dgMenuPrincipale.AllowUserToDeleteRows = False
        Me.dgMenuPrincipale.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgMenuPrincipale.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMenuPrincipale.ColumnHeadersVisible = False
        Me.dgMenuPrincipale.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me._idMenu, Me.Colname, Me._idname, Me.colModMenuPrincipale})
        Me.dgMenuPrincipale.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgMenuPrincipale.DefaultCellStyle = DataGridViewCellStyle26
        Me.dgMenuPrincipale.Location = New System.Drawing.Point(12, 45)
        Me.dgMenuPrincipale.MultiSelect = False
        Me.dgMenuPrincipale.Name = "dgMenuPrincipale"
        Me.dgMenuPrincipale.ReadOnly = True
        Me.dgMenuPrincipale.RowHeadersVisible = False
        Me.dgMenuPrincipale.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMenuPrincipale.Size = New System.Drawing.Size(669, 101)
        Me.dgMenuPrincipale.TabIndex = 18
        '
        '_idMenu
        '
        Me._idMenu.DataPropertyName = "idMenu"
        Me._idMenu.HeaderText = "idMenu"
        Me._idMenu.Name = "_idMenu"
        Me._idMenu.ReadOnly = True
        '
        'Colname
        '
        Me.Colname.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Colname.DataPropertyName = "name"
        Me.Colname.HeaderText = "name"
        Me.Colname.Name = "Colname"
        Me.Colname.ReadOnly = True
        '
        '_idname
        '
        Me._idname.DataPropertyName = "idname"
        Me._idname.HeaderText = "idname"
        Me._idname.Name = "_idname"
        Me._idname.ReadOnly = True
        Me._idname.Visible = False
        '
        'colModMenuPrincipale
        '
        Me.colModMenuPrincipale.HeaderText = "Modifica"
        Me.colModMenuPrincipale.Name = "colModMenuPrincipale"
        Me.colModMenuPrincipale.ReadOnly = True
        Me.colModMenuPrincipale.Text = "Modifica"
        Me.colModMenuPrincipale.ToolTipText = "Modifica il nome nel menu"
        Me.colModMenuPrincipale.UseColumnTextForLinkValue = True
        '
        'txtIDName
        '
        Me.txtIDName.Location = New System.Drawing.Point(581, 17)
        Me.txtIDName.Name = "txtIDName"
        Me.txtIDName.Size = New System.Drawing.Size(100, 22)
        Me.txtIDName.TabIndex = 14
        Me.txtIDName.Visible = False
        '
        'txtIDMenu
        '
        Me.txtIDMenu.Location = New System.Drawing.Point(475, 17)
        Me.txtIDMenu.Name = "txtIDMenu"
        Me.txtIDMenu.Size = New System.Drawing.Size(100, 22)
        Me.txtIDMenu.TabIndex = 13
        Me.txtIDMenu.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(289, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(142, 17)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Sotto Menù Categorie"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(304, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 17)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Menu  Principale"
        '
        'TabUtentiRegistrati
        '
        Me.TabUtentiRegistrati.BackColor = System.Drawing.Color.GhostWhite
        Me.TabUtentiRegistrati.Controls.Add(Me.Panel7)
        Me.TabUtentiRegistrati.Controls.Add(Me.lnkWebAppUtenti)
        Me.TabUtentiRegistrati.Controls.Add(Me.Label8)
        Me.TabUtentiRegistrati.Controls.Add(Me.dgUtentiReg)
        Me.TabUtentiRegistrati.Location = New System.Drawing.Point(4, 32)
        Me.TabUtentiRegistrati.Name = "TabUtentiRegistrati"
        Me.TabUtentiRegistrati.Size = New System.Drawing.Size(1120, 567)
        Me.TabUtentiRegistrati.TabIndex = 4
        Me.TabUtentiRegistrati.Text = "Utenti Registrati"
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Location = New System.Drawing.Point(17, 11)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(885, 25)
        Me.Panel7.TabIndex = 733
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(7, 1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(216, 21)
        Me.Label11.TabIndex = 485
        Me.Label11.Text = "ELENCO UTENTI REGISTRATI"
        '
        'lnkWebAppUtenti
        '
        Me.lnkWebAppUtenti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkWebAppUtenti.AutoSize = True
        Me.lnkWebAppUtenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkWebAppUtenti.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkWebAppUtenti.Location = New System.Drawing.Point(770, 424)
        Me.lnkWebAppUtenti.Name = "lnkWebAppUtenti"
        Me.lnkWebAppUtenti.Size = New System.Drawing.Size(140, 17)
        Me.lnkWebAppUtenti.TabIndex = 21
        Me.lnkWebAppUtenti.TabStop = True
        Me.lnkWebAppUtenti.Text = "Apri Applicazione Web"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 420)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(711, 17)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "La gestione egli Utenti (Inserimento, Modifica, Eliminazione) va eseguita esclusiv" & _
            "amente all'interno dell'applicazione Web."
        '
        'dgUtentiReg
        '
        Me.dgUtentiReg.AllowUserToAddRows = False
        Me.dgUtentiReg.AllowUserToDeleteRows = False
        Me.dgUtentiReg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgUtentiReg.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgUtentiReg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUtentiReg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me._Id, Me._CodUtente, Me._Nominativo, Me._UserName, Me._Password, Me._Admin})
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUtentiReg.DefaultCellStyle = DataGridViewCellStyle27
        Me.dgUtentiReg.Location = New System.Drawing.Point(17, 42)
        Me.dgUtentiReg.MultiSelect = False
        Me.dgUtentiReg.Name = "dgUtentiReg"
        Me.dgUtentiReg.ReadOnly = True
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgUtentiReg.RowHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.dgUtentiReg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgUtentiReg.Size = New System.Drawing.Size(885, 363)
        Me.dgUtentiReg.TabIndex = 0
        '
        '_Id
        '
        Me._Id.DataPropertyName = "Id"
        Me._Id.HeaderText = "Id"
        Me._Id.Name = "_Id"
        Me._Id.ReadOnly = True
        '
        '_CodUtente
        '
        Me._CodUtente.DataPropertyName = "CodUtente"
        Me._CodUtente.HeaderText = "Cod.Utente"
        Me._CodUtente.Name = "_CodUtente"
        Me._CodUtente.ReadOnly = True
        '
        '_Nominativo
        '
        Me._Nominativo.DataPropertyName = "Nominativo"
        Me._Nominativo.HeaderText = "Nominativo"
        Me._Nominativo.Name = "_Nominativo"
        Me._Nominativo.ReadOnly = True
        Me._Nominativo.Width = 200
        '
        '_UserName
        '
        Me._UserName.DataPropertyName = "UserName"
        Me._UserName.HeaderText = "Username"
        Me._UserName.Name = "_UserName"
        Me._UserName.ReadOnly = True
        Me._UserName.Width = 150
        '
        '_Password
        '
        Me._Password.DataPropertyName = "Password"
        Me._Password.HeaderText = "Password"
        Me._Password.Name = "_Password"
        Me._Password.ReadOnly = True
        Me._Password.Width = 150
        '
        '_Admin
        '
        Me._Admin.DataPropertyName = "Admin"
        Me._Admin.HeaderText = "Amministratore"
        Me._Admin.Name = "_Admin"
        Me._Admin.ReadOnly = True
        Me._Admin.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me._Admin.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me._Admin.Width = 110
        '
        'TabDatiAccesso
        '
        Me.TabDatiAccesso.BackColor = System.Drawing.Color.GhostWhite
        Me.TabDatiAccesso.Controls.Add(Me.Panel6)
        Me.TabDatiAccesso.Location = New System.Drawing.Point(4, 32)
        Me.TabDatiAccesso.Name = "TabDatiAccesso"
        Me.TabDatiAccesso.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDatiAccesso.Size = New System.Drawing.Size(1120, 567)
        Me.TabDatiAccesso.TabIndex = 3
        Me.TabDatiAccesso.Text = "Dati Login"
        '
        'Panel6
        '
        Me.Panel6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.btnAccedi)
        Me.Panel6.Controls.Add(Me.lblUrlServizio)
        Me.Panel6.Controls.Add(Me.lblStatoServizio)
        Me.Panel6.Controls.Add(Me.eticStatoServizio)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.txtPasswordLoginOrdiniWeb)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Controls.Add(Me.txtPivaLoginOrdiniWeb)
        Me.Panel6.Location = New System.Drawing.Point(357, 76)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(406, 266)
        Me.Panel6.TabIndex = 1517
        '
        'btnAccedi
        '
        Me.btnAccedi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAccedi.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnAccedi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAccedi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAccedi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAccedi.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnAccedi.ForeColor = System.Drawing.Color.White
        Me.btnAccedi.Image = My.Resources.Resources.w10key_32Whitepx
        Me.btnAccedi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAccedi.Location = New System.Drawing.Point(40, 172)
        Me.btnAccedi.Name = "btnAccedi"
        Me.btnAccedi.Size = New System.Drawing.Size(324, 40)
        Me.btnAccedi.TabIndex = 1538
        Me.btnAccedi.Text = "Attiva Servizio"
        Me.btnAccedi.UseVisualStyleBackColor = False
        '
        'lblUrlServizio
        '
        Me.lblUrlServizio.AutoSize = True
        Me.lblUrlServizio.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblUrlServizio.ForeColor = System.Drawing.Color.Black
        Me.lblUrlServizio.Location = New System.Drawing.Point(4, 242)
        Me.lblUrlServizio.Name = "lblUrlServizio"
        Me.lblUrlServizio.Size = New System.Drawing.Size(72, 13)
        Me.lblUrlServizio.TabIndex = 1537
        Me.lblUrlServizio.Text = "URL Servizio:"
        '
        'lblStatoServizio
        '
        Me.lblStatoServizio.AutoSize = True
        Me.lblStatoServizio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblStatoServizio.Location = New System.Drawing.Point(92, 222)
        Me.lblStatoServizio.Name = "lblStatoServizio"
        Me.lblStatoServizio.Size = New System.Drawing.Size(72, 13)
        Me.lblStatoServizio.TabIndex = 1536
        Me.lblStatoServizio.Text = "NON ATTIVO"
        '
        'eticStatoServizio
        '
        Me.eticStatoServizio.AutoSize = True
        Me.eticStatoServizio.ForeColor = System.Drawing.Color.Black
        Me.eticStatoServizio.Location = New System.Drawing.Point(3, 222)
        Me.eticStatoServizio.Name = "eticStatoServizio"
        Me.eticStatoServizio.Size = New System.Drawing.Size(79, 13)
        Me.eticStatoServizio.TabIndex = 1535
        Me.eticStatoServizio.Text = "Stato Servizio:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(36, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(332, 25)
        Me.Label6.TabIndex = 1533
        Me.Label6.Text = "Dati di accesso al servizio Ordini Web"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(43, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 17)
        Me.Label5.TabIndex = 1532
        Me.Label5.Text = "Password"
        '
        'txtPasswordLoginOrdiniWeb
        '
        Me.txtPasswordLoginOrdiniWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtPasswordLoginOrdiniWeb.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPasswordLoginOrdiniWeb.Location = New System.Drawing.Point(40, 137)
        Me.txtPasswordLoginOrdiniWeb.Name = "txtPasswordLoginOrdiniWeb"
        Me.txtPasswordLoginOrdiniWeb.Size = New System.Drawing.Size(324, 29)
        Me.txtPasswordLoginOrdiniWeb.TabIndex = 1531
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(43, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 17)
        Me.Label1.TabIndex = 1530
        Me.Label1.Text = "Partita Iva"
        '
        'txtPivaLoginOrdiniWeb
        '
        Me.txtPivaLoginOrdiniWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtPivaLoginOrdiniWeb.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPivaLoginOrdiniWeb.Location = New System.Drawing.Point(40, 67)
        Me.txtPivaLoginOrdiniWeb.Name = "txtPivaLoginOrdiniWeb"
        Me.txtPivaLoginOrdiniWeb.Size = New System.Drawing.Size(324, 29)
        Me.txtPivaLoginOrdiniWeb.TabIndex = 1529
        '
        'btnSincrArticoli
        '
        Me.btnSincrArticoli.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnSincrArticoli.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSincrArticoli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSincrArticoli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSincrArticoli.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSincrArticoli.ForeColor = System.Drawing.Color.White
        Me.btnSincrArticoli.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSincrArticoli.Location = New System.Drawing.Point(176, 54)
        Me.btnSincrArticoli.Name = "btnSincrArticoli"
        Me.btnSincrArticoli.Size = New System.Drawing.Size(147, 32)
        Me.btnSincrArticoli.TabIndex = 912
        Me.btnSincrArticoli.Text = "Sincronizza Prodotti"
        Me.btnSincrArticoli.UseVisualStyleBackColor = False
        '
        'btnConfigServizio
        '
        Me.btnConfigServizio.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnConfigServizio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfigServizio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfigServizio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfigServizio.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfigServizio.ForeColor = System.Drawing.Color.White
        Me.btnConfigServizio.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnConfigServizio.Location = New System.Drawing.Point(344, 54)
        Me.btnConfigServizio.Name = "btnConfigServizio"
        Me.btnConfigServizio.Size = New System.Drawing.Size(147, 32)
        Me.btnConfigServizio.TabIndex = 911
        Me.btnConfigServizio.Text = "Configura Servizio"
        Me.btnConfigServizio.UseVisualStyleBackColor = False
        '
        'btnElencoOrdini
        '
        Me.btnElencoOrdini.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnElencoOrdini.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoOrdini.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoOrdini.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoOrdini.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElencoOrdini.ForeColor = System.Drawing.Color.White
        Me.btnElencoOrdini.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnElencoOrdini.Location = New System.Drawing.Point(8, 54)
        Me.btnElencoOrdini.Name = "btnElencoOrdini"
        Me.btnElencoOrdini.Size = New System.Drawing.Size(147, 32)
        Me.btnElencoOrdini.TabIndex = 910
        Me.btnElencoOrdini.Text = "Elenco Ordini Web"
        Me.btnElencoOrdini.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(848, 54)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(147, 32)
        Me.btnClose.TabIndex = 909
        Me.btnClose.Tag = "Chiudi"
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Emoji", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(11, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(406, 49)
        Me.Label4.TabIndex = 914
        Me.Label4.Text = "EvraLix Ordini Cloud"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.btnUtentiRegistrati)
        Me.Panel2.Controls.Add(Me.btnDatiAccesso)
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Controls.Add(Me.btnConfigServizio)
        Me.Panel2.Controls.Add(Me.btnSincrArticoli)
        Me.Panel2.Controls.Add(Me.btnElencoOrdini)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Location = New System.Drawing.Point(4, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1128, 89)
        Me.Panel2.TabIndex = 915
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(440, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(399, 25)
        Me.Label7.TabIndex = 915
        Me.Label7.Text = "Servizio importazione Ordini da modulo Web"
        '
        'btnUtentiRegistrati
        '
        Me.btnUtentiRegistrati.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnUtentiRegistrati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUtentiRegistrati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUtentiRegistrati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUtentiRegistrati.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUtentiRegistrati.ForeColor = System.Drawing.Color.White
        Me.btnUtentiRegistrati.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUtentiRegistrati.Location = New System.Drawing.Point(512, 54)
        Me.btnUtentiRegistrati.Name = "btnUtentiRegistrati"
        Me.btnUtentiRegistrati.Size = New System.Drawing.Size(147, 32)
        Me.btnUtentiRegistrati.TabIndex = 916
        Me.btnUtentiRegistrati.Text = "Utenti Registrati"
        Me.btnUtentiRegistrati.UseVisualStyleBackColor = False
        '
        'btnDatiAccesso
        '
        Me.btnDatiAccesso.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnDatiAccesso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDatiAccesso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDatiAccesso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDatiAccesso.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDatiAccesso.ForeColor = System.Drawing.Color.White
        Me.btnDatiAccesso.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDatiAccesso.Location = New System.Drawing.Point(680, 54)
        Me.btnDatiAccesso.Name = "btnDatiAccesso"
        Me.btnDatiAccesso.Size = New System.Drawing.Size(147, 32)
        Me.btnDatiAccesso.TabIndex = 915
        Me.btnDatiAccesso.Text = "Dati Login"
        Me.btnDatiAccesso.UseVisualStyleBackColor = False
        '
        'thread_import
        '
        Me.thread_import.WorkerReportsProgress = True
        Me.thread_import.WorkerSupportsCancellation = True
        '
        'Timer_Ordini
        '
        Me.Timer_Ordini.Interval = 5000
        '
        'thread_export
        '
        Me.thread_export.WorkerReportsProgress = True
        Me.thread_export.WorkerSupportsCancellation = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Colonna"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ID"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn2.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 40
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "NumReparto"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn3.HeaderText = "Num. Reparto"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Descrizione"
        DataGridViewCellStyle31.Format = "N2"
        DataGridViewCellStyle31.NullValue = "0"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn4.HeaderText = "Descrizione Reparto"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Aliquota"
        DataGridViewCellStyle32.Format = "N2"
        DataGridViewCellStyle32.NullValue = "0"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn5.HeaderText = "Aliquota"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "TotOrdine"
        DataGridViewCellStyle33.Format = "N2"
        DataGridViewCellStyle33.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tot. Ordine"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "FileNameAllegato"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn7.HeaderText = "Allegato"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn8.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 40
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "NumReparto"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn9.HeaderText = "Num. Reparto"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Descrizione Reparto"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Aliquota"
        DataGridViewCellStyle36.Format = "N2"
        DataGridViewCellStyle36.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn11.HeaderText = "Aliquota"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 60
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "CodArt"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Cod. Art."
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 60
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Quantità"
        DataGridViewCellStyle37.Format = "N3"
        DataGridViewCellStyle37.NullValue = "0"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn14.HeaderText = "Qtà"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 60
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "PrzUnitarioIvato"
        DataGridViewCellStyle38.Format = "N3"
        DataGridViewCellStyle38.NullValue = "0"
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn15.HeaderText = "Prezzo Ivato"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 60
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "TotImponibile"
        DataGridViewCellStyle39.Format = "N3"
        DataGridViewCellStyle39.NullValue = "0"
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn16.HeaderText = "Tot. Imponibile"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "TotImposta"
        DataGridViewCellStyle40.Format = "N3"
        DataGridViewCellStyle40.NullValue = "0"
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn17.HeaderText = "Tot.Imposta"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "TotIvato"
        DataGridViewCellStyle41.Format = "N3"
        DataGridViewCellStyle41.NullValue = "0"
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn18.HeaderText = "Tot.Ivato"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 70
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "ID"
        DataGridViewCellStyle42.Format = "N3"
        DataGridViewCellStyle42.NullValue = "0"
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn19.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 40
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "NumReparto"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn20.HeaderText = "Num. Reparto"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Descrizione"
        DataGridViewCellStyle44.Format = "N3"
        DataGridViewCellStyle44.NullValue = "0"
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn21.HeaderText = "Descrizione Reparto"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 200
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Aliquota"
        DataGridViewCellStyle45.Format = "N2"
        DataGridViewCellStyle45.NullValue = "0"
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn22.HeaderText = "Aliquota"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 60
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "idMenu"
        Me.DataGridViewTextBoxColumn23.HeaderText = "idMenu"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 400
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "name"
        Me.DataGridViewTextBoxColumn24.HeaderText = "name"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "idname"
        Me.DataGridViewTextBoxColumn25.HeaderText = "idname"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "idname"
        Me.DataGridViewTextBoxColumn26.HeaderText = "idname"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "IDCodiceIva"
        Me.DataGridViewTextBoxColumn27.HeaderText = "IDCodiceIva"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "PrezzoFornitore"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle46.Format = "N2"
        DataGridViewCellStyle46.NullValue = "0"
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn28.HeaderText = "Prz. Acquisto (iva escl.)"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn28.Visible = False
        Me.DataGridViewTextBoxColumn28.Width = 400
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "PrezzoFornitoreIvato"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle47.Format = "N2"
        DataGridViewCellStyle47.NullValue = "0"
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn29.HeaderText = "Prz. Acquisto (Ivato)"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 400
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Prezzo"
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle48.Format = "N2"
        DataGridViewCellStyle48.NullValue = "0"
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn30.HeaderText = "Prz. Listino (iva escl.)"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "PrezzoIvato"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle49.Format = "N2"
        DataGridViewCellStyle49.NullValue = "0"
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn31.HeaderText = "Prz. Listino (ivato)"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "Sc1Art"
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle50.NullValue = "0"
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn32.HeaderText = "Sc.% 1"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 60
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "Sc2Art"
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle51.NullValue = "0"
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn33.HeaderText = "Sc.% 2"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Visible = False
        Me.DataGridViewTextBoxColumn33.Width = 60
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "Sc3Art"
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle52.NullValue = "0"
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn34.HeaderText = "Sc.% 3"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Width = 60
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "CostoMedio"
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle53.Format = "N4"
        DataGridViewCellStyle53.NullValue = "0"
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn35.HeaderText = "Costo Medio"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 60
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "AliquotaIva"
        DataGridViewCellStyle54.Format = "N2"
        DataGridViewCellStyle54.NullValue = "0"
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn36.HeaderText = "% Aliq. Iva "
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Visible = False
        Me.DataGridViewTextBoxColumn36.Width = 60
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "QtàDisponibile"
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle55.ForeColor = System.Drawing.Color.DarkGreen
        DataGridViewCellStyle55.Format = "N2"
        DataGridViewCellStyle55.NullValue = "0"
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn37.HeaderText = "Qtà Dispon."
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Visible = False
        Me.DataGridViewTextBoxColumn37.Width = 70
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "QtàMinima"
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle56.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn38.HeaderText = "Qtà Minima"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Visible = False
        Me.DataGridViewTextBoxColumn38.Width = 70
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "UltimoFornitore"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle57.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn39.HeaderText = "Ultimo Fornitore"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Visible = False
        Me.DataGridViewTextBoxColumn39.Width = 160
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "selezionato"
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle58.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn40.HeaderText = "selezionato"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Visible = False
        Me.DataGridViewTextBoxColumn40.Width = 160
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "IDTipologiaArticolo"
        DataGridViewCellStyle59.Format = "N2"
        DataGridViewCellStyle59.NullValue = "0"
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridViewTextBoxColumn41.HeaderText = "Tipologoa Art."
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn41.Visible = False
        Me.DataGridViewTextBoxColumn41.Width = 160
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "IDAnagraficaFornitore"
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.Color.DarkGreen
        DataGridViewCellStyle60.Format = "N2"
        DataGridViewCellStyle60.NullValue = "0"
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewTextBoxColumn42.HeaderText = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn42.Visible = False
        Me.DataGridViewTextBoxColumn42.Width = 70
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "idCategWeb"
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle61.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn43.HeaderText = "idCategWeb"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn43.Visible = False
        Me.DataGridViewTextBoxColumn43.Width = 70
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "idMenuPadre"
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle62.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewTextBoxColumn44.HeaderText = "idMenuPadre"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Visible = False
        Me.DataGridViewTextBoxColumn44.Width = 160
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "nomeCateg"
        Me.DataGridViewTextBoxColumn45.HeaderText = "nomeCateg"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Visible = False
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "indice"
        Me.DataGridViewTextBoxColumn46.HeaderText = "indice"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn46.Visible = False
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "IDCategLocale"
        Me.DataGridViewTextBoxColumn47.HeaderText = "IDCategLocale"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn47.Visible = False
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "idMenu"
        Me.DataGridViewTextBoxColumn48.HeaderText = "idMenu"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Visible = False
        Me.DataGridViewTextBoxColumn48.Width = 50
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "name"
        Me.DataGridViewTextBoxColumn49.HeaderText = "name"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Visible = False
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "idname"
        Me.DataGridViewTextBoxColumn50.HeaderText = "idname"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Visible = False
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "idname"
        Me.DataGridViewTextBoxColumn51.HeaderText = "idname"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Visible = False
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn52.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        Me.DataGridViewTextBoxColumn52.Visible = False
        Me.DataGridViewTextBoxColumn52.Width = 50
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.DataPropertyName = "CodUtente"
        Me.DataGridViewTextBoxColumn53.HeaderText = "Cod.Utente"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Visible = False
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn54.DataPropertyName = "Nominativo"
        Me.DataGridViewTextBoxColumn54.HeaderText = "Nominativo"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn55.DataPropertyName = "UserName"
        Me.DataGridViewTextBoxColumn55.HeaderText = "Username"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.Visible = False
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.DataPropertyName = "Password"
        Me.DataGridViewTextBoxColumn56.HeaderText = "Password"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        Me.DataGridViewTextBoxColumn56.Visible = False
        Me.DataGridViewTextBoxColumn56.Width = 150
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.DataPropertyName = "Password"
        Me.DataGridViewTextBoxColumn57.HeaderText = "Password"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.Width = 150
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.DataPropertyName = "Nominativo"
        Me.DataGridViewTextBoxColumn58.HeaderText = "Nominativo"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        Me.DataGridViewTextBoxColumn58.Width = 200
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.DataPropertyName = "UserName"
        Me.DataGridViewTextBoxColumn59.HeaderText = "Username"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        Me.DataGridViewTextBoxColumn59.Width = 150
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.DataPropertyName = "Password"
        Me.DataGridViewTextBoxColumn60.HeaderText = "Password"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        Me.DataGridViewTextBoxColumn60.Width = 150
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.DataPropertyName = "Password"
        Me.DataGridViewTextBoxColumn61.HeaderText = "Password"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        Me.DataGridViewTextBoxColumn61.Width = 150
        '
        'OrdiniWeb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1134, 701)
        Me.Controls.Add(Me.TabConfigurazione)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "OrdiniWeb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione Ordini Web"
        Me.TabConfigurazione.ResumeLayout(False)
        Me.TabElencoOrdini.ResumeLayout(False)
        Me.panImport.ResumeLayout(False)
        Me.panImport.PerformLayout()
        Me.PanElencoOrdini.Panel1.ResumeLayout(False)
        Me.PanElencoOrdini.Panel1.PerformLayout()
        Me.PanElencoOrdini.Panel2.ResumeLayout(False)
        Me.PanElencoOrdini.Panel2.PerformLayout()
        CType(Me.PanElencoOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanElencoOrdini.ResumeLayout(False)
        CType(Me.dgOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgOrdiniDett, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSincrArt.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dgArticolo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.panOpzFiltraCodArt.ResumeLayout(False)
        Me.panOpzFiltraCodArt.PerformLayout()
        Me.grpReimposta.ResumeLayout(False)
        Me.grpReimposta.PerformLayout()
        Me.TabConfigServizioOrdiniWeb.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        CType(Me.dgCategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgMenuPrincipale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabUtentiRegistrati.ResumeLayout(False)
        Me.TabUtentiRegistrati.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.dgUtentiReg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDatiAccesso.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
