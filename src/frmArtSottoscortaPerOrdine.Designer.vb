Partial Class frmArtSottoscortaPerOrdine
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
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
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArtSottoscortaPerOrdine))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtValoreCella = New System.Windows.Forms.TextBox()
        Me.txtTotIVA = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtTotImponibile = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblTotQta = New System.Windows.Forms.Label()
        Me.btnRicalcola = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtTotIvato = New System.Windows.Forms.TextBox()
        Me.txtNettoAPagare = New System.Windows.Forms.TextBox()
        Me.lblNettoAPagare = New System.Windows.Forms.Label()
        Me.chkStampaPrezziIvati = New System.Windows.Forms.CheckBox()
        Me.opzStampaOrdineSenzaAnteprima = New System.Windows.Forms.RadioButton()
        Me.opzMostraAnteprimaOrdine = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PanOpzOrdineCliente = New System.Windows.Forms.Panel()
        Me.panOpzStampa = New System.Windows.Forms.Panel()
        Me.chkStampaOrdineDopoCrezione = New System.Windows.Forms.CheckBox()
        Me.chkEliminaArtSottoscDalDocVendita = New System.Windows.Forms.CheckBox()
        Me.PanOpzOrdineAcquistoFornitore = New System.Windows.Forms.Panel()
        Me.opzFornPrezzoBasso = New System.Windows.Forms.RadioButton()
        Me.opzUltimoForn = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.opzOrdineFornitore = New System.Windows.Forms.RadioButton()
        Me.opzOrdineCliente = New System.Windows.Forms.RadioButton()
        Me.lblFormPadre = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.dgDettagli = New System.Windows.Forms.DataGridView()
        Me.btnColonne = New System.Windows.Forms.Button()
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
        Me.Col_SelezionaInDg = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Col_nPos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDBuono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_InVisione = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CodArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Colore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ModArticolo = New System.Windows.Forms.DataGridViewImageColumn()
        Me.UnitàM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDDicIntento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNumProtocollo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDataRicevuta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumColli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantità = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Listino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AliquotaIVA = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.ModListino = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.PrzUnit4dec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzIvaEscl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzIvaIncl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzUnitScontato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzUnitScontatoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CentroDiCosto = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.IDCentroDiCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleImponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleImposta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDarticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCodIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCategorie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Provv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ProvvigioneFissa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.percentRic = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prezzoAcquisto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.przAcquistoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotImponibileRicavo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalcRitAcconto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.QtaConsegnata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtaDaConsegnare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Magazzino = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.colTipoConto = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.IDTipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTaglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocIncluso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDocIncluso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScaricaMagazzino = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SerialeLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataScadLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataProdLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipologiaArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Giacenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdFornRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeFornitoreRif = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.colIDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ImportoCompenso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CompSaldato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_SottoCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Marca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_quantitàMinima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_quantitàOrdinata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanOpzOrdineCliente.SuspendLayout()
        Me.panOpzStampa.SuspendLayout()
        Me.PanOpzOrdineAcquistoFornitore.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgDettagli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtValoreCella)
        Me.Panel1.Controls.Add(Me.txtTotIVA)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.txtTotImponibile)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lblTotQta)
        Me.Panel1.Controls.Add(Me.btnRicalcola)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.txtTotIvato)
        Me.Panel1.Controls.Add(Me.txtNettoAPagare)
        Me.Panel1.Controls.Add(Me.lblNettoAPagare)
        Me.Panel1.Location = New System.Drawing.Point(122, 283)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(770, 50)
        Me.Panel1.TabIndex = 0
        '
        'txtValoreCella
        '
        Me.txtValoreCella.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtValoreCella.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoreCella.Location = New System.Drawing.Point(12, 4)
        Me.txtValoreCella.Name = "txtValoreCella"
        Me.txtValoreCella.Size = New System.Drawing.Size(10, 22)
        Me.txtValoreCella.TabIndex = 905
        Me.txtValoreCella.Visible = False
        '
        'txtTotIVA
        '
        Me.txtTotIVA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotIVA.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotIVA.Enabled = False
        Me.txtTotIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotIVA.Location = New System.Drawing.Point(424, 21)
        Me.txtTotIVA.Name = "txtTotIVA"
        Me.txtTotIVA.ReadOnly = True
        Me.txtTotIVA.Size = New System.Drawing.Size(110, 23)
        Me.txtTotIVA.TabIndex = 703
        Me.txtTotIVA.TabStop = False
        Me.txtTotIVA.Text = "0,00"
        Me.txtTotIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(425, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(57, 13)
        Me.Label21.TabIndex = 704
        Me.Label21.Text = "Totale IVA"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTotImponibile
        '
        Me.txtTotImponibile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotImponibile.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotImponibile.Enabled = False
        Me.txtTotImponibile.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImponibile.Location = New System.Drawing.Point(307, 21)
        Me.txtTotImponibile.Name = "txtTotImponibile"
        Me.txtTotImponibile.ReadOnly = True
        Me.txtTotImponibile.Size = New System.Drawing.Size(110, 23)
        Me.txtTotImponibile.TabIndex = 701
        Me.txtTotImponibile.TabStop = False
        Me.txtTotImponibile.Text = "0,00"
        Me.txtTotImponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(543, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 700
        Me.Label2.Text = "Tot. Ivato"
        '
        'lblTotQta
        '
        Me.lblTotQta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotQta.AutoSize = True
        Me.lblTotQta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotQta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblTotQta.Location = New System.Drawing.Point(2, 29)
        Me.lblTotQta.Name = "lblTotQta"
        Me.lblTotQta.Size = New System.Drawing.Size(54, 15)
        Me.lblTotQta.TabIndex = 903
        Me.lblTotQta.Text = "Tot. Qtà:"
        '
        'btnRicalcola
        '
        Me.btnRicalcola.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRicalcola.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnRicalcola.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRicalcola.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicalcola.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRicalcola.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRicalcola.ForeColor = System.Drawing.Color.White
        Me.btnRicalcola.Location = New System.Drawing.Point(202, 19)
        Me.btnRicalcola.Name = "btnRicalcola"
        Me.btnRicalcola.Size = New System.Drawing.Size(99, 27)
        Me.btnRicalcola.TabIndex = 904
        Me.btnRicalcola.Text = "Ricalcola Totali"
        Me.btnRicalcola.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(307, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(84, 13)
        Me.Label20.TabIndex = 702
        Me.Label20.Text = "Tot. Imponibile"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTotIvato
        '
        Me.txtTotIvato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotIvato.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotIvato.Enabled = False
        Me.txtTotIvato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotIvato.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotIvato.Location = New System.Drawing.Point(544, 21)
        Me.txtTotIvato.Name = "txtTotIvato"
        Me.txtTotIvato.ReadOnly = True
        Me.txtTotIvato.Size = New System.Drawing.Size(110, 23)
        Me.txtTotIvato.TabIndex = 699
        Me.txtTotIvato.TabStop = False
        Me.txtTotIvato.Text = "0,00"
        Me.txtTotIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNettoAPagare
        '
        Me.txtNettoAPagare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNettoAPagare.BackColor = System.Drawing.SystemColors.Window
        Me.txtNettoAPagare.Enabled = False
        Me.txtNettoAPagare.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNettoAPagare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNettoAPagare.Location = New System.Drawing.Point(660, 21)
        Me.txtNettoAPagare.Name = "txtNettoAPagare"
        Me.txtNettoAPagare.ReadOnly = True
        Me.txtNettoAPagare.Size = New System.Drawing.Size(98, 23)
        Me.txtNettoAPagare.TabIndex = 707
        Me.txtNettoAPagare.TabStop = False
        Me.txtNettoAPagare.Text = "0,00"
        Me.txtNettoAPagare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNettoAPagare
        '
        Me.lblNettoAPagare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNettoAPagare.AutoSize = True
        Me.lblNettoAPagare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNettoAPagare.Location = New System.Drawing.Point(661, 4)
        Me.lblNettoAPagare.Name = "lblNettoAPagare"
        Me.lblNettoAPagare.Size = New System.Drawing.Size(83, 13)
        Me.lblNettoAPagare.TabIndex = 708
        Me.lblNettoAPagare.Text = "Netto a Pagare"
        Me.lblNettoAPagare.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkStampaPrezziIvati
        '
        Me.chkStampaPrezziIvati.AutoSize = True
        Me.chkStampaPrezziIvati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkStampaPrezziIvati.Location = New System.Drawing.Point(4, 57)
        Me.chkStampaPrezziIvati.Name = "chkStampaPrezziIvati"
        Me.chkStampaPrezziIvati.Size = New System.Drawing.Size(120, 17)
        Me.chkStampaPrezziIvati.TabIndex = 5
        Me.chkStampaPrezziIvati.Text = "Stampa Prezzi Ivati"
        Me.chkStampaPrezziIvati.UseVisualStyleBackColor = True
        '
        'opzStampaOrdineSenzaAnteprima
        '
        Me.opzStampaOrdineSenzaAnteprima.AutoSize = True
        Me.opzStampaOrdineSenzaAnteprima.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaOrdineSenzaAnteprima.Location = New System.Drawing.Point(4, 34)
        Me.opzStampaOrdineSenzaAnteprima.Name = "opzStampaOrdineSenzaAnteprima"
        Me.opzStampaOrdineSenzaAnteprima.Size = New System.Drawing.Size(190, 17)
        Me.opzStampaOrdineSenzaAnteprima.TabIndex = 1
        Me.opzStampaOrdineSenzaAnteprima.Text = "Stampa Ordine senza Anteprima"
        Me.opzStampaOrdineSenzaAnteprima.UseVisualStyleBackColor = True
        '
        'opzMostraAnteprimaOrdine
        '
        Me.opzMostraAnteprimaOrdine.AutoSize = True
        Me.opzMostraAnteprimaOrdine.Checked = True
        Me.opzMostraAnteprimaOrdine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMostraAnteprimaOrdine.Location = New System.Drawing.Point(4, 11)
        Me.opzMostraAnteprimaOrdine.Name = "opzMostraAnteprimaOrdine"
        Me.opzMostraAnteprimaOrdine.Size = New System.Drawing.Size(171, 17)
        Me.opzMostraAnteprimaOrdine.TabIndex = 0
        Me.opzMostraAnteprimaOrdine.TabStop = True
        Me.opzMostraAnteprimaOrdine.Text = "Mostra Anteprima di Stampa"
        Me.opzMostraAnteprimaOrdine.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.PanOpzOrdineCliente)
        Me.GroupBox1.Controls.Add(Me.PanOpzOrdineAcquistoFornitore)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.opzOrdineFornitore)
        Me.GroupBox1.Controls.Add(Me.opzOrdineCliente)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 338)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(886, 223)
        Me.GroupBox1.TabIndex = 763
        Me.GroupBox1.TabStop = False
        '
        'PanOpzOrdineCliente
        '
        Me.PanOpzOrdineCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanOpzOrdineCliente.Controls.Add(Me.panOpzStampa)
        Me.PanOpzOrdineCliente.Controls.Add(Me.chkStampaOrdineDopoCrezione)
        Me.PanOpzOrdineCliente.Controls.Add(Me.chkEliminaArtSottoscDalDocVendita)
        Me.PanOpzOrdineCliente.Location = New System.Drawing.Point(174, 86)
        Me.PanOpzOrdineCliente.Name = "PanOpzOrdineCliente"
        Me.PanOpzOrdineCliente.Size = New System.Drawing.Size(701, 127)
        Me.PanOpzOrdineCliente.TabIndex = 908
        '
        'panOpzStampa
        '
        Me.panOpzStampa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panOpzStampa.Controls.Add(Me.opzMostraAnteprimaOrdine)
        Me.panOpzStampa.Controls.Add(Me.opzStampaOrdineSenzaAnteprima)
        Me.panOpzStampa.Controls.Add(Me.chkStampaPrezziIvati)
        Me.panOpzStampa.Location = New System.Drawing.Point(147, 7)
        Me.panOpzStampa.Name = "panOpzStampa"
        Me.panOpzStampa.Size = New System.Drawing.Size(201, 87)
        Me.panOpzStampa.TabIndex = 6
        Me.panOpzStampa.Visible = False
        '
        'chkStampaOrdineDopoCrezione
        '
        Me.chkStampaOrdineDopoCrezione.AutoSize = True
        Me.chkStampaOrdineDopoCrezione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkStampaOrdineDopoCrezione.Location = New System.Drawing.Point(6, 43)
        Me.chkStampaOrdineDopoCrezione.Name = "chkStampaOrdineDopoCrezione"
        Me.chkStampaOrdineDopoCrezione.Size = New System.Drawing.Size(129, 17)
        Me.chkStampaOrdineDopoCrezione.TabIndex = 4
        Me.chkStampaOrdineDopoCrezione.Text = "Stampa Doc. Ordine"
        Me.chkStampaOrdineDopoCrezione.UseVisualStyleBackColor = True
        '
        'chkEliminaArtSottoscDalDocVendita
        '
        Me.chkEliminaArtSottoscDalDocVendita.AutoSize = True
        Me.chkEliminaArtSottoscDalDocVendita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkEliminaArtSottoscDalDocVendita.Location = New System.Drawing.Point(6, 100)
        Me.chkEliminaArtSottoscDalDocVendita.Name = "chkEliminaArtSottoscDalDocVendita"
        Me.chkEliminaArtSottoscDalDocVendita.Size = New System.Drawing.Size(261, 17)
        Me.chkEliminaArtSottoscDalDocVendita.TabIndex = 3
        Me.chkEliminaArtSottoscDalDocVendita.Text = "Elimina articoli sottoscorta dal Doc. di vendita"
        Me.chkEliminaArtSottoscDalDocVendita.UseVisualStyleBackColor = True
        '
        'PanOpzOrdineAcquistoFornitore
        '
        Me.PanOpzOrdineAcquistoFornitore.BackColor = System.Drawing.Color.White
        Me.PanOpzOrdineAcquistoFornitore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanOpzOrdineAcquistoFornitore.Controls.Add(Me.opzFornPrezzoBasso)
        Me.PanOpzOrdineAcquistoFornitore.Controls.Add(Me.opzUltimoForn)
        Me.PanOpzOrdineAcquistoFornitore.Location = New System.Drawing.Point(174, 21)
        Me.PanOpzOrdineAcquistoFornitore.Name = "PanOpzOrdineAcquistoFornitore"
        Me.PanOpzOrdineAcquistoFornitore.Size = New System.Drawing.Size(701, 55)
        Me.PanOpzOrdineAcquistoFornitore.TabIndex = 907
        '
        'opzFornPrezzoBasso
        '
        Me.opzFornPrezzoBasso.AutoSize = True
        Me.opzFornPrezzoBasso.Location = New System.Drawing.Point(6, 29)
        Me.opzFornPrezzoBasso.Name = "opzFornPrezzoBasso"
        Me.opzFornPrezzoBasso.Size = New System.Drawing.Size(222, 17)
        Me.opzFornPrezzoBasso.TabIndex = 1
        Me.opzFornPrezzoBasso.Text = "usa il fornitore con il prezzo più basso"
        Me.opzFornPrezzoBasso.UseVisualStyleBackColor = True
        '
        'opzUltimoForn
        '
        Me.opzUltimoForn.AutoSize = True
        Me.opzUltimoForn.Checked = True
        Me.opzUltimoForn.Location = New System.Drawing.Point(6, 6)
        Me.opzUltimoForn.Name = "opzUltimoForn"
        Me.opzUltimoForn.Size = New System.Drawing.Size(134, 17)
        Me.opzUltimoForn.TabIndex = 0
        Me.opzUltimoForn.TabStop = True
        Me.opzUltimoForn.Text = "usa l'ultimo fornitore"
        Me.opzUltimoForn.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 15)
        Me.Label1.TabIndex = 906
        Me.Label1.Text = "Creazione documento"
        '
        'opzOrdineFornitore
        '
        Me.opzOrdineFornitore.AutoSize = True
        Me.opzOrdineFornitore.Checked = True
        Me.opzOrdineFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzOrdineFornitore.Location = New System.Drawing.Point(8, 44)
        Me.opzOrdineFornitore.Name = "opzOrdineFornitore"
        Me.opzOrdineFornitore.Size = New System.Drawing.Size(160, 17)
        Me.opzOrdineFornitore.TabIndex = 1
        Me.opzOrdineFornitore.TabStop = True
        Me.opzOrdineFornitore.Text = "Ordine Acquisto Fornitore"
        Me.opzOrdineFornitore.UseVisualStyleBackColor = True
        '
        'opzOrdineCliente
        '
        Me.opzOrdineCliente.AutoSize = True
        Me.opzOrdineCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzOrdineCliente.Location = New System.Drawing.Point(8, 152)
        Me.opzOrdineCliente.Name = "opzOrdineCliente"
        Me.opzOrdineCliente.Size = New System.Drawing.Size(100, 17)
        Me.opzOrdineCliente.TabIndex = 0
        Me.opzOrdineCliente.Text = "Ordine Cliente"
        Me.opzOrdineCliente.UseVisualStyleBackColor = True
        '
        'lblFormPadre
        '
        Me.lblFormPadre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFormPadre.AutoSize = True
        Me.lblFormPadre.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormPadre.ForeColor = System.Drawing.Color.White
        Me.lblFormPadre.Location = New System.Drawing.Point(20, 14)
        Me.lblFormPadre.Name = "lblFormPadre"
        Me.lblFormPadre.Size = New System.Drawing.Size(116, 17)
        Me.lblFormPadre.TabIndex = 0
        Me.lblFormPadre.Text = "Genera Ordine da:"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.lblFormPadre)
        Me.Panel3.Controls.Add(Me.btnAnnulla)
        Me.Panel3.Controls.Add(Me.btnConferma)
        Me.Panel3.Location = New System.Drawing.Point(5, 567)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(887, 46)
        Me.Panel3.TabIndex = 905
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
        Me.btnAnnulla.Location = New System.Drawing.Point(771, 3)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 537
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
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
        Me.btnConferma.Image = My.Resources.Resources.w10_create_order_32px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(661, 3)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(110, 40)
        Me.btnConferma.TabIndex = 9
        Me.btnConferma.Text = "Crea Ordine"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'dgDettagli
        '
        Me.dgDettagli.AllowDrop = True
        Me.dgDettagli.AllowUserToAddRows = False
        Me.dgDettagli.AllowUserToOrderColumns = True
        Me.dgDettagli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgDettagli.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgDettagli.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDettagli.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgDettagli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDettagli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_SelezionaInDg, Me.Col_nPos, Me.colIDBuono, Me.IDDocumento, Me.NumDoc, Me.Col_InVisione, Me.CodArticolo, Me.categoria, Me.Descrizione, Me.Taglia, Me.Colore, Me.col_ModArticolo, Me.UnitàM, Me.colIDDicIntento, Me.colNumProtocollo, Me.colDataRicevuta, Me.NumColli, Me.Quantità, Me.Listino, Me.AliquotaIVA, Me.ModListino, Me.PrzUnit4dec, Me.PrzIvaEscl, Me.PrzIvaIncl, Me.Sconto1, Me.Sconto2, Me.Sconto3, Me.Sconto4, Me.Sconto5, Me.PrzUnitScontato, Me.PrzUnitScontatoIvato, Me.CentroDiCosto, Me.IDCentroDiCosto, Me.TotaleImponibile, Me.TotaleImposta, Me.IDarticolo, Me.IDCodIva, Me.Anno, Me.IDCategorie, Me.Importo, Me.ImportoIvato, Me.Provv, Me.col_ProvvigioneFissa, Me.percentRic, Me.prezzoAcquisto, Me.przAcquistoIvato, Me.TotImponibileRicavo, Me.CalcRitAcconto, Me.QtaConsegnata, Me.QtaDaConsegnare, Me.Magazzino, Me.colTipoConto, Me.IDTipoConto, Me.IDTaglia, Me.IDColore, Me.IDDocIncluso, Me.IDTipoDocIncluso, Me.ScaricaMagazzino, Me.SerialeLotto, Me.DataScadLotto, Me.DataProdLotto, Me.IDTipologiaArt, Me.Giacenza, Me.IdFornRiferimento, Me.NomeFornitoreRif, Me.colIDMagazzino, Me.col_ImportoCompenso, Me.col_CompSaldato, Me.col_SottoCategoria, Me.col_Marca, Me.col_quantitàMinima, Me.col_quantitàOrdinata})
        Me.dgDettagli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgDettagli.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgDettagli.Location = New System.Drawing.Point(5, 3)
        Me.dgDettagli.Name = "dgDettagli"
        Me.dgDettagli.RowHeadersWidth = 30
        Me.dgDettagli.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.GhostWhite
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgDettagli.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgDettagli.Size = New System.Drawing.Size(887, 274)
        Me.dgDettagli.TabIndex = 906
        Me.dgDettagli.TabStop = False
        '
        'btnColonne
        '
        Me.btnColonne.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnColonne.BackColor = System.Drawing.Color.GhostWhite
        Me.btnColonne.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnColonne.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnColonne.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColonne.ForeColor = System.Drawing.Color.Black
        Me.btnColonne.Image = My.Resources.Resources.w10_table_properties_20px
        Me.btnColonne.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnColonne.Location = New System.Drawing.Point(6, 303)
        Me.btnColonne.Name = "btnColonne"
        Me.btnColonne.Size = New System.Drawing.Size(110, 23)
        Me.btnColonne.TabIndex = 907
        Me.btnColonne.Text = "Imp. Colonne"
        Me.btnColonne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnColonne.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle3.NullValue = "0"
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDRiga"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Num. Doc."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cod. Articolo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Categoria"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 260
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 260
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "N.Colli"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 55
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn9.HeaderText = "Q.tà"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "IDListino"
        Me.DataGridViewTextBoxColumn10.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "IDDicIntento"
        DataGridViewCellStyle5.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn11.HeaderText = "Prz. Unit. iva escl.(campo nascosto)"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "NumProtocollo"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn12.HeaderText = "Prz. iva escl"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "DataRicevuta"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn13.HeaderText = "Prz. iva incl"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.NullValue = "0"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn14.HeaderText = "Sc.1"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 40
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.NullValue = "0"
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn15.HeaderText = "Sc.2"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 40
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.NullValue = "0"
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn16.HeaderText = "Sc.3"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 40
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn17.HeaderText = "Prz. Unit. Sc."
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 80
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn18.HeaderText = "Prz. Unit. Sc. Ivato"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle13.NullValue = "0"
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn19.HeaderText = "IDCentroDiCosto"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 80
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.NullValue = "0"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn20.HeaderText = "Tot. Imponibile"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 40
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.NullValue = "0"
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn21.HeaderText = "Tot. Imposta"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 40
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.NullValue = "0"
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn22.HeaderText = "IDarticolo"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 40
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.NullValue = "0"
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn23.HeaderText = "IDCodiceIva"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 40
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.NullValue = "0"
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn24.HeaderText = "Anno"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 40
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle19.NullValue = "0"
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn25.HeaderText = "IDCategorie"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 80
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle20.NullValue = "0"
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn26.HeaderText = "Importo"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 80
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle21.NullValue = "0"
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn27.HeaderText = "Importo ivato"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 80
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = "0"
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn28.HeaderText = "% Provvigione"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.NullValue = "0"
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn29.HeaderText = "Importo Provv. Fissa"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn30.HeaderText = "% Ricarico"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N3"
        DataGridViewCellStyle25.NullValue = "0"
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn31.HeaderText = "Prz. Acquisto"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N3"
        DataGridViewCellStyle26.NullValue = "0"
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn32.HeaderText = "Prz. Acquisto Ivato"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 110
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "N2"
        DataGridViewCellStyle27.NullValue = "0"
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn33.HeaderText = "Qtà Consegnata"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'DataGridViewTextBoxColumn34
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "N2"
        DataGridViewCellStyle28.NullValue = "0"
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn34.HeaderText = "Qtà Da Consegnare"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn34.Width = 110
        '
        'DataGridViewTextBoxColumn35
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.Format = "N0"
        DataGridViewCellStyle29.NullValue = "0"
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn35.HeaderText = "IDTipoConto"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 80
        '
        'DataGridViewTextBoxColumn36
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Format = "N2"
        DataGridViewCellStyle30.NullValue = "0"
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn36.HeaderText = "Taglia"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Visible = False
        Me.DataGridViewTextBoxColumn36.Width = 60
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.NullValue = "0"
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn37.HeaderText = "Colore"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Visible = False
        Me.DataGridViewTextBoxColumn37.Width = 60
        '
        'DataGridViewTextBoxColumn38
        '
        DataGridViewCellStyle32.NullValue = "0"
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn38.HeaderText = "IDTaglia"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Visible = False
        '
        'DataGridViewTextBoxColumn39
        '
        DataGridViewCellStyle33.NullValue = "0"
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn39.HeaderText = "IDColore"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Visible = False
        '
        'DataGridViewTextBoxColumn40
        '
        DataGridViewCellStyle34.NullValue = "0"
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn40.HeaderText = "IDDoc.Incluso"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Visible = False
        Me.DataGridViewTextBoxColumn40.Width = 110
        '
        'DataGridViewTextBoxColumn41
        '
        DataGridViewCellStyle35.NullValue = "0"
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn41.HeaderText = "IDTipoDocIncluso"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Visible = False
        '
        'DataGridViewTextBoxColumn42
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle36.Format = "N2"
        DataGridViewCellStyle36.NullValue = "0"
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn42.HeaderText = "Seriale\Lotto"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Visible = False
        Me.DataGridViewTextBoxColumn42.Width = 110
        '
        'DataGridViewTextBoxColumn43
        '
        DataGridViewCellStyle37.Format = "d"
        DataGridViewCellStyle37.NullValue = Nothing
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn43.HeaderText = "Data Scad. Lotto"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Visible = False
        Me.DataGridViewTextBoxColumn43.Width = 110
        '
        'DataGridViewTextBoxColumn44
        '
        DataGridViewCellStyle38.Format = "d"
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn44.HeaderText = "Data Prod. Lotto"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn44.Visible = False
        '
        'DataGridViewTextBoxColumn45
        '
        DataGridViewCellStyle39.Format = "N0"
        DataGridViewCellStyle39.NullValue = "0"
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn45.HeaderText = "IDTipologiaArt"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Visible = False
        '
        'DataGridViewTextBoxColumn46
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle40.Format = "N2"
        DataGridViewCellStyle40.NullValue = "0"
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn46.HeaderText = "Giacenza"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Visible = False
        '
        'DataGridViewTextBoxColumn47
        '
        DataGridViewCellStyle41.NullValue = "0"
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn47.HeaderText = "IDFornRif"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Visible = False
        '
        'DataGridViewTextBoxColumn48
        '
        DataGridViewCellStyle42.NullValue = "0"
        Me.DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn48.HeaderText = "IDMagazzino"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Visible = False
        '
        'DataGridViewTextBoxColumn49
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle43.Format = "N2"
        DataGridViewCellStyle43.NullValue = "0"
        Me.DataGridViewTextBoxColumn49.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn49.HeaderText = "Importo Compenso "
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Visible = False
        Me.DataGridViewTextBoxColumn49.Width = 110
        '
        'DataGridViewTextBoxColumn50
        '
        DataGridViewCellStyle44.Format = "d"
        DataGridViewCellStyle44.NullValue = Nothing
        Me.DataGridViewTextBoxColumn50.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn50.HeaderText = "Data Scad. Lotto"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Visible = False
        '
        'DataGridViewTextBoxColumn51
        '
        DataGridViewCellStyle45.Format = "d"
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn51.HeaderText = "Data Prod. Lotto"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Visible = False
        '
        'DataGridViewTextBoxColumn52
        '
        DataGridViewCellStyle46.Format = "N0"
        DataGridViewCellStyle46.NullValue = "0"
        Me.DataGridViewTextBoxColumn52.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn52.HeaderText = "IDTipologiaArt"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.Visible = False
        '
        'DataGridViewTextBoxColumn53
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle47.Format = "N2"
        DataGridViewCellStyle47.NullValue = "0"
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn53.HeaderText = "Giacenza"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Visible = False
        '
        'DataGridViewTextBoxColumn54
        '
        DataGridViewCellStyle48.NullValue = "0"
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn54.HeaderText = "IDFornRif"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.Visible = False
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.HeaderText = "IDMagazzino"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.Visible = False
        '
        'DataGridViewTextBoxColumn56
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle49.NullValue = "0"
        Me.DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn56.HeaderText = "Importo Compenso "
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.Visible = False
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.HeaderText = "SottoCategoria"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.Visible = False
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.HeaderText = "Marca"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.Visible = False
        '
        'DataGridViewTextBoxColumn59
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn59.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn59.HeaderText = "Qtà Minima"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        Me.DataGridViewTextBoxColumn59.Visible = False
        Me.DataGridViewTextBoxColumn59.Width = 70
        '
        'DataGridViewTextBoxColumn60
        '
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn60.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn60.HeaderText = "Qtà Ordinata"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        Me.DataGridViewTextBoxColumn60.Visible = False
        Me.DataGridViewTextBoxColumn60.Width = 70
        '
        'Col_SelezionaInDg
        '
        Me.Col_SelezionaInDg.HeaderText = "Seleziona"
        Me.Col_SelezionaInDg.Name = "Col_SelezionaInDg"
        Me.Col_SelezionaInDg.ReadOnly = True
        Me.Col_SelezionaInDg.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col_SelezionaInDg.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Col_SelezionaInDg.Width = 70
        '
        'Col_nPos
        '
        DataGridViewCellStyle52.NullValue = "0"
        Me.Col_nPos.DefaultCellStyle = DataGridViewCellStyle52
        Me.Col_nPos.HeaderText = "nPos"
        Me.Col_nPos.Name = "Col_nPos"
        Me.Col_nPos.Width = 50
        '
        'colIDBuono
        '
        Me.colIDBuono.HeaderText = "colIDBuono"
        Me.colIDBuono.Name = "colIDBuono"
        Me.colIDBuono.ReadOnly = True
        Me.colIDBuono.Visible = False
        '
        'IDDocumento
        '
        Me.IDDocumento.HeaderText = "IDDocumento"
        Me.IDDocumento.Name = "IDDocumento"
        Me.IDDocumento.Visible = False
        Me.IDDocumento.Width = 50
        '
        'NumDoc
        '
        Me.NumDoc.HeaderText = "Num. Doc."
        Me.NumDoc.Name = "NumDoc"
        Me.NumDoc.Visible = False
        Me.NumDoc.Width = 80
        '
        'Col_InVisione
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle53.NullValue = "False"
        Me.Col_InVisione.DefaultCellStyle = DataGridViewCellStyle53
        Me.Col_InVisione.HeaderText = "In Visione"
        Me.Col_InVisione.Name = "Col_InVisione"
        Me.Col_InVisione.Visible = False
        '
        'CodArticolo
        '
        Me.CodArticolo.HeaderText = "Cod. Art."
        Me.CodArticolo.Name = "CodArticolo"
        Me.CodArticolo.Visible = False
        Me.CodArticolo.Width = 80
        '
        'categoria
        '
        Me.categoria.HeaderText = "Categoria"
        Me.categoria.Name = "categoria"
        Me.categoria.Visible = False
        '
        'Descrizione
        '
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.MinimumWidth = 100
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Descrizione.Width = 234
        '
        'Taglia
        '
        Me.Taglia.HeaderText = "Taglia"
        Me.Taglia.Name = "Taglia"
        Me.Taglia.ReadOnly = True
        Me.Taglia.Visible = False
        Me.Taglia.Width = 60
        '
        'Colore
        '
        Me.Colore.HeaderText = "Colore"
        Me.Colore.Name = "Colore"
        Me.Colore.ReadOnly = True
        Me.Colore.Visible = False
        Me.Colore.Width = 60
        '
        'col_ModArticolo
        '
        Me.col_ModArticolo.HeaderText = "Edit Art.*"
        Me.col_ModArticolo.Image = My.Resources.Resources.edita_InRiga
        Me.col_ModArticolo.MinimumWidth = 35
        Me.col_ModArticolo.Name = "col_ModArticolo"
        Me.col_ModArticolo.Visible = False
        Me.col_ModArticolo.Width = 35
        '
        'UnitàM
        '
        Me.UnitàM.HeaderText = "UM"
        Me.UnitàM.MaxInputLength = 10
        Me.UnitàM.Name = "UnitàM"
        Me.UnitàM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.UnitàM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.UnitàM.Visible = False
        Me.UnitàM.Width = 40
        '
        'colIDDicIntento
        '
        Me.colIDDicIntento.DataPropertyName = "IDDicIntento"
        Me.colIDDicIntento.HeaderText = "IDDicIntento"
        Me.colIDDicIntento.Name = "colIDDicIntento"
        Me.colIDDicIntento.ReadOnly = True
        Me.colIDDicIntento.Visible = False
        '
        'colNumProtocollo
        '
        Me.colNumProtocollo.DataPropertyName = "NumProtocollo"
        Me.colNumProtocollo.HeaderText = "Num. Protocollo"
        Me.colNumProtocollo.Name = "colNumProtocollo"
        Me.colNumProtocollo.ReadOnly = True
        Me.colNumProtocollo.Visible = False
        Me.colNumProtocollo.Width = 180
        '
        'colDataRicevuta
        '
        Me.colDataRicevuta.DataPropertyName = "DataRicevuta"
        Me.colDataRicevuta.HeaderText = "Data Ricevuta"
        Me.colDataRicevuta.Name = "colDataRicevuta"
        Me.colDataRicevuta.ReadOnly = True
        Me.colDataRicevuta.Visible = False
        '
        'NumColli
        '
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NumColli.DefaultCellStyle = DataGridViewCellStyle54
        Me.NumColli.HeaderText = "N.Colli"
        Me.NumColli.Name = "NumColli"
        Me.NumColli.Visible = False
        Me.NumColli.Width = 55
        '
        'Quantità
        '
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle55.NullValue = "0"
        Me.Quantità.DefaultCellStyle = DataGridViewCellStyle55
        Me.Quantità.HeaderText = "Q.tà"
        Me.Quantità.Name = "Quantità"
        Me.Quantità.Width = 62
        '
        'Listino
        '
        Me.Listino.HeaderText = "IDListino"
        Me.Listino.Name = "Listino"
        Me.Listino.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Listino.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Listino.Visible = False
        Me.Listino.Width = 80
        '
        'AliquotaIVA
        '
        DataGridViewCellStyle56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AliquotaIVA.DefaultCellStyle = DataGridViewCellStyle56
        Me.AliquotaIVA.HeaderText = "Aliq. IVA*"
        Me.AliquotaIVA.Name = "AliquotaIVA"
        Me.AliquotaIVA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AliquotaIVA.Text = "Aliq. IVA"
        Me.AliquotaIVA.ToolTipText = "Aliq. IVA"
        Me.AliquotaIVA.Visible = False
        Me.AliquotaIVA.Width = 120
        '
        'ModListino
        '
        DataGridViewCellStyle57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ModListino.DefaultCellStyle = DataGridViewCellStyle57
        Me.ModListino.HeaderText = "Listino*"
        Me.ModListino.Name = "ModListino"
        Me.ModListino.Text = "Listino"
        Me.ModListino.ToolTipText = "Listino"
        Me.ModListino.Visible = False
        '
        'PrzUnit4dec
        '
        DataGridViewCellStyle58.NullValue = "0"
        Me.PrzUnit4dec.DefaultCellStyle = DataGridViewCellStyle58
        Me.PrzUnit4dec.HeaderText = "Prz. Unit. iva escl.(campo nascosto)"
        Me.PrzUnit4dec.Name = "PrzUnit4dec"
        Me.PrzUnit4dec.ReadOnly = True
        Me.PrzUnit4dec.Visible = False
        '
        'PrzIvaEscl
        '
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle59.NullValue = "0"
        Me.PrzIvaEscl.DefaultCellStyle = DataGridViewCellStyle59
        Me.PrzIvaEscl.HeaderText = "Prz. iva escl"
        Me.PrzIvaEscl.Name = "PrzIvaEscl"
        Me.PrzIvaEscl.Visible = False
        Me.PrzIvaEscl.Width = 80
        '
        'PrzIvaIncl
        '
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle60.NullValue = "0"
        Me.PrzIvaIncl.DefaultCellStyle = DataGridViewCellStyle60
        Me.PrzIvaIncl.HeaderText = "Prz. iva incl"
        Me.PrzIvaIncl.Name = "PrzIvaIncl"
        Me.PrzIvaIncl.Visible = False
        Me.PrzIvaIncl.Width = 80
        '
        'Sconto1
        '
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle61.NullValue = "0"
        Me.Sconto1.DefaultCellStyle = DataGridViewCellStyle61
        Me.Sconto1.HeaderText = "Sc.1"
        Me.Sconto1.Name = "Sconto1"
        Me.Sconto1.Visible = False
        Me.Sconto1.Width = 40
        '
        'Sconto2
        '
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle62.NullValue = "0"
        Me.Sconto2.DefaultCellStyle = DataGridViewCellStyle62
        Me.Sconto2.HeaderText = "Sc.2"
        Me.Sconto2.Name = "Sconto2"
        Me.Sconto2.Visible = False
        Me.Sconto2.Width = 40
        '
        'Sconto3
        '
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle63.NullValue = "0"
        Me.Sconto3.DefaultCellStyle = DataGridViewCellStyle63
        Me.Sconto3.HeaderText = "Sc.3"
        Me.Sconto3.Name = "Sconto3"
        Me.Sconto3.Visible = False
        Me.Sconto3.Width = 40
        '
        'Sconto4
        '
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle64.NullValue = "0"
        Me.Sconto4.DefaultCellStyle = DataGridViewCellStyle64
        Me.Sconto4.HeaderText = "Sc.4"
        Me.Sconto4.Name = "Sconto4"
        Me.Sconto4.Visible = False
        Me.Sconto4.Width = 40
        '
        'Sconto5
        '
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle65.NullValue = "0"
        Me.Sconto5.DefaultCellStyle = DataGridViewCellStyle65
        Me.Sconto5.HeaderText = "Sc.5"
        Me.Sconto5.Name = "Sconto5"
        Me.Sconto5.Visible = False
        Me.Sconto5.Width = 40
        '
        'PrzUnitScontato
        '
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle66.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle66.NullValue = "0"
        Me.PrzUnitScontato.DefaultCellStyle = DataGridViewCellStyle66
        Me.PrzUnitScontato.HeaderText = "Prz. Unit. Sc."
        Me.PrzUnitScontato.Name = "PrzUnitScontato"
        Me.PrzUnitScontato.ReadOnly = True
        Me.PrzUnitScontato.Visible = False
        Me.PrzUnitScontato.Width = 80
        '
        'PrzUnitScontatoIvato
        '
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle67.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle67.NullValue = "0"
        Me.PrzUnitScontatoIvato.DefaultCellStyle = DataGridViewCellStyle67
        Me.PrzUnitScontatoIvato.HeaderText = "Prz. Unit. Sc. Ivato"
        Me.PrzUnitScontatoIvato.Name = "PrzUnitScontatoIvato"
        Me.PrzUnitScontatoIvato.ReadOnly = True
        Me.PrzUnitScontatoIvato.Visible = False
        Me.PrzUnitScontatoIvato.Width = 80
        '
        'CentroDiCosto
        '
        Me.CentroDiCosto.HeaderText = "Centro di costo*"
        Me.CentroDiCosto.Name = "CentroDiCosto"
        Me.CentroDiCosto.Text = "Centro di costo"
        Me.CentroDiCosto.ToolTipText = "Centro di costo"
        Me.CentroDiCosto.Visible = False
        '
        'IDCentroDiCosto
        '
        DataGridViewCellStyle68.NullValue = "0"
        Me.IDCentroDiCosto.DefaultCellStyle = DataGridViewCellStyle68
        Me.IDCentroDiCosto.HeaderText = "IDCentroDiCosto"
        Me.IDCentroDiCosto.Name = "IDCentroDiCosto"
        Me.IDCentroDiCosto.Visible = False
        '
        'TotaleImponibile
        '
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle69.NullValue = "0"
        Me.TotaleImponibile.DefaultCellStyle = DataGridViewCellStyle69
        Me.TotaleImponibile.HeaderText = "Tot. Imponibile"
        Me.TotaleImponibile.Name = "TotaleImponibile"
        Me.TotaleImponibile.ReadOnly = True
        Me.TotaleImponibile.Visible = False
        '
        'TotaleImposta
        '
        DataGridViewCellStyle70.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle70.NullValue = "0"
        Me.TotaleImposta.DefaultCellStyle = DataGridViewCellStyle70
        Me.TotaleImposta.HeaderText = "Tot. Imposta"
        Me.TotaleImposta.Name = "TotaleImposta"
        Me.TotaleImposta.ReadOnly = True
        Me.TotaleImposta.Visible = False
        '
        'IDarticolo
        '
        Me.IDarticolo.HeaderText = "IDarticolo"
        Me.IDarticolo.Name = "IDarticolo"
        Me.IDarticolo.Visible = False
        '
        'IDCodIva
        '
        Me.IDCodIva.HeaderText = "IDCodiceIva"
        Me.IDCodIva.Name = "IDCodIva"
        Me.IDCodIva.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IDCodIva.Visible = False
        '
        'Anno
        '
        Me.Anno.HeaderText = "Anno"
        Me.Anno.Name = "Anno"
        Me.Anno.Visible = False
        '
        'IDCategorie
        '
        Me.IDCategorie.HeaderText = "IDCategorie"
        Me.IDCategorie.Name = "IDCategorie"
        Me.IDCategorie.Visible = False
        '
        'Importo
        '
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle71.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle71.NullValue = "0"
        Me.Importo.DefaultCellStyle = DataGridViewCellStyle71
        Me.Importo.HeaderText = "Importo"
        Me.Importo.Name = "Importo"
        Me.Importo.ReadOnly = True
        Me.Importo.Visible = False
        Me.Importo.Width = 80
        '
        'ImportoIvato
        '
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle72.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle72.NullValue = "0"
        Me.ImportoIvato.DefaultCellStyle = DataGridViewCellStyle72
        Me.ImportoIvato.HeaderText = "Importo ivato"
        Me.ImportoIvato.Name = "ImportoIvato"
        Me.ImportoIvato.Width = 80
        '
        'Provv
        '
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle73.Format = "N2"
        DataGridViewCellStyle73.NullValue = "0"
        Me.Provv.DefaultCellStyle = DataGridViewCellStyle73
        Me.Provv.HeaderText = "% Provvigione"
        Me.Provv.Name = "Provv"
        Me.Provv.Visible = False
        '
        'col_ProvvigioneFissa
        '
        DataGridViewCellStyle74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle74.NullValue = "0"
        Me.col_ProvvigioneFissa.DefaultCellStyle = DataGridViewCellStyle74
        Me.col_ProvvigioneFissa.HeaderText = "Importo Provv. Fissa"
        Me.col_ProvvigioneFissa.Name = "col_ProvvigioneFissa"
        Me.col_ProvvigioneFissa.Visible = False
        '
        'percentRic
        '
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.percentRic.DefaultCellStyle = DataGridViewCellStyle75
        Me.percentRic.HeaderText = "% Ricarico"
        Me.percentRic.Name = "percentRic"
        Me.percentRic.Visible = False
        '
        'prezzoAcquisto
        '
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle76.NullValue = "0"
        Me.prezzoAcquisto.DefaultCellStyle = DataGridViewCellStyle76
        Me.prezzoAcquisto.HeaderText = "Prz. Acquisto"
        Me.prezzoAcquisto.Name = "prezzoAcquisto"
        Me.prezzoAcquisto.ReadOnly = True
        Me.prezzoAcquisto.Visible = False
        '
        'przAcquistoIvato
        '
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle77.NullValue = "0"
        Me.przAcquistoIvato.DefaultCellStyle = DataGridViewCellStyle77
        Me.przAcquistoIvato.HeaderText = "Prz. Acquisto Ivato"
        Me.przAcquistoIvato.Name = "przAcquistoIvato"
        Me.przAcquistoIvato.Visible = False
        Me.przAcquistoIvato.Width = 110
        '
        'TotImponibileRicavo
        '
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle78.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle78.NullValue = "0"
        Me.TotImponibileRicavo.DefaultCellStyle = DataGridViewCellStyle78
        Me.TotImponibileRicavo.HeaderText = "Tot. Impon. Ricavo"
        Me.TotImponibileRicavo.Name = "TotImponibileRicavo"
        Me.TotImponibileRicavo.Visible = False
        '
        'CalcRitAcconto
        '
        Me.CalcRitAcconto.HeaderText = "Rit.Acconto"
        Me.CalcRitAcconto.Name = "CalcRitAcconto"
        Me.CalcRitAcconto.ReadOnly = True
        Me.CalcRitAcconto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalcRitAcconto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalcRitAcconto.Visible = False
        '
        'QtaConsegnata
        '
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle79.Format = "N2"
        DataGridViewCellStyle79.NullValue = "0"
        Me.QtaConsegnata.DefaultCellStyle = DataGridViewCellStyle79
        Me.QtaConsegnata.HeaderText = "Qtà Consegnata"
        Me.QtaConsegnata.Name = "QtaConsegnata"
        Me.QtaConsegnata.ReadOnly = True
        Me.QtaConsegnata.Visible = False
        '
        'QtaDaConsegnare
        '
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle80.Format = "N2"
        DataGridViewCellStyle80.NullValue = "0"
        Me.QtaDaConsegnare.DefaultCellStyle = DataGridViewCellStyle80
        Me.QtaDaConsegnare.HeaderText = "Qtà Da Consegnare"
        Me.QtaDaConsegnare.Name = "QtaDaConsegnare"
        Me.QtaDaConsegnare.ReadOnly = True
        Me.QtaDaConsegnare.Visible = False
        Me.QtaDaConsegnare.Width = 110
        '
        'Magazzino
        '
        Me.Magazzino.HeaderText = "Magazzino(*)"
        Me.Magazzino.MinimumWidth = 100
        Me.Magazzino.Name = "Magazzino"
        Me.Magazzino.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Magazzino.Visible = False
        Me.Magazzino.Width = 130
        '
        'colTipoConto
        '
        Me.colTipoConto.HeaderText = "Tipo Conto"
        Me.colTipoConto.Name = "colTipoConto"
        Me.colTipoConto.Text = "Tipo Conto"
        Me.colTipoConto.ToolTipText = "Tipo Conto"
        Me.colTipoConto.Visible = False
        '
        'IDTipoConto
        '
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle81.Format = "N0"
        DataGridViewCellStyle81.NullValue = "0"
        Me.IDTipoConto.DefaultCellStyle = DataGridViewCellStyle81
        Me.IDTipoConto.HeaderText = "IDTipoConto"
        Me.IDTipoConto.Name = "IDTipoConto"
        Me.IDTipoConto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IDTipoConto.Visible = False
        '
        'IDTaglia
        '
        DataGridViewCellStyle82.NullValue = "0"
        Me.IDTaglia.DefaultCellStyle = DataGridViewCellStyle82
        Me.IDTaglia.HeaderText = "IDTaglia"
        Me.IDTaglia.Name = "IDTaglia"
        Me.IDTaglia.Visible = False
        '
        'IDColore
        '
        DataGridViewCellStyle83.NullValue = "0"
        Me.IDColore.DefaultCellStyle = DataGridViewCellStyle83
        Me.IDColore.HeaderText = "IDColore"
        Me.IDColore.Name = "IDColore"
        Me.IDColore.Visible = False
        '
        'IDDocIncluso
        '
        DataGridViewCellStyle84.NullValue = "0"
        Me.IDDocIncluso.DefaultCellStyle = DataGridViewCellStyle84
        Me.IDDocIncluso.HeaderText = "IDDoc.Incluso"
        Me.IDDocIncluso.Name = "IDDocIncluso"
        Me.IDDocIncluso.Visible = False
        '
        'IDTipoDocIncluso
        '
        DataGridViewCellStyle85.NullValue = "0"
        Me.IDTipoDocIncluso.DefaultCellStyle = DataGridViewCellStyle85
        Me.IDTipoDocIncluso.HeaderText = "IDTipoDocIncluso"
        Me.IDTipoDocIncluso.Name = "IDTipoDocIncluso"
        Me.IDTipoDocIncluso.Visible = False
        '
        'ScaricaMagazzino
        '
        Me.ScaricaMagazzino.HeaderText = "Movimenta Mag."
        Me.ScaricaMagazzino.Name = "ScaricaMagazzino"
        Me.ScaricaMagazzino.Visible = False
        Me.ScaricaMagazzino.Width = 110
        '
        'SerialeLotto
        '
        Me.SerialeLotto.HeaderText = "Seriale\Lotto"
        Me.SerialeLotto.Name = "SerialeLotto"
        Me.SerialeLotto.ReadOnly = True
        Me.SerialeLotto.Visible = False
        Me.SerialeLotto.Width = 110
        '
        'DataScadLotto
        '
        DataGridViewCellStyle86.Format = "d"
        DataGridViewCellStyle86.NullValue = Nothing
        Me.DataScadLotto.DefaultCellStyle = DataGridViewCellStyle86
        Me.DataScadLotto.HeaderText = "Data Scad. Lotto"
        Me.DataScadLotto.Name = "DataScadLotto"
        Me.DataScadLotto.ReadOnly = True
        Me.DataScadLotto.Visible = False
        '
        'DataProdLotto
        '
        DataGridViewCellStyle87.Format = "d"
        Me.DataProdLotto.DefaultCellStyle = DataGridViewCellStyle87
        Me.DataProdLotto.HeaderText = "Data Prod. Lotto"
        Me.DataProdLotto.Name = "DataProdLotto"
        Me.DataProdLotto.ReadOnly = True
        Me.DataProdLotto.Visible = False
        '
        'IDTipologiaArt
        '
        DataGridViewCellStyle88.Format = "N0"
        DataGridViewCellStyle88.NullValue = "0"
        Me.IDTipologiaArt.DefaultCellStyle = DataGridViewCellStyle88
        Me.IDTipologiaArt.HeaderText = "IDTipologiaArt"
        Me.IDTipologiaArt.Name = "IDTipologiaArt"
        Me.IDTipologiaArt.Visible = False
        '
        'Giacenza
        '
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle89.Format = "N2"
        DataGridViewCellStyle89.NullValue = "0"
        Me.Giacenza.DefaultCellStyle = DataGridViewCellStyle89
        Me.Giacenza.HeaderText = "Giacenza"
        Me.Giacenza.Name = "Giacenza"
        Me.Giacenza.ReadOnly = True
        Me.Giacenza.Visible = False
        '
        'IdFornRiferimento
        '
        DataGridViewCellStyle90.NullValue = "0"
        Me.IdFornRiferimento.DefaultCellStyle = DataGridViewCellStyle90
        Me.IdFornRiferimento.HeaderText = "IDFornRif"
        Me.IdFornRiferimento.Name = "IdFornRiferimento"
        Me.IdFornRiferimento.Visible = False
        '
        'NomeFornitoreRif
        '
        Me.NomeFornitoreRif.HeaderText = "Fornitore di rifer."
        Me.NomeFornitoreRif.Name = "NomeFornitoreRif"
        Me.NomeFornitoreRif.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NomeFornitoreRif.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.NomeFornitoreRif.Text = "Fornitore di rifer."
        Me.NomeFornitoreRif.ToolTipText = "Fornitore di riferimento"
        Me.NomeFornitoreRif.Visible = False
        Me.NomeFornitoreRif.Width = 214
        '
        'colIDMagazzino
        '
        Me.colIDMagazzino.HeaderText = "IDMagazzino"
        Me.colIDMagazzino.Name = "colIDMagazzino"
        Me.colIDMagazzino.Visible = False
        '
        'col_ImportoCompenso
        '
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle91.NullValue = "0"
        Me.col_ImportoCompenso.DefaultCellStyle = DataGridViewCellStyle91
        Me.col_ImportoCompenso.HeaderText = "Importo Compenso "
        Me.col_ImportoCompenso.Name = "col_ImportoCompenso"
        Me.col_ImportoCompenso.Visible = False
        '
        'col_CompSaldato
        '
        Me.col_CompSaldato.HeaderText = "Compenso Saldato"
        Me.col_CompSaldato.Name = "col_CompSaldato"
        Me.col_CompSaldato.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_CompSaldato.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_CompSaldato.Visible = False
        '
        'col_SottoCategoria
        '
        Me.col_SottoCategoria.HeaderText = "SottoCategoria"
        Me.col_SottoCategoria.Name = "col_SottoCategoria"
        Me.col_SottoCategoria.Visible = False
        '
        'col_Marca
        '
        Me.col_Marca.HeaderText = "Marca"
        Me.col_Marca.Name = "col_Marca"
        Me.col_Marca.Visible = False
        '
        'col_quantitàMinima
        '
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle92.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.col_quantitàMinima.DefaultCellStyle = DataGridViewCellStyle92
        Me.col_quantitàMinima.HeaderText = "Qtà Minima"
        Me.col_quantitàMinima.Name = "col_quantitàMinima"
        Me.col_quantitàMinima.ReadOnly = True
        Me.col_quantitàMinima.Visible = False
        Me.col_quantitàMinima.Width = 56
        '
        'col_quantitàOrdinata
        '
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle93.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.col_quantitàOrdinata.DefaultCellStyle = DataGridViewCellStyle93
        Me.col_quantitàOrdinata.HeaderText = "Qtà in arrivo"
        Me.col_quantitàOrdinata.Name = "col_quantitàOrdinata"
        Me.col_quantitàOrdinata.ReadOnly = True
        Me.col_quantitàOrdinata.Visible = False
        Me.col_quantitàOrdinata.Width = 64
        '
        'frmArtSottoscortaPerOrdine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(898, 616)
        Me.Controls.Add(Me.btnColonne)
        Me.Controls.Add(Me.dgDettagli)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmArtSottoscortaPerOrdine"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Articoli Sottoscorta"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanOpzOrdineCliente.ResumeLayout(False)
        Me.PanOpzOrdineCliente.PerformLayout()
        Me.panOpzStampa.ResumeLayout(False)
        Me.panOpzStampa.PerformLayout()
        Me.PanOpzOrdineAcquistoFornitore.ResumeLayout(False)
        Me.PanOpzOrdineAcquistoFornitore.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgDettagli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
