Partial Class Form_RegFatture
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla utilizzando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Panel4 = New Panel()
        lblCentriDiCosto = New Label()
        cmbCentriDiCosto = New ComboBox()
        btnCentriDiCosto = New Button()
        lnkcancellaCentriCosto = New LinkLabel()
        lblRegNuovo = New LinkLabel()
        btnAcconto = New Button()
        lblResiduo = New Label()
        lblREsiduoDare = New Label()
        lblAccredito = New Label()
        dbPagNotaAccredito = New DataGridView()
        CentroDiCosto = New DataGridViewLinkColumn()
        IDCentroDiCosto = New DataGridViewTextBoxColumn()
        ColNC_IDPagamento = New DataGridViewTextBoxColumn()
        ColNC_IDDocumento = New DataGridViewTextBoxColumn()
        ColNC_IDModPagamento = New DataGridViewTextBoxColumn()
        ColNC_DataScadenzaRata = New DataGridViewTextBoxColumn()
        ColNC_DataPagamento = New DataGridViewTextBoxColumn()
        ColNC_ImportoRata = New DataGridViewTextBoxColumn()
        ColNC_TipoPagamento = New DataGridViewTextBoxColumn()
        ColNC_DescrizionePagamento = New DataGridViewTextBoxColumn()
        ColNC_Saldato = New DataGridViewCheckBoxColumn()
        ColNC_AccreditoIn = New DataGridViewTextBoxColumn()
        ColNC_ImportoSaldato = New DataGridViewTextBoxColumn()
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
        lblCliente = New System.Windows.Forms.Label()
        txtNumFatt = New System.Windows.Forms.TextBox()
        lblNumFatt = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Panel1 = New System.Windows.Forms.Panel()
        btnAnteprimaStampa = New System.Windows.Forms.Button()
        btnHelp = New System.Windows.Forms.Button()
        txtDgModifica = New System.Windows.Forms.TextBox()
        btnNumerazione = New System.Windows.Forms.Button()
        cmbNr2 = New System.Windows.Forms.ComboBox()
        Label78 = New System.Windows.Forms.Label()
        btnRegistra = New System.Windows.Forms.Button()
        txtTipoContatto = New System.Windows.Forms.TextBox()
        Cancel_Button = New System.Windows.Forms.Button()
        btnNuovo = New System.Windows.Forms.Button()
        Label26 = New System.Windows.Forms.Label()
        lblTipologiaNominativo = New System.Windows.Forms.Label()
        txtIDTipologiaSoggetto = New System.Windows.Forms.TextBox()
        txtIDFattura = New System.Windows.Forms.TextBox()
        Label41 = New System.Windows.Forms.Label()
        txtNumDoc = New System.Windows.Forms.TextBox()
        Label3 = New System.Windows.Forms.Label()
        Label79 = New System.Windows.Forms.Label()
        dteDataRegDoc = New System.Windows.Forms.DateTimePicker()
        dteDataFattura = New System.Windows.Forms.DateTimePicker()
        txtIDFornitore = New System.Windows.Forms.TextBox()
        TabControl1 = New System.Windows.Forms.TabControl()
        TabDettagliDocumento = New System.Windows.Forms.TabPage()
        lblNumRighe = New System.Windows.Forms.Label()
        dgDettagli = New System.Windows.Forms.DataGridView()
        IDRiga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        IDRegFattura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        col_Importo4Dec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        col_Importo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        IDCodIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        AliquotaIVA = New System.Windows.Forms.DataGridViewLinkColumn()
        Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TotImponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TotImposta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        IDTipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        colTipoConto = New System.Windows.Forms.DataGridViewLinkColumn()
        Col_CalcRitAcconto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Panel5 = New System.Windows.Forms.Panel()
        txtIDConto = New System.Windows.Forms.TextBox()
        btnApriDlgConti = New System.Windows.Forms.Button()
        btnApriElenco = New System.Windows.Forms.Button()
        txtDescrizioneConto = New System.Windows.Forms.TextBox()
        btnAggiungiAlDoc = New System.Windows.Forms.Button()
        btnDescIVA = New System.Windows.Forms.Button()
        Label9 = New System.Windows.Forms.Label()
        cmbIVA = New System.Windows.Forms.ComboBox()
        txtDescrizione = New System.Windows.Forms.TextBox()
        Label10 = New System.Windows.Forms.Label()
        lblImporto = New System.Windows.Forms.Label()
        txtImporto = New System.Windows.Forms.TextBox()
        TabScadenze = New System.Windows.Forms.TabPage()
        dgRatePagamenti = New System.Windows.Forms.DataGridView()
        dgIDPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgIDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgIDModPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgDataRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgDataPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgImportoRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgTipoPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgDescrizionePagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgAcconto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        dgSaldato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        dgEntrata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        dgUscita = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        dgTipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgDescrizioneDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgNumeroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgImportoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgIDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgIDFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgRagSociale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgDataFattura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgAccreditoInConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgTipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgBloccato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        dgImportoSaldato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgImportoResiduo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgIDBancaNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgIDBancaAzienda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgDescrBancaAzienda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgDescrbancaNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        dgNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ColDataVersAssegni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ColAssegnoIncassato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Panel6 = New System.Windows.Forms.Panel()
        txtTotImportoPagamento = New System.Windows.Forms.TextBox()
        lblNotaRate = New System.Windows.Forms.Label()
        Label76 = New System.Windows.Forms.Label()
        txtTotImportoRate = New System.Windows.Forms.TextBox()
        Label2 = New System.Windows.Forms.Label()
        txtAcconto = New System.Windows.Forms.TextBox()
        lnkCancellaDataSaldo = New System.Windows.Forms.LinkLabel()
        panInfoPagDoc = New System.Windows.Forms.Panel()
        opzDocSaldato = New System.Windows.Forms.CheckBox()
        Label62 = New System.Windows.Forms.Label()
        linkModDataSaldoDoc = New System.Windows.Forms.LinkLabel()
        Label43 = New System.Windows.Forms.Label()
        txtDataSaldoDoc = New System.Windows.Forms.MaskedTextBox()
        opzPagato = New System.Windows.Forms.CheckBox()
        Label7 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        txtSaldato = New System.Windows.Forms.TextBox()
        txtDaSaldare = New System.Windows.Forms.TextBox()
        GroupBox2 = New System.Windows.Forms.GroupBox()
        Label115 = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        btnInsModPagDaElenco = New System.Windows.Forms.Button()
        btnPagamento = New System.Windows.Forms.Button()
        cmbPagamento = New System.Windows.Forms.ComboBox()
        GroupBox3 = New System.Windows.Forms.GroupBox()
        btnAggiungiPagamento = New System.Windows.Forms.Button()
        btnEliminaPagamento = New System.Windows.Forms.Button()
        btnModificaPagamento = New System.Windows.Forms.Button()
        TabRitAcconto = New System.Windows.Forms.TabPage()
        GroupBox12 = New System.Windows.Forms.GroupBox()
        del_Libero3 = New System.Windows.Forms.LinkLabel()
        txtLibero3 = New System.Windows.Forms.TextBox()
        btnLibero3 = New System.Windows.Forms.Button()
        Label136 = New System.Windows.Forms.Label()
        del_Libero2 = New System.Windows.Forms.LinkLabel()
        txtLibero2 = New System.Windows.Forms.TextBox()
        btnLibero2 = New System.Windows.Forms.Button()
        Label135 = New System.Windows.Forms.Label()
        del_Libero1 = New System.Windows.Forms.LinkLabel()
        txtLibero1 = New System.Windows.Forms.TextBox()
        btnLibero1 = New System.Windows.Forms.Button()
        Label134 = New System.Windows.Forms.Label()
        Panel7 = New System.Windows.Forms.Panel()
        Label1 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label67 = New System.Windows.Forms.Label()
        txtPercRitAccSuImp = New System.Windows.Forms.TextBox()
        Label66 = New System.Windows.Forms.Label()
        txtPercRitAcconto = New System.Windows.Forms.TextBox()
        opzRitenutaAcconto = New System.Windows.Forms.CheckBox()
        Label5 = New System.Windows.Forms.Label()
        GroupBox1 = New System.Windows.Forms.GroupBox()
        DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TabAllegati = New System.Windows.Forms.TabPage()
        Panel8 = New System.Windows.Forms.Panel()
        btnInsAllegato = New System.Windows.Forms.Button()
        btnDelAllegato = New System.Windows.Forms.Button()
        lnk_ApriCartellaPredef = New System.Windows.Forms.LinkLabel()
        btnApriAllegato = New System.Windows.Forms.Button()
        lnk_visPathPredefinito = New System.Windows.Forms.LinkLabel()
        btnVIsPercorso = New System.Windows.Forms.Button()
        btnAcquisisci = New System.Windows.Forms.Button()
        SplitContainer2 = New System.Windows.Forms.SplitContainer()
        dgFileAllegati = New System.Windows.Forms.DataGridView()
        col_IDallegato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        col_Percorso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        col_NomeFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        col_NomeTabella = New System.Windows.Forms.DataGridViewTextBoxColumn()
        col_IDTabella = New System.Windows.Forms.DataGridViewTextBoxColumn()
        col_ExpInFattPA = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        PictureBox1 = New System.Windows.Forms.PictureBox()
        WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Panel2 = New System.Windows.Forms.Panel()
        btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        txtNomInModifica = New System.Windows.Forms.TextBox()
        txtNotaDescrizione = New System.Windows.Forms.TextBox()
        Label12 = New System.Windows.Forms.Label()
        btnFornitori = New System.Windows.Forms.Button()
        Panel3 = New System.Windows.Forms.Panel()
        btnSpostaRigaSu = New System.Windows.Forms.Button()
        btnSpostaRigaGiù = New System.Windows.Forms.Button()
        txtNettoAPagare = New System.Windows.Forms.TextBox()
        lblNettoAPagare = New System.Windows.Forms.Label()
        txtRitAccontoSuImp = New System.Windows.Forms.TextBox()
        lblRitAccontoSuImpon = New System.Windows.Forms.Label()
        txtTotIvato = New System.Windows.Forms.TextBox()
        btnElimina = New System.Windows.Forms.Button()
        opzInsPrzIvato = New System.Windows.Forms.CheckBox()
        txtTotIVA = New System.Windows.Forms.TextBox()
        Label20 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        txtTotImponibile = New System.Windows.Forms.TextBox()
        Label21 = New System.Windows.Forms.Label()
        OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        TabellaCodiciIvaBindingSource = New System.Windows.Forms.BindingSource(components)
        TabTipoContoBindingSource = New System.Windows.Forms.BindingSource(components)
        DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Panel1.SuspendLayout()
        TabControl1.SuspendLayout()
        TabDettagliDocumento.SuspendLayout()
        CType(dgDettagli, System.ComponentModel.ISupportInitialize).BeginInit()
        Panel5.SuspendLayout()
        TabScadenze.SuspendLayout()
        CType(dgRatePagamenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Panel6.SuspendLayout()
        panInfoPagDoc.SuspendLayout()
        GroupBox2.SuspendLayout()
        GroupBox3.SuspendLayout()
        TabRitAcconto.SuspendLayout()
        GroupBox12.SuspendLayout()
        Panel7.SuspendLayout()
        GroupBox1.SuspendLayout()
        TabAllegati.SuspendLayout()
        Panel8.SuspendLayout()
        CType(SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        SplitContainer2.Panel1.SuspendLayout()
        SplitContainer2.Panel2.SuspendLayout()
        SplitContainer2.SuspendLayout()
        CType(dgFileAllegati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Panel2.SuspendLayout()
        Panel3.SuspendLayout()
        CType(TabellaCodiciIvaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TabTipoContoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' lblCliente
        ' 
        lblCliente.AutoSize = True
        lblCliente.Cursor = Cursors.Hand
        lblCliente.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblCliente.ForeColor = Color.White
        lblCliente.Location = New Point(4, 4)
        lblCliente.Name = "lblCliente"
        lblCliente.Size = New Size(55, 13)
        lblCliente.TabIndex = 551
        lblCliente.Text = "Fornitore"
        lblCliente.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' txtNumFatt
        ' 
        txtNumFatt.Cursor = Cursors.IBeam
        txtNumFatt.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtNumFatt.Location = New Point(484, 19)
        txtNumFatt.Name = "txtNumFatt"
        txtNumFatt.Size = New Size(115, 22)
        txtNumFatt.TabIndex = 1
        txtNumFatt.TextAlign = HorizontalAlignment.Right
        ' 
        ' lblNumFatt
        ' 
        lblNumFatt.AutoSize = True
        lblNumFatt.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblNumFatt.ForeColor = Color.White
        lblNumFatt.Location = New Point(484, 4)
        lblNumFatt.Name = "lblNumFatt"
        lblNumFatt.Size = New Size(85, 13)
        lblNumFatt.TabIndex = 554
        lblNumFatt.Text = "Num. Fattura"
        lblNumFatt.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label8.ForeColor = Color.White
        Label8.Location = New Point(605, 4)
        Label8.Name = "Label8"
        Label8.Size = New Size(57, 13)
        Label8.TabIndex = 556
        Label8.Text = "Data Doc."
        Label8.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' Panel1
        ' 
        Panel1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Panel1.BackColor = Color.FromArgb(CByte(44), CByte(149), CByte(207))
        Panel1.BorderStyle = BorderStyle.FixedSingle
        Panel1.Controls.Add(btnAnteprimaStampa)
        Panel1.Controls.Add(btnHelp)
        Panel1.Controls.Add(txtDgModifica)
        Panel1.Controls.Add(btnNumerazione)
        Panel1.Controls.Add(cmbNr2)
        Panel1.Controls.Add(Label78)
        Panel1.Controls.Add(btnRegistra)
        Panel1.Controls.Add(txtTipoContatto)
        Panel1.Controls.Add(Cancel_Button)
        Panel1.Controls.Add(btnNuovo)
        Panel1.Controls.Add(Label26)
        Panel1.Controls.Add(lblTipologiaNominativo)
        Panel1.Controls.Add(txtIDTipologiaSoggetto)
        Panel1.Controls.Add(txtIDFattura)
        Panel1.Controls.Add(Label41)
        Panel1.Location = New Point(3, 634)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(1096, 44)
        Panel1.TabIndex = 658
        ' 
        ' btnAnteprimaStampa
        ' 
        btnAnteprimaStampa.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnAnteprimaStampa.BackColor = Color.GhostWhite
        btnAnteprimaStampa.BackgroundImageLayout = ImageLayout.Stretch
        btnAnteprimaStampa.Cursor = Cursors.Hand
        btnAnteprimaStampa.FlatStyle = FlatStyle.Flat
        btnAnteprimaStampa.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnAnteprimaStampa.ForeColor = Color.Black
        btnAnteprimaStampa.Image = My.Resources.Resources.w10_file_preview_32px
        btnAnteprimaStampa.ImageAlign = ContentAlignment.MiddleLeft
        btnAnteprimaStampa.Location = New Point(868, 2)
        btnAnteprimaStampa.Name = "btnAnteprimaStampa"
        btnAnteprimaStampa.Size = New Size(110, 38)
        btnAnteprimaStampa.TabIndex = 920
        btnAnteprimaStampa.Text = "Anteprima " & vbCrLf & "di stampa"
        btnAnteprimaStampa.TextAlign = ContentAlignment.MiddleRight
        btnAnteprimaStampa.UseVisualStyleBackColor = False
        ' 
        ' btnHelp
        ' 
        btnHelp.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnHelp.BackColor = Color.GhostWhite
        btnHelp.BackgroundImageLayout = ImageLayout.Stretch
        btnHelp.Cursor = Cursors.Hand
        btnHelp.FlatStyle = FlatStyle.Flat
        btnHelp.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnHelp.ForeColor = Color.Black
        btnHelp.Image = My.Resources.Resources.w10_user_manual_32px
        btnHelp.ImageAlign = ContentAlignment.MiddleLeft
        btnHelp.Location = New Point(7, 2)
        btnHelp.Name = "btnHelp"
        btnHelp.Size = New Size(77, 38)
        btnHelp.TabIndex = 919
        btnHelp.Text = "Help"
        btnHelp.TextAlign = ContentAlignment.MiddleRight
        btnHelp.UseVisualStyleBackColor = False
        ' 
        ' txtDgModifica
        ' 
        txtDgModifica.BackColor = SystemColors.InactiveBorder
        txtDgModifica.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtDgModifica.Location = New Point(470, 20)
        txtDgModifica.Name = "txtDgModifica"
        txtDgModifica.Size = New Size(32, 22)
        txtDgModifica.TabIndex = 737
        txtDgModifica.Visible = False
        ' 
        ' btnNumerazione
        ' 
        btnNumerazione.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnNumerazione.BackgroundImageLayout = ImageLayout.Stretch
        btnNumerazione.Cursor = Cursors.Hand
        btnNumerazione.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnNumerazione.Location = New Point(547, 18)
        btnNumerazione.Name = "btnNumerazione"
        btnNumerazione.Size = New Size(32, 24)
        btnNumerazione.TabIndex = 693
        btnNumerazione.TabStop = False
        btnNumerazione.UseVisualStyleBackColor = True
        btnNumerazione.Visible = False
        ' 
        ' btnRifFattura
        ' 
        ' 
        ' cmbNr2
        ' 
        cmbNr2.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        cmbNr2.BackColor = Color.WhiteSmoke
        cmbNr2.Cursor = Cursors.Hand
        cmbNr2.DisplayMember = "IDNumSec"
        cmbNr2.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbNr2.FormattingEnabled = True
        cmbNr2.Location = New Point(516, 18)
        cmbNr2.Name = "cmbNr2"
        cmbNr2.Size = New Size(25, 21)
        cmbNr2.TabIndex = 691
        cmbNr2.ValueMember = "IDNumSec"
        cmbNr2.Visible = False
        ' 
        ' Label78
        ' 
        Label78.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label78.AutoSize = True
        Label78.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label78.Location = New Point(490, 2)
        Label78.Name = "Label78"
        Label78.Size = New Size(75, 13)
        Label78.TabIndex = 692
        Label78.Text = "Numerazione"
        Label78.TextAlign = ContentAlignment.BottomLeft
        Label78.Visible = False
        ' 
        ' btnRegistra
        ' 
        btnRegistra.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnRegistra.BackColor = Color.GhostWhite
        btnRegistra.BackgroundImageLayout = ImageLayout.Stretch
        btnRegistra.Cursor = Cursors.Hand
        btnRegistra.FlatStyle = FlatStyle.Flat
        btnRegistra.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnRegistra.ForeColor = Color.Black
        btnRegistra.Image = My.Resources.Resources.w10_save_close_32px
        btnRegistra.ImageAlign = ContentAlignment.MiddleLeft
        btnRegistra.Location = New Point(758, 2)
        btnRegistra.Name = "btnRegistra"
        btnRegistra.Size = New Size(110, 38)
        btnRegistra.TabIndex = 918
        btnRegistra.Text = "   Registra"
        btnRegistra.TextAlign = ContentAlignment.MiddleRight
        btnRegistra.UseVisualStyleBackColor = False
        ' 
        ' txtTipoContatto
        ' 
        txtTipoContatto.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTipoContatto.Location = New Point(339, 17)
        txtTipoContatto.Name = "txtTipoContatto"
        txtTipoContatto.Size = New Size(53, 22)
        txtTipoContatto.TabIndex = 714
        txtTipoContatto.Visible = False
        ' 
        ' Cancel_Button
        ' 
        Cancel_Button.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Cancel_Button.BackColor = Color.GhostWhite
        Cancel_Button.BackgroundImageLayout = ImageLayout.Stretch
        Cancel_Button.Cursor = Cursors.Hand
        Cancel_Button.FlatStyle = FlatStyle.Flat
        Cancel_Button.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Cancel_Button.ForeColor = Color.Black
        Cancel_Button.Image = My.Resources.Resources.win10_exit_32px
        Cancel_Button.ImageAlign = ContentAlignment.MiddleLeft
        Cancel_Button.Location = New Point(978, 2)
        Cancel_Button.Name = "Cancel_Button"
        Cancel_Button.Size = New Size(110, 38)
        Cancel_Button.TabIndex = 917
        Cancel_Button.Tag = "TastoChiudi"
        Cancel_Button.Text = "Chiudi"
        Cancel_Button.TextAlign = ContentAlignment.MiddleRight
        Cancel_Button.UseVisualStyleBackColor = False
        ' 
        ' btnNuovo
        ' 
        btnNuovo.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnNuovo.BackColor = Color.GhostWhite
        btnNuovo.BackgroundImageLayout = ImageLayout.Stretch
        btnNuovo.Cursor = Cursors.Hand
        btnNuovo.FlatStyle = FlatStyle.Flat
        btnNuovo.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnNuovo.ForeColor = Color.Black
        btnNuovo.Image = My.Resources.Resources.w10_new_copy_32px
        btnNuovo.ImageAlign = ContentAlignment.MiddleLeft
        btnNuovo.Location = New Point(648, 2)
        btnNuovo.Name = "btnNuovo"
        btnNuovo.Size = New Size(110, 38)
        btnNuovo.TabIndex = 916
        btnNuovo.Tag = "TastoNuovo"
        btnNuovo.Text = "Nuovo"
        btnNuovo.TextAlign = ContentAlignment.MiddleRight
        btnNuovo.UseVisualStyleBackColor = False
        ' 
        ' Label26
        ' 
        Label26.AutoSize = True
        Label26.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label26.Location = New Point(330, 6)
        Label26.Name = "Label26"
        Label26.Size = New Size(75, 13)
        Label26.TabIndex = 715
        Label26.Text = "TipoContatto"
        Label26.Visible = False
        ' 
        ' lblTipologiaNominativo
        ' 
        lblTipologiaNominativo.AutoSize = True
        lblTipologiaNominativo.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblTipologiaNominativo.Location = New Point(409, 3)
        lblTipologiaNominativo.Name = "lblTipologiaNominativo"
        lblTipologiaNominativo.Size = New Size(66, 13)
        lblTipologiaNominativo.TabIndex = 717
        lblTipologiaNominativo.Text = "IDTipologia"
        lblTipologiaNominativo.Visible = False
        ' 
        ' txtIDTipologiaSoggetto
        ' 
        txtIDTipologiaSoggetto.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtIDTipologiaSoggetto.Location = New Point(408, 18)
        txtIDTipologiaSoggetto.Name = "txtIDTipologiaSoggetto"
        txtIDTipologiaSoggetto.Size = New Size(53, 22)
        txtIDTipologiaSoggetto.TabIndex = 716
        txtIDTipologiaSoggetto.Visible = False
        ' 
        ' txtIDFattura
        ' 
        txtIDFattura.BackColor = SystemColors.Window
        txtIDFattura.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtIDFattura.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        txtIDFattura.Location = New Point(272, 20)
        txtIDFattura.Name = "txtIDFattura"
        txtIDFattura.Size = New Size(61, 22)
        txtIDFattura.TabIndex = 666
        txtIDFattura.TextAlign = HorizontalAlignment.Center
        txtIDFattura.Visible = False
        ' 
        ' Label41
        ' 
        Label41.AutoSize = True
        Label41.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label41.Location = New Point(269, 6)
        Label41.Name = "Label41"
        Label41.Size = New Size(55, 13)
        Label41.TabIndex = 665
        Label41.Text = "IDFattura"
        Label41.Visible = False
        ' 
        ' txtNumDoc
        ' 
        txtNumDoc.BackColor = Color.WhiteSmoke
        txtNumDoc.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtNumDoc.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        txtNumDoc.Location = New Point(990, 19)
        txtNumDoc.Name = "txtNumDoc"
        txtNumDoc.ReadOnly = True
        txtNumDoc.Size = New Size(96, 22)
        txtNumDoc.TabIndex = 4
        txtNumDoc.TabStop = False
        txtNumDoc.TextAlign = HorizontalAlignment.Center
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label3.ForeColor = Color.White
        Label3.Location = New Point(990, 4)
        Label3.Name = "Label3"
        Label3.Size = New Size(73, 13)
        Label3.TabIndex = 676
        Label3.Text = "Num.Registr."
        ' 
        ' Label79
        ' 
        Label79.AutoSize = True
        Label79.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label79.ForeColor = Color.White
        Label79.Location = New Point(866, 4)
        Label79.Name = "Label79"
        Label79.Size = New Size(73, 13)
        Label79.TabIndex = 686
        Label79.Text = "Data Registr."
        Label79.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' dteDataRegDoc
        ' 
        dteDataRegDoc.Cursor = Cursors.Hand
        dteDataRegDoc.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dteDataRegDoc.Format = DateTimePickerFormat.[Short]
        dteDataRegDoc.Location = New Point(866, 19)
        dteDataRegDoc.Name = "dteDataRegDoc"
        dteDataRegDoc.Size = New Size(112, 22)
        dteDataRegDoc.TabIndex = 3
        ' 
        ' dteDataFattura
        ' 
        dteDataFattura.CalendarFont = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dteDataFattura.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dteDataFattura.Format = DateTimePickerFormat.[Short]
        dteDataFattura.Location = New Point(605, 19)
        dteDataFattura.Name = "dteDataFattura"
        dteDataFattura.Size = New Size(99, 22)
        dteDataFattura.TabIndex = 2
        ' 
        ' txtIDFornitore
        ' 
        txtIDFornitore.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtIDFornitore.Location = New Point(334, 2)
        txtIDFornitore.Name = "txtIDFornitore"
        txtIDFornitore.Size = New Size(64, 22)
        txtIDFornitore.TabIndex = 675
        txtIDFornitore.Visible = False
        ' 
        ' TabControl1
        ' 
        TabControl1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        TabControl1.Controls.Add(TabDettagliDocumento)
        TabControl1.Controls.Add(TabScadenze)
        TabControl1.Controls.Add(TabRitAcconto)
        TabControl1.Controls.Add(TabAllegati)
        TabControl1.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TabControl1.Location = New Point(3, 92)
        TabControl1.Name = "TabControl1"
        TabControl1.SelectedIndex = 0
        TabControl1.Size = New Size(1099, 480)
        TabControl1.TabIndex = 675
        ' 
        ' TabDettagliDocumento
        ' 
        TabDettagliDocumento.BackColor = Color.GhostWhite
        TabDettagliDocumento.Controls.Add(lblNumRighe)
        TabDettagliDocumento.Controls.Add(dgDettagli)
        TabDettagliDocumento.Controls.Add(Panel5)
        TabDettagliDocumento.Location = New Point(4, 22)
        TabDettagliDocumento.Name = "TabDettagliDocumento"
        TabDettagliDocumento.Padding = New Padding(3)
        TabDettagliDocumento.Size = New Size(1091, 454)
        TabDettagliDocumento.TabIndex = 0
        TabDettagliDocumento.Text = "Dettagli  Documento"
        ' 
        ' lblNumRighe
        ' 
        lblNumRighe.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        lblNumRighe.AutoSize = True
        lblNumRighe.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblNumRighe.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        lblNumRighe.Location = New Point(3, 436)
        lblNumRighe.Name = "lblNumRighe"
        lblNumRighe.Size = New Size(44, 13)
        lblNumRighe.TabIndex = 900
        lblNumRighe.Text = "N.voci: "
        ' 
        ' dgDettagli
        ' 
        dgDettagli.AllowUserToAddRows = False
        dgDettagli.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        dgDettagli.BackgroundColor = Color.WhiteSmoke
        DataGridViewCellStyle1.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = SystemColors.GradientInactiveCaption
        DataGridViewCellStyle1.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle1.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = DataGridViewTriState.[True]
        dgDettagli.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        dgDettagli.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dgDettagli.Columns.AddRange(New DataGridViewColumn() {IDRiga, IDRegFattura, col_Importo4Dec, col_Importo, IDCodIva, AliquotaIVA, Descrizione, TotImponibile, TotImposta, IDTipoConto, colTipoConto, Col_CalcRitAcconto})
        dgDettagli.Location = New Point(4, 55)
        dgDettagli.MultiSelect = False
        dgDettagli.Name = "dgDettagli"
        dgDettagli.RowHeadersWidth = 20
        dgDettagli.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle2.BackColor = Color.GhostWhite
        DataGridViewCellStyle2.Font = New Font("Segoe UI", 9.75F)
        DataGridViewCellStyle2.SelectionBackColor = Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        dgDettagli.RowsDefaultCellStyle = DataGridViewCellStyle2
        dgDettagli.Size = New Size(1083, 375)
        dgDettagli.TabIndex = 0
        ' 
        ' IDRiga
        ' 
        IDRiga.HeaderText = "IDRiga"
        IDRiga.Name = "IDRiga"
        IDRiga.Visible = False
        ' 
        ' IDRegFattura
        ' 
        IDRegFattura.HeaderText = "IDRegFattura"
        IDRegFattura.Name = "IDRegFattura"
        IDRegFattura.Visible = False
        ' 
        ' col_Importo4Dec
        ' 
        DataGridViewCellStyle3.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0,00"
        col_Importo4Dec.DefaultCellStyle = DataGridViewCellStyle3
        col_Importo4Dec.HeaderText = "Importo(nascosto)"
        col_Importo4Dec.Name = "col_Importo4Dec"
        col_Importo4Dec.ReadOnly = True
        col_Importo4Dec.Visible = False
        ' 
        ' col_Importo
        ' 
        DataGridViewCellStyle4.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        col_Importo.DefaultCellStyle = DataGridViewCellStyle4
        col_Importo.HeaderText = "Importo iva escl"
        col_Importo.Name = "col_Importo"
        col_Importo.Width = 110
        ' 
        ' IDCodIva
        ' 
        IDCodIva.HeaderText = "IDCodIva"
        IDCodIva.Name = "IDCodIva"
        IDCodIva.ReadOnly = True
        IDCodIva.Visible = False
        ' 
        ' AliquotaIVA
        ' 
        AliquotaIVA.HeaderText = "Aliq. IVA*"
        AliquotaIVA.MinimumWidth = 100
        AliquotaIVA.Name = "AliquotaIVA"
        AliquotaIVA.Resizable = DataGridViewTriState.[True]
        AliquotaIVA.SortMode = DataGridViewColumnSortMode.Automatic
        AliquotaIVA.Text = "Aliq. IVA"
        AliquotaIVA.ToolTipText = "Aliq. IVA"
        ' 
        ' Descrizione
        ' 
        Descrizione.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Descrizione.HeaderText = "Descrizione"
        Descrizione.Name = "Descrizione"
        ' 
        ' TotImponibile
        ' 
        DataGridViewCellStyle5.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0,00"
        TotImponibile.DefaultCellStyle = DataGridViewCellStyle5
        TotImponibile.HeaderText = "Tot.Imponibile"
        TotImponibile.Name = "TotImponibile"
        TotImponibile.ReadOnly = True
        ' 
        ' TotImposta
        ' 
        DataGridViewCellStyle6.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.NullValue = "0"
        TotImposta.DefaultCellStyle = DataGridViewCellStyle6
        TotImposta.HeaderText = "Tot. Imposta"
        TotImposta.Name = "TotImposta"
        TotImposta.ReadOnly = True
        ' 
        ' IDTipoConto
        ' 
        DataGridViewCellStyle7.NullValue = "0"
        IDTipoConto.DefaultCellStyle = DataGridViewCellStyle7
        IDTipoConto.HeaderText = "IDTipoConto"
        IDTipoConto.Name = "IDTipoConto"
        IDTipoConto.Resizable = DataGridViewTriState.[True]
        IDTipoConto.Visible = False
        ' 
        ' colTipoConto
        ' 
        colTipoConto.HeaderText = "Tipo Conto*"
        colTipoConto.MinimumWidth = 100
        colTipoConto.Name = "colTipoConto"
        colTipoConto.Text = "Tipo Conto"
        colTipoConto.ToolTipText = "Tipo Conto"
        ' 
        ' Col_CalcRitAcconto
        ' 
        Col_CalcRitAcconto.HeaderText = "Rit.Acconto"
        Col_CalcRitAcconto.Name = "Col_CalcRitAcconto"
        Col_CalcRitAcconto.ReadOnly = True
        Col_CalcRitAcconto.Visible = False
        Col_CalcRitAcconto.Width = 80
        ' 
        ' col_IDDocIncluso
        ' 
        DataGridViewCellStyle8.NullValue = "0"
        ' 
        ' col_IDTipoDocIncluso
        ' 
        DataGridViewCellStyle9.NullValue = "0"
        ' 
        ' colStornaInFattura
        ' 
        DataGridViewCellStyle10.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        DataGridViewCellStyle10.ForeColor = Color.Black
        DataGridViewCellStyle10.SelectionForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        ' 
        ' colRifFattura
        ' 
        ' 
        ' Panel5
        ' 
        Panel5.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Panel5.BackColor = SystemColors.ControlLight
        Panel5.BackgroundImageLayout = ImageLayout.Stretch
        Panel5.BorderStyle = BorderStyle.FixedSingle
        Panel5.Controls.Add(txtIDConto)
        Panel5.Controls.Add(btnApriDlgConti)
        Panel5.Controls.Add(btnApriElenco)
        Panel5.Controls.Add(txtDescrizioneConto)
        Panel5.Controls.Add(btnAggiungiAlDoc)
        Panel5.Controls.Add(btnDescIVA)
        Panel5.Controls.Add(Label9)
        Panel5.Controls.Add(cmbIVA)
        Panel5.Controls.Add(txtDescrizione)
        Panel5.Controls.Add(Label10)
        Panel5.Controls.Add(lblImporto)
        Panel5.Controls.Add(txtImporto)
        Panel5.Location = New Point(0, 2)
        Panel5.Name = "Panel5"
        Panel5.Size = New Size(1088, 50)
        Panel5.TabIndex = 673
        ' 
        ' txtIDConto
        ' 
        txtIDConto.Location = New Point(487, -5)
        txtIDConto.Name = "txtIDConto"
        txtIDConto.Size = New Size(35, 22)
        txtIDConto.TabIndex = 927
        txtIDConto.Visible = False
        ' 
        ' btnApriDlgConti
        ' 
        btnApriDlgConti.BackgroundImageLayout = ImageLayout.Center
        btnApriDlgConti.Cursor = Cursors.Hand
        btnApriDlgConti.FlatStyle = FlatStyle.Popup
        btnApriDlgConti.Font = New Font("Segoe UI", 8.25F)
        btnApriDlgConti.Location = New Point(561, 17)
        btnApriDlgConti.Name = "btnApriDlgConti"
        btnApriDlgConti.Size = New Size(19, 22)
        btnApriDlgConti.TabIndex = 926
        btnApriDlgConti.Text = "v"
        btnApriDlgConti.UseVisualStyleBackColor = True
        ' 
        ' btnApriElenco
        ' 
        btnApriElenco.BackColor = Color.GhostWhite
        btnApriElenco.BackgroundImageLayout = ImageLayout.Stretch
        btnApriElenco.Cursor = Cursors.Hand
        btnApriElenco.FlatStyle = FlatStyle.Flat
        btnApriElenco.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnApriElenco.Image = My.Resources.Resources.w10_search_25px
        btnApriElenco.Location = New Point(583, 13)
        btnApriElenco.Name = "btnApriElenco"
        btnApriElenco.Size = New Size(32, 30)
        btnApriElenco.TabIndex = 925
        btnApriElenco.TabStop = False
        btnApriElenco.UseVisualStyleBackColor = False
        ' 
        ' txtDescrizioneConto
        ' 
        txtDescrizioneConto.BackColor = Color.White
        txtDescrizioneConto.Location = New Point(300, 17)
        txtDescrizioneConto.Name = "txtDescrizioneConto"
        txtDescrizioneConto.ReadOnly = True
        txtDescrizioneConto.Size = New Size(280, 22)
        txtDescrizioneConto.TabIndex = 923
        ' 
        ' Label11
        ' 
        ' 
        ' btnAggiungiAlDoc
        ' 
        btnAggiungiAlDoc.BackColor = Color.GhostWhite
        btnAggiungiAlDoc.BackgroundImageLayout = ImageLayout.Stretch
        btnAggiungiAlDoc.Cursor = Cursors.Hand
        btnAggiungiAlDoc.FlatStyle = FlatStyle.Flat
        btnAggiungiAlDoc.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnAggiungiAlDoc.ForeColor = Color.Black
        btnAggiungiAlDoc.Image = My.Resources.Resources.w10_add_receipt_25px
        btnAggiungiAlDoc.ImageAlign = ContentAlignment.MiddleLeft
        btnAggiungiAlDoc.Location = New Point(982, 7)
        btnAggiungiAlDoc.Name = "btnAggiungiAlDoc"
        btnAggiungiAlDoc.Size = New Size(100, 36)
        btnAggiungiAlDoc.TabIndex = 11
        btnAggiungiAlDoc.Text = "Aggiungi" & vbCrLf & "al doc."
        btnAggiungiAlDoc.TextAlign = ContentAlignment.MiddleRight
        btnAggiungiAlDoc.UseVisualStyleBackColor = False
        ' 
        ' btnDescIVA
        ' 
        btnDescIVA.BackColor = Color.GhostWhite
        btnDescIVA.BackgroundImageLayout = ImageLayout.Stretch
        btnDescIVA.Cursor = Cursors.Hand
        btnDescIVA.FlatStyle = FlatStyle.Flat
        btnDescIVA.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnDescIVA.Image = My.Resources.Resources.w10_search_25px
        btnDescIVA.Location = New Point(264, 13)
        btnDescIVA.Name = "btnDescIVA"
        btnDescIVA.Size = New Size(30, 30)
        btnDescIVA.TabIndex = 676
        btnDescIVA.TabStop = False
        btnDescIVA.UseVisualStyleBackColor = False
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label9.ForeColor = Color.Black
        Label9.Location = New Point(107, 2)
        Label9.Name = "Label9"
        Label9.Size = New Size(47, 13)
        Label9.TabIndex = 675
        Label9.Text = "Aliq. Iva"
        ' 
        ' cmbIVA
        ' 
        cmbIVA.AutoCompleteMode = AutoCompleteMode.Append
        cmbIVA.AutoCompleteSource = AutoCompleteSource.ListItems
        cmbIVA.DisplayMember = "AliquotaIva"
        cmbIVA.DropDownStyle = ComboBoxStyle.DropDownList
        cmbIVA.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbIVA.FormattingEnabled = True
        cmbIVA.Location = New Point(108, 16)
        cmbIVA.Name = "cmbIVA"
        cmbIVA.Size = New Size(154, 21)
        cmbIVA.TabIndex = 1
        cmbIVA.ValueMember = "IDCodiceIva"
        ' 
        ' txtDescrizione
        ' 
        txtDescrizione.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtDescrizione.Location = New Point(621, 16)
        txtDescrizione.Name = "txtDescrizione"
        txtDescrizione.Size = New Size(360, 22)
        txtDescrizione.TabIndex = 3
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label10.ForeColor = Color.Black
        Label10.Location = New Point(621, 2)
        Label10.Name = "Label10"
        Label10.Size = New Size(66, 13)
        Label10.TabIndex = 458
        Label10.Text = "Descrizione"
        ' 
        ' lblImporto
        ' 
        lblImporto.AutoSize = True
        lblImporto.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblImporto.ForeColor = Color.Black
        lblImporto.Location = New Point(12, 3)
        lblImporto.Name = "lblImporto"
        lblImporto.Size = New Size(87, 13)
        lblImporto.TabIndex = 465
        lblImporto.Text = "Importo iva escl"
        ' 
        ' txtImporto
        ' 
        txtImporto.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtImporto.Location = New Point(8, 17)
        txtImporto.Name = "txtImporto"
        txtImporto.Size = New Size(94, 22)
        txtImporto.TabIndex = 0
        txtImporto.TextAlign = HorizontalAlignment.Right
        ' 
        ' TabScadenze
        ' 
        TabScadenze.BackColor = Color.GhostWhite
        TabScadenze.Controls.Add(dgRatePagamenti)
        TabScadenze.Controls.Add(Panel6)
        TabScadenze.Controls.Add(GroupBox2)
        TabScadenze.Controls.Add(GroupBox3)
        TabScadenze.Location = New Point(4, 22)
        TabScadenze.Name = "TabScadenze"
        TabScadenze.Padding = New Padding(3)
        TabScadenze.Size = New Size(1091, 454)
        TabScadenze.TabIndex = 1
        TabScadenze.Text = "Scadenze Pagamenti"
        ' 
        ' dgRatePagamenti
        ' 
        dgRatePagamenti.AllowUserToAddRows = False
        dgRatePagamenti.AllowUserToDeleteRows = False
        dgRatePagamenti.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        dgRatePagamenti.BackgroundColor = Color.WhiteSmoke
        dgRatePagamenti.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dgRatePagamenti.Columns.AddRange(New DataGridViewColumn() {dgIDPagamento, dgIDDocumento, dgIDModPagamento, dgDataRata, dgDataPagamento, dgImportoRata, dgTipoPagamento, dgDescrizionePagamento, dgAcconto, dgSaldato, dgEntrata, dgUscita, dgTipoDocumento, dgDescrizioneDoc, dgNumeroDocumento, dgImportoDocumento, dgIDAnagrafica, dgIDFornitore, dgRagSociale, dgDataFattura, dgAccreditoInConto, dgTipoConto, dgBloccato, dgImportoSaldato, dgImportoResiduo, dgIDBancaNominativo, dgIDBancaAzienda, dgDescrBancaAzienda, dgDescrbancaNominativo, dgNote, ColDataVersAssegni, ColAssegnoIncassato})
        dgRatePagamenti.GridColor = Color.LightSteelBlue
        dgRatePagamenti.Location = New Point(6, 78)
        dgRatePagamenti.MultiSelect = False
        dgRatePagamenti.Name = "dgRatePagamenti"
        dgRatePagamenti.RowHeadersVisible = False
        dgRatePagamenti.RowHeadersWidth = 4
        DataGridViewCellStyle11.BackColor = Color.WhiteSmoke
        DataGridViewCellStyle11.SelectionBackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        DataGridViewCellStyle11.SelectionForeColor = Color.Blue
        dgRatePagamenti.RowsDefaultCellStyle = DataGridViewCellStyle11
        dgRatePagamenti.RowTemplate.DefaultCellStyle.BackColor = Color.WhiteSmoke
        dgRatePagamenti.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        dgRatePagamenti.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Blue
        dgRatePagamenti.RowTemplate.Height = 20
        dgRatePagamenti.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dgRatePagamenti.Size = New Size(1079, 302)
        dgRatePagamenti.TabIndex = 482
        ' 
        ' dgIDPagamento
        ' 
        dgIDPagamento.HeaderText = "IDPagamento"
        dgIDPagamento.Name = "dgIDPagamento"
        dgIDPagamento.Visible = False
        ' 
        ' dgIDDocumento
        ' 
        dgIDDocumento.HeaderText = "IDFattura"
        dgIDDocumento.Name = "dgIDDocumento"
        dgIDDocumento.Visible = False
        ' 
        ' dgIDModPagamento
        ' 
        dgIDModPagamento.HeaderText = "IDModPagamento"
        dgIDModPagamento.Name = "dgIDModPagamento"
        dgIDModPagamento.Visible = False
        ' 
        ' dgDataRata
        ' 
        DataGridViewCellStyle12.Format = "d"
        DataGridViewCellStyle12.NullValue = Nothing
        dgDataRata.DefaultCellStyle = DataGridViewCellStyle12
        dgDataRata.HeaderText = "Data Scad. Rata"
        dgDataRata.Name = "dgDataRata"
        dgDataRata.ReadOnly = True
        dgDataRata.Width = 110
        ' 
        ' dgDataPagamento
        ' 
        DataGridViewCellStyle13.Format = "d"
        DataGridViewCellStyle13.NullValue = Nothing
        dgDataPagamento.DefaultCellStyle = DataGridViewCellStyle13
        dgDataPagamento.HeaderText = "Data Pagamento"
        dgDataPagamento.Name = "dgDataPagamento"
        dgDataPagamento.ReadOnly = True
        dgDataPagamento.Width = 140
        ' 
        ' dgImportoRata
        ' 
        DataGridViewCellStyle14.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = "0"
        dgImportoRata.DefaultCellStyle = DataGridViewCellStyle14
        dgImportoRata.HeaderText = "Importo Rata"
        dgImportoRata.Name = "dgImportoRata"
        dgImportoRata.ReadOnly = True
        dgImportoRata.Width = 110
        ' 
        ' dgTipoPagamento
        ' 
        dgTipoPagamento.HeaderText = "Tipo Pagamento"
        dgTipoPagamento.Name = "dgTipoPagamento"
        dgTipoPagamento.ReadOnly = True
        ' 
        ' dgDescrizionePagamento
        ' 
        dgDescrizionePagamento.HeaderText = "Descrizione Pagamento"
        dgDescrizionePagamento.Name = "dgDescrizionePagamento"
        dgDescrizionePagamento.ReadOnly = True
        dgDescrizionePagamento.Visible = False
        dgDescrizionePagamento.Width = 150
        ' 
        ' dgAcconto
        ' 
        dgAcconto.HeaderText = "Acconto"
        dgAcconto.Name = "dgAcconto"
        dgAcconto.ReadOnly = True
        dgAcconto.Resizable = DataGridViewTriState.[False]
        dgAcconto.Visible = False
        dgAcconto.Width = 60
        ' 
        ' dgSaldato
        ' 
        dgSaldato.FalseValue = "False"
        dgSaldato.HeaderText = "Saldato"
        dgSaldato.Name = "dgSaldato"
        dgSaldato.ReadOnly = True
        dgSaldato.Resizable = DataGridViewTriState.[False]
        dgSaldato.TrueValue = "True"
        dgSaldato.Width = 60
        ' 
        ' dgEntrata
        ' 
        dgEntrata.HeaderText = "Entrata"
        dgEntrata.Name = "dgEntrata"
        dgEntrata.ReadOnly = True
        dgEntrata.Resizable = DataGridViewTriState.[False]
        dgEntrata.Width = 60
        ' 
        ' dgUscita
        ' 
        dgUscita.HeaderText = "Uscita"
        dgUscita.Name = "dgUscita"
        dgUscita.ReadOnly = True
        dgUscita.Resizable = DataGridViewTriState.[False]
        dgUscita.Width = 60
        ' 
        ' dgTipoDocumento
        ' 
        dgTipoDocumento.HeaderText = "TipoDocumento"
        dgTipoDocumento.Name = "dgTipoDocumento"
        dgTipoDocumento.Visible = False
        ' 
        ' dgDescrizioneDoc
        ' 
        dgDescrizioneDoc.HeaderText = "DescrizioneDoc"
        dgDescrizioneDoc.Name = "dgDescrizioneDoc"
        dgDescrizioneDoc.Visible = False
        dgDescrizioneDoc.Width = 150
        ' 
        ' dgNumeroDocumento
        ' 
        dgNumeroDocumento.HeaderText = "NumeroDocumento"
        dgNumeroDocumento.Name = "dgNumeroDocumento"
        dgNumeroDocumento.Visible = False
        ' 
        ' dgImportoDocumento
        ' 
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        dgImportoDocumento.DefaultCellStyle = DataGridViewCellStyle15
        dgImportoDocumento.HeaderText = "ImportoDocumento"
        dgImportoDocumento.Name = "dgImportoDocumento"
        dgImportoDocumento.Visible = False
        ' 
        ' dgIDAnagrafica
        ' 
        dgIDAnagrafica.HeaderText = "IDAnagrafica"
        dgIDAnagrafica.Name = "dgIDAnagrafica"
        dgIDAnagrafica.Visible = False
        ' 
        ' dgIDFornitore
        ' 
        dgIDFornitore.HeaderText = "IDFornitore"
        dgIDFornitore.Name = "dgIDFornitore"
        dgIDFornitore.Visible = False
        ' 
        ' dgRagSociale
        ' 
        dgRagSociale.HeaderText = "RagSociale"
        dgRagSociale.Name = "dgRagSociale"
        dgRagSociale.Visible = False
        ' 
        ' dgDataFattura
        ' 
        dgDataFattura.HeaderText = "DataFattura"
        dgDataFattura.Name = "dgDataFattura"
        dgDataFattura.Visible = False
        ' 
        ' dgAccreditoInConto
        ' 
        dgAccreditoInConto.DataPropertyName = "AccreditoIn"
        dgAccreditoInConto.HeaderText = "Accredito In Conto"
        dgAccreditoInConto.Name = "dgAccreditoInConto"
        dgAccreditoInConto.ReadOnly = True
        dgAccreditoInConto.Resizable = DataGridViewTriState.[True]
        dgAccreditoInConto.Width = 120
        ' 
        ' dgTipoConto
        ' 
        DataGridViewCellStyle16.NullValue = "0"
        dgTipoConto.DefaultCellStyle = DataGridViewCellStyle16
        dgTipoConto.HeaderText = "TipoConto"
        dgTipoConto.Name = "dgTipoConto"
        dgTipoConto.Visible = False
        ' 
        ' dgBloccato
        ' 
        dgBloccato.HeaderText = "Bloccato"
        dgBloccato.Name = "dgBloccato"
        dgBloccato.Visible = False
        ' 
        ' dgImportoSaldato
        ' 
        DataGridViewCellStyle17.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = "0"
        dgImportoSaldato.DefaultCellStyle = DataGridViewCellStyle17
        dgImportoSaldato.HeaderText = "Importo Saldato"
        dgImportoSaldato.Name = "dgImportoSaldato"
        dgImportoSaldato.Visible = False
        dgImportoSaldato.Width = 110
        ' 
        ' dgImportoResiduo
        ' 
        DataGridViewCellStyle18.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = "0"
        dgImportoResiduo.DefaultCellStyle = DataGridViewCellStyle18
        dgImportoResiduo.HeaderText = "Imp. Rata Residuo"
        dgImportoResiduo.Name = "dgImportoResiduo"
        dgImportoResiduo.Visible = False
        ' 
        ' dgIDBancaNominativo
        ' 
        dgIDBancaNominativo.HeaderText = "IDBancaNominativo"
        dgIDBancaNominativo.Name = "dgIDBancaNominativo"
        dgIDBancaNominativo.Visible = False
        ' 
        ' dgIDBancaAzienda
        ' 
        dgIDBancaAzienda.HeaderText = "IDBancaAzienda"
        dgIDBancaAzienda.Name = "dgIDBancaAzienda"
        dgIDBancaAzienda.Visible = False
        ' 
        ' dgDescrBancaAzienda
        ' 
        dgDescrBancaAzienda.HeaderText = "Dati Banca Azienda Ns."
        dgDescrBancaAzienda.Name = "dgDescrBancaAzienda"
        dgDescrBancaAzienda.Width = 200
        ' 
        ' dgDescrbancaNominativo
        ' 
        dgDescrbancaNominativo.HeaderText = "Dati Banca Fornitore"
        dgDescrbancaNominativo.Name = "dgDescrbancaNominativo"
        dgDescrbancaNominativo.Width = 200
        ' 
        ' dgNote
        ' 
        dgNote.HeaderText = "Note"
        dgNote.Name = "dgNote"
        dgNote.Width = 300
        ' 
        ' ColDataVersAssegni
        ' 
        ColDataVersAssegni.HeaderText = "Data versamento assegni"
        ColDataVersAssegni.Name = "ColDataVersAssegni"
        ' 
        ' ColAssegnoIncassato
        ' 
        ColAssegnoIncassato.HeaderText = "Assegno Incassato"
        ColAssegnoIncassato.Name = "ColAssegnoIncassato"
        ' 
        ' Panel6
        ' 
        Panel6.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Panel6.BackColor = SystemColors.ControlLight
        Panel6.BorderStyle = BorderStyle.FixedSingle
        Panel6.Controls.Add(txtTotImportoPagamento)
        Panel6.Controls.Add(lblNotaRate)
        Panel6.Controls.Add(Label76)
        Panel6.Controls.Add(txtTotImportoRate)
        Panel6.Controls.Add(Label2)
        Panel6.Controls.Add(txtAcconto)
        Panel6.Controls.Add(lnkCancellaDataSaldo)
        Panel6.Controls.Add(panInfoPagDoc)
        Panel6.Controls.Add(linkModDataSaldoDoc)
        Panel6.Controls.Add(Label43)
        Panel6.Controls.Add(txtDataSaldoDoc)
        Panel6.Controls.Add(opzPagato)
        Panel6.Controls.Add(Label7)
        Panel6.Controls.Add(Label4)
        Panel6.Controls.Add(txtSaldato)
        Panel6.Controls.Add(txtDaSaldare)
        Panel6.Location = New Point(5, 386)
        Panel6.Name = "Panel6"
        Panel6.Size = New Size(1080, 61)
        Panel6.TabIndex = 496
        ' 
        ' btnRicalcolaScadenza
        ' 
        ' 
        ' txtTotImportoPagamento
        ' 
        txtTotImportoPagamento.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        txtTotImportoPagamento.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        txtTotImportoPagamento.ForeColor = Color.Blue
        txtTotImportoPagamento.Location = New Point(278, 33)
        txtTotImportoPagamento.Name = "txtTotImportoPagamento"
        txtTotImportoPagamento.Size = New Size(55, 24)
        txtTotImportoPagamento.TabIndex = 916
        txtTotImportoPagamento.Visible = False
        ' 
        ' lblNotaRate
        ' 
        lblNotaRate.AutoSize = True
        lblNotaRate.Font = New Font("Segoe UI Semibold", 9.75F, FontStyle.Bold)
        lblNotaRate.ForeColor = Color.Blue
        lblNotaRate.Location = New Point(6, 3)
        lblNotaRate.Name = "lblNotaRate"
        lblNotaRate.Size = New Size(275, 17)
        lblNotaRate.TabIndex = 915
        lblNotaRate.Text = "Tot. rate è maggiore del Tot. del documento"
        ' 
        ' Label76
        ' 
        Label76.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label76.AutoSize = True
        Label76.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label76.Location = New Point(510, 3)
        Label76.Name = "Label76"
        Label76.Size = New Size(74, 13)
        Label76.TabIndex = 914
        Label76.Text = "Importo Rate"
        ' 
        ' txtTotImportoRate
        ' 
        txtTotImportoRate.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        txtTotImportoRate.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTotImportoRate.ForeColor = Color.Blue
        txtTotImportoRate.Location = New Point(513, 20)
        txtTotImportoRate.Name = "txtTotImportoRate"
        txtTotImportoRate.ReadOnly = True
        txtTotImportoRate.Size = New Size(99, 22)
        txtTotImportoRate.TabIndex = 913
        txtTotImportoRate.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label2
        ' 
        Label2.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label2.AutoSize = True
        Label2.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label2.Location = New Point(413, 3)
        Label2.Name = "Label2"
        Label2.Size = New Size(70, 13)
        Label2.TabIndex = 912
        Label2.Text = "Tot. Acconto"
        ' 
        ' txtAcconto
        ' 
        txtAcconto.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        txtAcconto.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtAcconto.ForeColor = Color.Blue
        txtAcconto.Location = New Point(410, 20)
        txtAcconto.Name = "txtAcconto"
        txtAcconto.ReadOnly = True
        txtAcconto.Size = New Size(99, 22)
        txtAcconto.TabIndex = 911
        txtAcconto.TextAlign = HorizontalAlignment.Right
        ' 
        ' lnkCancellaDataSaldo
        ' 
        lnkCancellaDataSaldo.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        lnkCancellaDataSaldo.AutoSize = True
        lnkCancellaDataSaldo.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lnkCancellaDataSaldo.Location = New Point(877, 43)
        lnkCancellaDataSaldo.Name = "lnkCancellaDataSaldo"
        lnkCancellaDataSaldo.Size = New Size(50, 13)
        lnkCancellaDataSaldo.TabIndex = 688
        lnkCancellaDataSaldo.TabStop = True
        lnkCancellaDataSaldo.Text = "Cancella"
        ' 
        ' panInfoPagDoc
        ' 
        panInfoPagDoc.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        panInfoPagDoc.BackColor = Color.LightSalmon
        panInfoPagDoc.BorderStyle = BorderStyle.FixedSingle
        panInfoPagDoc.Controls.Add(opzDocSaldato)
        panInfoPagDoc.Controls.Add(Label62)
        panInfoPagDoc.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        panInfoPagDoc.Location = New Point(931, 7)
        panInfoPagDoc.Name = "panInfoPagDoc"
        panInfoPagDoc.Size = New Size(144, 45)
        panInfoPagDoc.TabIndex = 684
        ' 
        ' opzDocSaldato
        ' 
        opzDocSaldato.AutoSize = True
        opzDocSaldato.Cursor = Cursors.Hand
        opzDocSaldato.Enabled = False
        opzDocSaldato.Location = New Point(37, 23)
        opzDocSaldato.Name = "opzDocSaldato"
        opzDocSaldato.Size = New Size(65, 17)
        opzDocSaldato.TabIndex = 639
        opzDocSaldato.TabStop = False
        opzDocSaldato.Text = "Saldato"
        opzDocSaldato.UseVisualStyleBackColor = True
        ' 
        ' Label62
        ' 
        Label62.AutoSize = True
        Label62.Font = New Font("Calibri", 9.75F, FontStyle.Bold)
        Label62.Location = New Point(9, 5)
        Label62.Name = "Label62"
        Label62.Size = New Size(127, 15)
        Label62.TabIndex = 627
        Label62.Text = "Stato Pagamento Doc."
        ' 
        ' linkModDataSaldoDoc
        ' 
        linkModDataSaldoDoc.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        linkModDataSaldoDoc.AutoSize = True
        linkModDataSaldoDoc.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        linkModDataSaldoDoc.Location = New Point(822, 43)
        linkModDataSaldoDoc.Name = "linkModDataSaldoDoc"
        linkModDataSaldoDoc.Size = New Size(55, 13)
        linkModDataSaldoDoc.TabIndex = 687
        linkModDataSaldoDoc.TabStop = True
        linkModDataSaldoDoc.Text = "Aggiorna"
        ' 
        ' Label43
        ' 
        Label43.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label43.AutoSize = True
        Label43.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label43.Location = New Point(825, 3)
        Label43.Name = "Label43"
        Label43.Size = New Size(89, 13)
        Label43.TabIndex = 686
        Label43.Text = "Data Saldo Doc."
        ' 
        ' txtDataSaldoDoc
        ' 
        txtDataSaldoDoc.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        txtDataSaldoDoc.BackColor = SystemColors.Control
        txtDataSaldoDoc.Enabled = False
        txtDataSaldoDoc.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtDataSaldoDoc.Location = New Point(822, 20)
        txtDataSaldoDoc.Mask = "00/00/0000"
        txtDataSaldoDoc.Name = "txtDataSaldoDoc"
        txtDataSaldoDoc.Size = New Size(99, 22)
        txtDataSaldoDoc.TabIndex = 685
        txtDataSaldoDoc.ValidatingType = GetType(Date)
        ' 
        ' opzPagato
        ' 
        opzPagato.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        opzPagato.AutoSize = True
        opzPagato.Cursor = Cursors.Hand
        opzPagato.Enabled = False
        opzPagato.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        opzPagato.Location = New Point(3, 39)
        opzPagato.Name = "opzPagato"
        opzPagato.Size = New Size(62, 17)
        opzPagato.TabIndex = 679
        opzPagato.Text = "Pagato"
        opzPagato.UseVisualStyleBackColor = True
        opzPagato.Visible = False
        ' 
        ' Label7
        ' 
        Label7.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label7.AutoSize = True
        Label7.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label7.Location = New Point(717, 3)
        Label7.Name = "Label7"
        Label7.Size = New Size(62, 13)
        Label7.TabIndex = 586
        Label7.Text = "Da Saldare"
        ' 
        ' Label4
        ' 
        Label4.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label4.AutoSize = True
        Label4.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label4.Location = New Point(620, 3)
        Label4.Name = "Label4"
        Label4.Size = New Size(46, 13)
        Label4.TabIndex = 585
        Label4.Text = "Saldato"
        ' 
        ' txtSaldato
        ' 
        txtSaldato.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        txtSaldato.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtSaldato.ForeColor = Color.Green
        txtSaldato.Location = New Point(616, 20)
        txtSaldato.Name = "txtSaldato"
        txtSaldato.ReadOnly = True
        txtSaldato.Size = New Size(99, 22)
        txtSaldato.TabIndex = 452
        txtSaldato.TextAlign = HorizontalAlignment.Right
        ' 
        ' txtDaSaldare
        ' 
        txtDaSaldare.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        txtDaSaldare.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtDaSaldare.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        txtDaSaldare.Location = New Point(719, 20)
        txtDaSaldare.Name = "txtDaSaldare"
        txtDaSaldare.ReadOnly = True
        txtDaSaldare.Size = New Size(99, 22)
        txtDaSaldare.TabIndex = 454
        txtDaSaldare.TextAlign = HorizontalAlignment.Right
        ' 
        ' GroupBox2
        ' 
        GroupBox2.BackColor = SystemColors.ControlLight
        GroupBox2.Controls.Add(Label115)
        GroupBox2.Controls.Add(Label33)
        GroupBox2.Controls.Add(btnInsModPagDaElenco)
        GroupBox2.Controls.Add(btnPagamento)
        GroupBox2.Controls.Add(cmbPagamento)
        GroupBox2.Location = New Point(6, 2)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New Size(435, 70)
        GroupBox2.TabIndex = 494
        GroupBox2.TabStop = False
        ' 
        ' Label115
        ' 
        Label115.AutoSize = True
        Label115.Font = New Font("Segoe UI", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label115.Location = New Point(382, 4)
        Label115.Name = "Label115"
        Label115.Size = New Size(48, 13)
        Label115.TabIndex = 700
        Label115.Text = "Inserisci"
        Label115.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' Label33
        ' 
        Label33.AutoSize = True
        Label33.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label33.Location = New Point(6, 9)
        Label33.Name = "Label33"
        Label33.Size = New Size(191, 13)
        Label33.TabIndex = 589
        Label33.Text = "Seleziona la Modalità di Pagamento"
        Label33.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' btnInsModPagDaElenco
        ' 
        btnInsModPagDaElenco.BackColor = Color.GhostWhite
        btnInsModPagDaElenco.BackgroundImageLayout = ImageLayout.Center
        btnInsModPagDaElenco.Cursor = Cursors.Hand
        btnInsModPagDaElenco.FlatStyle = FlatStyle.Flat
        btnInsModPagDaElenco.Image = My.Resources.Resources.w10_insert_32px
        btnInsModPagDaElenco.Location = New Point(385, 21)
        btnInsModPagDaElenco.Name = "btnInsModPagDaElenco"
        btnInsModPagDaElenco.Size = New Size(43, 31)
        btnInsModPagDaElenco.TabIndex = 699
        btnInsModPagDaElenco.UseVisualStyleBackColor = False
        ' 
        ' btnPagamento
        ' 
        btnPagamento.BackColor = Color.GhostWhite
        btnPagamento.BackgroundImageLayout = ImageLayout.Stretch
        btnPagamento.Cursor = Cursors.Hand
        btnPagamento.FlatStyle = FlatStyle.Flat
        btnPagamento.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnPagamento.ForeColor = Color.Black
        btnPagamento.Image = My.Resources.Resources.w10_search_25px
        btnPagamento.Location = New Point(350, 23)
        btnPagamento.Name = "btnPagamento"
        btnPagamento.Size = New Size(30, 30)
        btnPagamento.TabIndex = 439
        btnPagamento.UseVisualStyleBackColor = False
        ' 
        ' cmbPagamento
        ' 
        cmbPagamento.BackColor = Color.Lavender
        cmbPagamento.Cursor = Cursors.Hand
        cmbPagamento.DisplayMember = "descrizione"
        cmbPagamento.DropDownStyle = ComboBoxStyle.DropDownList
        cmbPagamento.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbPagamento.FormattingEnabled = True
        cmbPagamento.Location = New Point(9, 27)
        cmbPagamento.Name = "cmbPagamento"
        cmbPagamento.Size = New Size(340, 21)
        cmbPagamento.TabIndex = 425
        cmbPagamento.ValueMember = "IDModPagamento"
        ' 
        ' GroupBox3
        ' 
        GroupBox3.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        GroupBox3.BackColor = SystemColors.ControlLight
        GroupBox3.Controls.Add(btnAggiungiPagamento)
        GroupBox3.Controls.Add(btnEliminaPagamento)
        GroupBox3.Controls.Add(btnModificaPagamento)
        GroupBox3.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        GroupBox3.Location = New Point(447, 2)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New Size(638, 70)
        GroupBox3.TabIndex = 493
        GroupBox3.TabStop = False
        GroupBox3.Text = "Inserimento Libero Scadenze e Pagamenti"
        ' 
        ' btnAggiungiPagamento
        ' 
        btnAggiungiPagamento.BackColor = Color.GhostWhite
        btnAggiungiPagamento.BackgroundImageLayout = ImageLayout.Stretch
        btnAggiungiPagamento.Cursor = Cursors.Hand
        btnAggiungiPagamento.FlatStyle = FlatStyle.Flat
        btnAggiungiPagamento.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnAggiungiPagamento.ForeColor = Color.Black
        btnAggiungiPagamento.Image = My.Resources.Resources.w10_time_limit_32px
        btnAggiungiPagamento.ImageAlign = ContentAlignment.MiddleLeft
        btnAggiungiPagamento.Location = New Point(33, 21)
        btnAggiungiPagamento.Name = "btnAggiungiPagamento"
        btnAggiungiPagamento.Size = New Size(120, 40)
        btnAggiungiPagamento.TabIndex = 511
        btnAggiungiPagamento.Text = "Aggiungi Scadenza"
        btnAggiungiPagamento.TextAlign = ContentAlignment.MiddleRight
        btnAggiungiPagamento.UseVisualStyleBackColor = False
        ' 
        ' btnEliminaPagamento
        ' 
        btnEliminaPagamento.BackColor = Color.GhostWhite
        btnEliminaPagamento.BackgroundImageLayout = ImageLayout.Stretch
        btnEliminaPagamento.Cursor = Cursors.Hand
        btnEliminaPagamento.FlatStyle = FlatStyle.Flat
        btnEliminaPagamento.Font = New Font("Microsoft Sans Serif", 9F)
        btnEliminaPagamento.ForeColor = Color.Black
        btnEliminaPagamento.Image = My.Resources.Resources.w10_cancel_32px
        btnEliminaPagamento.ImageAlign = ContentAlignment.MiddleLeft
        btnEliminaPagamento.Location = New Point(279, 21)
        btnEliminaPagamento.Name = "btnEliminaPagamento"
        btnEliminaPagamento.Size = New Size(120, 40)
        btnEliminaPagamento.TabIndex = 513
        btnEliminaPagamento.Text = "Elimina"
        btnEliminaPagamento.TextAlign = ContentAlignment.MiddleRight
        btnEliminaPagamento.UseVisualStyleBackColor = False
        ' 
        ' btnModificaPagamento
        ' 
        btnModificaPagamento.BackColor = Color.GhostWhite
        btnModificaPagamento.BackgroundImageLayout = ImageLayout.Stretch
        btnModificaPagamento.Cursor = Cursors.Hand
        btnModificaPagamento.FlatStyle = FlatStyle.Flat
        btnModificaPagamento.Font = New Font("Microsoft Sans Serif", 9F)
        btnModificaPagamento.ForeColor = Color.Black
        btnModificaPagamento.Image = My.Resources.Resources.w10_edit_property_32px
        btnModificaPagamento.ImageAlign = ContentAlignment.MiddleLeft
        btnModificaPagamento.Location = New Point(156, 21)
        btnModificaPagamento.Name = "btnModificaPagamento"
        btnModificaPagamento.Size = New Size(120, 40)
        btnModificaPagamento.TabIndex = 512
        btnModificaPagamento.Text = "Modifica"
        btnModificaPagamento.TextAlign = ContentAlignment.MiddleRight
        btnModificaPagamento.UseVisualStyleBackColor = False
        ' 
        ' TabRitAcconto
        ' 
        TabRitAcconto.BackColor = Color.GhostWhite
        TabRitAcconto.Controls.Add(GroupBox12)
        TabRitAcconto.Location = New Point(4, 22)
        TabRitAcconto.Name = "TabRitAcconto"
        TabRitAcconto.Padding = New Padding(3)
        TabRitAcconto.Size = New Size(1091, 454)
        TabRitAcconto.TabIndex = 2
        TabRitAcconto.Text = "Rit. Acconto e Voci Libere"
        ' 
        ' GroupBox12
        ' 
        GroupBox12.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        GroupBox12.BackColor = SystemColors.ControlLight
        GroupBox12.Controls.Add(del_Libero3)
        GroupBox12.Controls.Add(txtLibero3)
        GroupBox12.Controls.Add(btnLibero3)
        GroupBox12.Controls.Add(Label136)
        GroupBox12.Controls.Add(del_Libero2)
        GroupBox12.Controls.Add(txtLibero2)
        GroupBox12.Controls.Add(btnLibero2)
        GroupBox12.Controls.Add(Label135)
        GroupBox12.Controls.Add(del_Libero1)
        GroupBox12.Controls.Add(txtLibero1)
        GroupBox12.Controls.Add(btnLibero1)
        GroupBox12.Controls.Add(Label134)
        GroupBox12.Controls.Add(Panel7)
        GroupBox12.Location = New Point(7, 11)
        GroupBox12.Name = "GroupBox12"
        GroupBox12.Size = New Size(1076, 431)
        GroupBox12.TabIndex = 508
        GroupBox12.TabStop = False
        ' 
        ' del_Libero3
        ' 
        del_Libero3.AutoSize = True
        del_Libero3.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        del_Libero3.Location = New Point(784, 218)
        del_Libero3.Name = "del_Libero3"
        del_Libero3.Size = New Size(50, 13)
        del_Libero3.TabIndex = 802
        del_Libero3.TabStop = True
        del_Libero3.Text = "Cancella"
        ' 
        ' txtLibero3
        ' 
        txtLibero3.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtLibero3.Location = New Point(6, 235)
        txtLibero3.Name = "txtLibero3"
        txtLibero3.Size = New Size(824, 22)
        txtLibero3.TabIndex = 799
        ' 
        ' btnLibero3
        ' 
        btnLibero3.BackColor = Color.GhostWhite
        btnLibero3.BackgroundImageLayout = ImageLayout.Stretch
        btnLibero3.Cursor = Cursors.Hand
        btnLibero3.FlatStyle = FlatStyle.Flat
        btnLibero3.Location = New Point(834, 228)
        btnLibero3.Name = "btnLibero3"
        btnLibero3.Size = New Size(30, 30)
        btnLibero3.TabIndex = 801
        btnLibero3.TabStop = False
        btnLibero3.UseVisualStyleBackColor = False
        ' 
        ' Label136
        ' 
        Label136.AutoSize = True
        Label136.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label136.Location = New Point(8, 219)
        Label136.Name = "Label136"
        Label136.Size = New Size(87, 13)
        Label136.TabIndex = 800
        Label136.Text = "Campo LIbero 3"
        Label136.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' del_Libero2
        ' 
        del_Libero2.AutoSize = True
        del_Libero2.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        del_Libero2.Location = New Point(782, 164)
        del_Libero2.Name = "del_Libero2"
        del_Libero2.Size = New Size(50, 13)
        del_Libero2.TabIndex = 798
        del_Libero2.TabStop = True
        del_Libero2.Text = "Cancella"
        ' 
        ' txtLibero2
        ' 
        txtLibero2.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtLibero2.Location = New Point(6, 180)
        txtLibero2.Name = "txtLibero2"
        txtLibero2.Size = New Size(824, 22)
        txtLibero2.TabIndex = 795
        ' 
        ' btnLibero2
        ' 
        btnLibero2.BackColor = Color.GhostWhite
        btnLibero2.BackgroundImageLayout = ImageLayout.Stretch
        btnLibero2.Cursor = Cursors.Hand
        btnLibero2.FlatStyle = FlatStyle.Flat
        btnLibero2.Location = New Point(834, 174)
        btnLibero2.Name = "btnLibero2"
        btnLibero2.Size = New Size(30, 30)
        btnLibero2.TabIndex = 797
        btnLibero2.TabStop = False
        btnLibero2.UseVisualStyleBackColor = False
        ' 
        ' Label135
        ' 
        Label135.AutoSize = True
        Label135.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label135.Location = New Point(6, 165)
        Label135.Name = "Label135"
        Label135.Size = New Size(87, 13)
        Label135.TabIndex = 796
        Label135.Text = "Campo LIbero 2"
        Label135.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' del_Libero1
        ' 
        del_Libero1.AutoSize = True
        del_Libero1.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        del_Libero1.Location = New Point(784, 109)
        del_Libero1.Name = "del_Libero1"
        del_Libero1.Size = New Size(50, 13)
        del_Libero1.TabIndex = 794
        del_Libero1.TabStop = True
        del_Libero1.Text = "Cancella"
        ' 
        ' txtLibero1
        ' 
        txtLibero1.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtLibero1.Location = New Point(6, 125)
        txtLibero1.Name = "txtLibero1"
        txtLibero1.Size = New Size(824, 22)
        txtLibero1.TabIndex = 791
        ' 
        ' btnLibero1
        ' 
        btnLibero1.BackColor = Color.GhostWhite
        btnLibero1.BackgroundImageLayout = ImageLayout.Stretch
        btnLibero1.Cursor = Cursors.Hand
        btnLibero1.FlatStyle = FlatStyle.Flat
        btnLibero1.Location = New Point(834, 117)
        btnLibero1.Name = "btnLibero1"
        btnLibero1.Size = New Size(30, 30)
        btnLibero1.TabIndex = 793
        btnLibero1.TabStop = False
        btnLibero1.UseVisualStyleBackColor = False
        ' 
        ' Label134
        ' 
        Label134.AutoSize = True
        Label134.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label134.Location = New Point(8, 108)
        Label134.Name = "Label134"
        Label134.Size = New Size(87, 13)
        Label134.TabIndex = 792
        Label134.Text = "Campo LIbero 1"
        Label134.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' Panel7
        ' 
        Panel7.Controls.Add(Label1)
        Panel7.Controls.Add(Label13)
        Panel7.Controls.Add(Label67)
        Panel7.Controls.Add(txtPercRitAccSuImp)
        Panel7.Controls.Add(Label66)
        Panel7.Controls.Add(txtPercRitAcconto)
        Panel7.Controls.Add(opzRitenutaAcconto)
        Panel7.Location = New Point(6, 10)
        Panel7.Name = "Panel7"
        Panel7.Size = New Size(549, 59)
        Panel7.TabIndex = 499
        ' 
        ' Label1
        ' 
        Label1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label1.AutoSize = True
        Label1.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label1.Location = New Point(210, 36)
        Label1.Name = "Label1"
        Label1.Size = New Size(22, 13)
        Label1.TabIndex = 506
        Label1.Text = "sul"
        Label1.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' Label13
        ' 
        Label13.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label13.AutoSize = True
        Label13.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label13.Location = New Point(22, 36)
        Label13.Name = "Label13"
        Label13.Size = New Size(85, 13)
        Label13.TabIndex = 505
        Label13.Text = "Rit.Acconto del"
        Label13.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' Label67
        ' 
        Label67.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label67.AutoSize = True
        Label67.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label67.Location = New Point(305, 36)
        Label67.Name = "Label67"
        Label67.Size = New Size(74, 13)
        Label67.TabIndex = 504
        Label67.Text = "% imponibile"
        Label67.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' txtPercRitAccSuImp
        ' 
        txtPercRitAccSuImp.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        txtPercRitAccSuImp.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtPercRitAccSuImp.Location = New Point(234, 31)
        txtPercRitAccSuImp.Name = "txtPercRitAccSuImp"
        txtPercRitAccSuImp.Size = New Size(68, 22)
        txtPercRitAccSuImp.TabIndex = 502
        txtPercRitAccSuImp.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label66
        ' 
        Label66.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label66.AutoSize = True
        Label66.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label66.Location = New Point(177, 36)
        Label66.Name = "Label66"
        Label66.Size = New Size(16, 13)
        Label66.TabIndex = 503
        Label66.Text = "%"
        Label66.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' txtPercRitAcconto
        ' 
        txtPercRitAcconto.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        txtPercRitAcconto.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtPercRitAcconto.Location = New Point(109, 31)
        txtPercRitAcconto.Name = "txtPercRitAcconto"
        txtPercRitAcconto.Size = New Size(68, 22)
        txtPercRitAcconto.TabIndex = 501
        txtPercRitAcconto.TextAlign = HorizontalAlignment.Right
        ' 
        ' opzRitenutaAcconto
        ' 
        opzRitenutaAcconto.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        opzRitenutaAcconto.AutoSize = True
        opzRitenutaAcconto.Cursor = Cursors.Hand
        opzRitenutaAcconto.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        opzRitenutaAcconto.Location = New Point(3, 3)
        opzRitenutaAcconto.Name = "opzRitenutaAcconto"
        opzRitenutaAcconto.Size = New Size(286, 17)
        opzRitenutaAcconto.TabIndex = 14
        opzRitenutaAcconto.Text = "Ritenuta d'acconto (da attivare nelle singole righe)"
        opzRitenutaAcconto.UseVisualStyleBackColor = True
        ' 
        ' TabDocINclusi
        ' 
        ' 
        ' GroupBox5
        ' 
        ' 
        ' btnEscludiSelezionato
        ' 
        ' 
        ' ToolStrip1
        ' 
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.BackColor = Color.Transparent
        Label5.Font = New Font("Segoe UI Semibold", 9.75F, FontStyle.Bold)
        Label5.Location = New Point(13, 4)
        Label5.Name = "Label5"
        Label5.Size = New Size(117, 17)
        Label5.TabIndex = 514
        Label5.Text = "Elenco Documenti"
        Label5.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        GroupBox1.BackColor = SystemColors.ControlLight
        GroupBox1.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        GroupBox1.Location = New Point(9, 24)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(1073, 351)
        GroupBox1.TabIndex = 511
        GroupBox1.TabStop = False
        ' 
        ' dgDocInclusi
        ' 
        DataGridViewCellStyle19.BackColor = Color.WhiteSmoke
        DataGridViewCellStyle19.SelectionBackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        DataGridViewCellStyle19.SelectionForeColor = Color.Blue
        ' 
        ' IDRifDoc
        ' 
        ' 
        ' IDDocIncl
        ' 
        ' 
        ' IDTipoDocIncl
        ' 
        ' 
        ' RagioneSociale
        ' 
        ' 
        ' DescrizioneDocumento
        ' 
        ' 
        ' NumDocIncluso
        ' 
        ' 
        ' DataDocIncluso
        ' 
        ' 
        ' IDClienteDoc
        ' 
        ' 
        ' IDFornitoreInc
        ' 
        ' 
        ' IDDoc
        ' 
        ' 
        ' IDTipoDoc
        ' 
        ' 
        ' DataGridViewTextBoxColumn1
        ' 
        DataGridViewCellStyle20.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = "0"
        DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle20
        DataGridViewTextBoxColumn1.HeaderText = "Importo Ivato"
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.ReadOnly = True
        DataGridViewTextBoxColumn1.Visible = False
        ' 
        ' Elimina
        ' 
        ' 
        ' TabAllegati
        ' 
        TabAllegati.BackColor = Color.GhostWhite
        TabAllegati.Controls.Add(Panel8)
        TabAllegati.Location = New Point(4, 22)
        TabAllegati.Name = "TabAllegati"
        TabAllegati.Padding = New Padding(3)
        TabAllegati.Size = New Size(1091, 454)
        TabAllegati.TabIndex = 4
        TabAllegati.Text = "Allegati"
        ' 
        ' Panel8
        ' 
        Panel8.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Panel8.BackColor = SystemColors.ControlLight
        Panel8.Controls.Add(btnInsAllegato)
        Panel8.Controls.Add(btnDelAllegato)
        Panel8.Controls.Add(lnk_ApriCartellaPredef)
        Panel8.Controls.Add(btnApriAllegato)
        Panel8.Controls.Add(lnk_visPathPredefinito)
        Panel8.Controls.Add(btnVIsPercorso)
        Panel8.Controls.Add(btnAcquisisci)
        Panel8.Location = New Point(6, 403)
        Panel8.Name = "Panel8"
        Panel8.Size = New Size(1077, 47)
        Panel8.TabIndex = 745
        ' 
        ' btnInsAllegato
        ' 
        btnInsAllegato.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnInsAllegato.BackColor = Color.GhostWhite
        btnInsAllegato.BackgroundImageLayout = ImageLayout.Stretch
        btnInsAllegato.Cursor = Cursors.Hand
        btnInsAllegato.FlatStyle = FlatStyle.Flat
        btnInsAllegato.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnInsAllegato.ForeColor = Color.Black
        btnInsAllegato.Image = My.Resources.Resources.w10import_32px
        btnInsAllegato.ImageAlign = ContentAlignment.MiddleLeft
        btnInsAllegato.Location = New Point(10, 5)
        btnInsAllegato.Name = "btnInsAllegato"
        btnInsAllegato.Size = New Size(110, 36)
        btnInsAllegato.TabIndex = 24
        btnInsAllegato.Text = "     Importa"
        btnInsAllegato.TextAlign = ContentAlignment.MiddleRight
        btnInsAllegato.UseVisualStyleBackColor = False
        ' 
        ' btnDelAllegato
        ' 
        btnDelAllegato.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnDelAllegato.BackColor = Color.GhostWhite
        btnDelAllegato.BackgroundImageLayout = ImageLayout.Stretch
        btnDelAllegato.Cursor = Cursors.Hand
        btnDelAllegato.FlatStyle = FlatStyle.Flat
        btnDelAllegato.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnDelAllegato.ForeColor = Color.Black
        btnDelAllegato.Image = My.Resources.Resources.w10_cancel_32px
        btnDelAllegato.ImageAlign = ContentAlignment.MiddleLeft
        btnDelAllegato.Location = New Point(133, 5)
        btnDelAllegato.Name = "btnDelAllegato"
        btnDelAllegato.Size = New Size(110, 36)
        btnDelAllegato.TabIndex = 25
        btnDelAllegato.Text = "    Elimina"
        btnDelAllegato.TextAlign = ContentAlignment.MiddleRight
        btnDelAllegato.UseVisualStyleBackColor = False
        ' 
        ' lnk_ApriCartellaPredef
        ' 
        lnk_ApriCartellaPredef.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        lnk_ApriCartellaPredef.AutoSize = True
        lnk_ApriCartellaPredef.Cursor = Cursors.Hand
        lnk_ApriCartellaPredef.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lnk_ApriCartellaPredef.Location = New Point(934, 15)
        lnk_ApriCartellaPredef.Name = "lnk_ApriCartellaPredef"
        lnk_ApriCartellaPredef.Size = New Size(80, 17)
        lnk_ApriCartellaPredef.TabIndex = 743
        lnk_ApriCartellaPredef.TabStop = True
        lnk_ApriCartellaPredef.Text = "Apri Cartella"
        ' 
        ' btnApriAllegato
        ' 
        btnApriAllegato.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnApriAllegato.BackColor = Color.GhostWhite
        btnApriAllegato.BackgroundImageLayout = ImageLayout.Stretch
        btnApriAllegato.Cursor = Cursors.Hand
        btnApriAllegato.FlatStyle = FlatStyle.Flat
        btnApriAllegato.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnApriAllegato.ForeColor = Color.Black
        btnApriAllegato.Image = My.Resources.Resources.w10_viewallegato321
        btnApriAllegato.ImageAlign = ContentAlignment.MiddleLeft
        btnApriAllegato.Location = New Point(256, 5)
        btnApriAllegato.Name = "btnApriAllegato"
        btnApriAllegato.Size = New Size(110, 36)
        btnApriAllegato.TabIndex = 26
        btnApriAllegato.Text = "Visualizza"
        btnApriAllegato.TextAlign = ContentAlignment.MiddleRight
        btnApriAllegato.UseVisualStyleBackColor = False
        ' 
        ' lnk_visPathPredefinito
        ' 
        lnk_visPathPredefinito.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        lnk_visPathPredefinito.AutoSize = True
        lnk_visPathPredefinito.Cursor = Cursors.Hand
        lnk_visPathPredefinito.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lnk_visPathPredefinito.Location = New Point(725, 15)
        lnk_visPathPredefinito.Name = "lnk_visPathPredefinito"
        lnk_visPathPredefinito.Size = New Size(194, 17)
        lnk_visPathPredefinito.TabIndex = 742
        lnk_visPathPredefinito.TabStop = True
        lnk_visPathPredefinito.Text = "Visualizza \ Modifica percorso..."
        ' 
        ' btnVIsPercorso
        ' 
        btnVIsPercorso.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnVIsPercorso.BackColor = Color.GhostWhite
        btnVIsPercorso.BackgroundImageLayout = ImageLayout.Stretch
        btnVIsPercorso.Cursor = Cursors.Hand
        btnVIsPercorso.FlatStyle = FlatStyle.Flat
        btnVIsPercorso.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnVIsPercorso.ForeColor = Color.Black
        btnVIsPercorso.Image = My.Resources.Resources.w10_opened_folder_32px
        btnVIsPercorso.ImageAlign = ContentAlignment.MiddleLeft
        btnVIsPercorso.Location = New Point(379, 5)
        btnVIsPercorso.Name = "btnVIsPercorso"
        btnVIsPercorso.Size = New Size(110, 36)
        btnVIsPercorso.TabIndex = 27
        btnVIsPercorso.Text = "Cartella File"
        btnVIsPercorso.TextAlign = ContentAlignment.MiddleRight
        btnVIsPercorso.UseVisualStyleBackColor = False
        ' 
        ' btnAcquisisci
        ' 
        btnAcquisisci.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnAcquisisci.BackColor = Color.GhostWhite
        btnAcquisisci.BackgroundImageLayout = ImageLayout.Stretch
        btnAcquisisci.Cursor = Cursors.Hand
        btnAcquisisci.FlatStyle = FlatStyle.Flat
        btnAcquisisci.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnAcquisisci.ForeColor = Color.Black
        btnAcquisisci.Image = My.Resources.Resources.w10_scanner_32px
        btnAcquisisci.ImageAlign = ContentAlignment.MiddleLeft
        btnAcquisisci.Location = New Point(502, 5)
        btnAcquisisci.Name = "btnAcquisisci"
        btnAcquisisci.Size = New Size(110, 36)
        btnAcquisisci.TabIndex = 706
        btnAcquisisci.Text = "Acquisisci"
        btnAcquisisci.TextAlign = ContentAlignment.MiddleRight
        btnAcquisisci.UseVisualStyleBackColor = False
        ' 
        ' GroupBox4
        ' 
        TabAllegati.Controls.Add(SplitContainer2)
        ' 
        ' SplitContainer2
        ' 
        SplitContainer2.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        SplitContainer2.BorderStyle = BorderStyle.Fixed3D
        SplitContainer2.Location = New Point(6, 11)
        SplitContainer2.Name = "SplitContainer2"
        ' 
        ' SplitContainer2.Panel1
        ' 
        SplitContainer2.Panel1.Controls.Add(dgFileAllegati)
        ' 
        ' SplitContainer2.Panel2
        ' 
        SplitContainer2.Panel2.Controls.Add(PictureBox1)
        SplitContainer2.Panel2.Controls.Add(WebBrowser1)
        SplitContainer2.Size = New Size(1062, 370)
        SplitContainer2.SplitterDistance = 694
        SplitContainer2.TabIndex = 736
        ' 
        ' dgFileAllegati
        ' 
        dgFileAllegati.AllowUserToAddRows = False
        dgFileAllegati.AllowUserToDeleteRows = False
        dgFileAllegati.BackgroundColor = Color.WhiteSmoke
        dgFileAllegati.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dgFileAllegati.Columns.AddRange(New DataGridViewColumn() {col_IDallegato, col_Percorso, col_NomeFile, col_NomeTabella, col_IDTabella, col_ExpInFattPA})
        dgFileAllegati.Cursor = Cursors.Hand
        dgFileAllegati.Dock = DockStyle.Fill
        dgFileAllegati.Location = New Point(0, 0)
        dgFileAllegati.Name = "dgFileAllegati"
        dgFileAllegati.ReadOnly = True
        DataGridViewCellStyle21.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = SystemColors.Control
        DataGridViewCellStyle21.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle21.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = Color.Yellow
        DataGridViewCellStyle21.SelectionForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        DataGridViewCellStyle21.WrapMode = DataGridViewTriState.[True]
        dgFileAllegati.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        dgFileAllegati.RowHeadersVisible = False
        dgFileAllegati.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Yellow
        dgFileAllegati.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        dgFileAllegati.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dgFileAllegati.Size = New Size(690, 366)
        dgFileAllegati.TabIndex = 1
        ' 
        ' col_IDallegato
        ' 
        col_IDallegato.HeaderText = "ID"
        col_IDallegato.Name = "col_IDallegato"
        col_IDallegato.ReadOnly = True
        col_IDallegato.Visible = False
        col_IDallegato.Width = 50
        ' 
        ' col_Percorso
        ' 
        col_Percorso.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        col_Percorso.HeaderText = "Percorso Cartella del File"
        col_Percorso.Name = "col_Percorso"
        col_Percorso.ReadOnly = True
        ' 
        ' col_NomeFile
        ' 
        col_NomeFile.HeaderText = "Nome File"
        col_NomeFile.Name = "col_NomeFile"
        col_NomeFile.ReadOnly = True
        col_NomeFile.Width = 170
        ' 
        ' col_NomeTabella
        ' 
        col_NomeTabella.HeaderText = "Tabella"
        col_NomeTabella.Name = "col_NomeTabella"
        col_NomeTabella.ReadOnly = True
        col_NomeTabella.Visible = False
        ' 
        ' col_IDTabella
        ' 
        DataGridViewCellStyle22.NullValue = "0"
        col_IDTabella.DefaultCellStyle = DataGridViewCellStyle22
        col_IDTabella.HeaderText = "IDTabella"
        col_IDTabella.Name = "col_IDTabella"
        col_IDTabella.ReadOnly = True
        col_IDTabella.Visible = False
        ' 
        ' col_ExpInFattPA
        ' 
        col_ExpInFattPA.HeaderText = "Esporta In Fattura Elettronica"
        col_ExpInFattPA.MinimumWidth = 70
        col_ExpInFattPA.Name = "col_ExpInFattPA"
        col_ExpInFattPA.ReadOnly = True
        col_ExpInFattPA.Resizable = DataGridViewTriState.[True]
        col_ExpInFattPA.SortMode = DataGridViewColumnSortMode.Automatic
        col_ExpInFattPA.Visible = False
        col_ExpInFattPA.Width = 75
        ' 
        ' PictureBox1
        ' 
        PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        PictureBox1.Dock = DockStyle.Fill
        PictureBox1.Location = New Point(0, 0)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(360, 366)
        PictureBox1.TabIndex = 2
        PictureBox1.TabStop = False
        PictureBox1.Visible = False
        ' 
        ' WebBrowser1
        ' 
        WebBrowser1.Dock = DockStyle.Fill
        WebBrowser1.Location = New Point(0, 0)
        WebBrowser1.MinimumSize = New Size(20, 20)
        WebBrowser1.Name = "WebBrowser1"
        WebBrowser1.Size = New Size(360, 366)
        WebBrowser1.TabIndex = 1
        ' 
        ' Panel2
        ' 
        Panel2.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Panel2.BackColor = Color.FromArgb(CByte(44), CByte(149), CByte(207))
        Panel2.BorderStyle = BorderStyle.FixedSingle
        Panel2.Controls.Add(btnApriDlgAnagrafica)
        Panel2.Controls.Add(txtNomInModifica)
        Panel2.Controls.Add(txtNotaDescrizione)
        Panel2.Controls.Add(Label12)
        Panel2.Controls.Add(txtIDFornitore)
        Panel2.Controls.Add(txtNumDoc)
        Panel2.Controls.Add(Label3)
        Panel2.Controls.Add(btnFornitori)
        Panel2.Controls.Add(lblCliente)
        Panel2.Controls.Add(lblNumFatt)
        Panel2.Controls.Add(txtNumFatt)
        Panel2.Controls.Add(Label8)
        Panel2.Controls.Add(Label79)
        Panel2.Controls.Add(dteDataFattura)
        Panel2.Controls.Add(dteDataRegDoc)
        Panel2.Location = New Point(4, 0)
        Panel2.Name = "Panel2"
        Panel2.Size = New Size(1096, 88)
        Panel2.TabIndex = 676
        ' 
        ' btnApriDlgAnagrafica
        ' 
        btnApriDlgAnagrafica.BackColor = Color.GhostWhite
        btnApriDlgAnagrafica.BackgroundImageLayout = ImageLayout.Center
        btnApriDlgAnagrafica.Cursor = Cursors.Hand
        btnApriDlgAnagrafica.FlatStyle = FlatStyle.Popup
        btnApriDlgAnagrafica.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnApriDlgAnagrafica.Location = New Point(415, 19)
        btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        btnApriDlgAnagrafica.Size = New Size(19, 22)
        btnApriDlgAnagrafica.TabIndex = 719
        btnApriDlgAnagrafica.Text = "v"
        btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        ' 
        ' txtNomInModifica
        ' 
        txtNomInModifica.BackColor = SystemColors.InactiveBorder
        txtNomInModifica.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtNomInModifica.Location = New Point(4, 19)
        txtNomInModifica.Name = "txtNomInModifica"
        txtNomInModifica.ReadOnly = True
        txtNomInModifica.Size = New Size(430, 22)
        txtNomInModifica.TabIndex = 0
        ' 
        ' txtNotaDescrizione
        ' 
        txtNotaDescrizione.Cursor = Cursors.IBeam
        txtNotaDescrizione.Font = New Font("Microsoft Sans Serif", 10F)
        txtNotaDescrizione.Location = New Point(4, 61)
        txtNotaDescrizione.Name = "txtNotaDescrizione"
        txtNotaDescrizione.Size = New Size(1084, 23)
        txtNotaDescrizione.TabIndex = 5
        ' 
        ' Label12
        ' 
        Label12.AutoSize = True
        Label12.Cursor = Cursors.Hand
        Label12.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label12.ForeColor = Color.White
        Label12.Location = New Point(6, 46)
        Label12.Name = "Label12"
        Label12.Size = New Size(32, 13)
        Label12.TabIndex = 687
        Label12.Text = "Nota"
        Label12.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' btnFornitori
        ' 
        btnFornitori.BackColor = Color.GhostWhite
        btnFornitori.BackgroundImageLayout = ImageLayout.Stretch
        btnFornitori.Cursor = Cursors.Hand
        btnFornitori.FlatStyle = FlatStyle.Flat
        btnFornitori.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnFornitori.ForeColor = Color.Black
        btnFornitori.Image = My.Resources.Resources.w10_search_25px
        btnFornitori.Location = New Point(436, 15)
        btnFornitori.Name = "btnFornitori"
        btnFornitori.Size = New Size(32, 30)
        btnFornitori.TabIndex = 674
        btnFornitori.TabStop = False
        btnFornitori.UseVisualStyleBackColor = False
        ' 
        ' Panel3
        ' 
        Panel3.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Panel3.BackColor = SystemColors.ControlLight
        Panel3.BorderStyle = BorderStyle.FixedSingle
        Panel3.Controls.Add(btnSpostaRigaSu)
        Panel3.Controls.Add(btnSpostaRigaGiù)
        Panel3.Controls.Add(txtNettoAPagare)
        Panel3.Controls.Add(lblNettoAPagare)
        Panel3.Controls.Add(txtRitAccontoSuImp)
        Panel3.Controls.Add(lblRitAccontoSuImpon)
        Panel3.Controls.Add(txtTotIvato)
        Panel3.Controls.Add(btnElimina)
        Panel3.Controls.Add(opzInsPrzIvato)
        Panel3.Controls.Add(txtTotIVA)
        Panel3.Controls.Add(Label20)
        Panel3.Controls.Add(Label6)
        Panel3.Controls.Add(txtTotImponibile)
        Panel3.Controls.Add(Label21)
        Panel3.Location = New Point(3, 571)
        Panel3.Name = "Panel3"
        Panel3.Size = New Size(1096, 60)
        Panel3.TabIndex = 694
        ' 
        ' btnSpostaRigaSu
        ' 
        btnSpostaRigaSu.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnSpostaRigaSu.BackColor = Color.GhostWhite
        btnSpostaRigaSu.Cursor = Cursors.Hand
        btnSpostaRigaSu.FlatStyle = FlatStyle.Flat
        btnSpostaRigaSu.Font = New Font("Segoe UI", 8.25F, FontStyle.Bold Or FontStyle.Italic)
        btnSpostaRigaSu.ForeColor = Color.Black
        btnSpostaRigaSu.Image = My.Resources.Resources.w10_scroll_up_20px
        btnSpostaRigaSu.ImageAlign = ContentAlignment.MiddleLeft
        btnSpostaRigaSu.Location = New Point(3, 0)
        btnSpostaRigaSu.Name = "btnSpostaRigaSu"
        btnSpostaRigaSu.Size = New Size(87, 23)
        btnSpostaRigaSu.TabIndex = 914
        btnSpostaRigaSu.Text = "Riga Su"
        btnSpostaRigaSu.TextAlign = ContentAlignment.MiddleRight
        btnSpostaRigaSu.UseVisualStyleBackColor = False
        ' 
        ' btnSpostaRigaGiù
        ' 
        btnSpostaRigaGiù.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnSpostaRigaGiù.BackColor = Color.GhostWhite
        btnSpostaRigaGiù.Cursor = Cursors.Hand
        btnSpostaRigaGiù.FlatStyle = FlatStyle.Flat
        btnSpostaRigaGiù.Font = New Font("Segoe UI", 8.25F, FontStyle.Bold Or FontStyle.Italic)
        btnSpostaRigaGiù.ForeColor = Color.Black
        btnSpostaRigaGiù.Image = My.Resources.Resources.w10_scroll_down_20px
        btnSpostaRigaGiù.ImageAlign = ContentAlignment.MiddleLeft
        btnSpostaRigaGiù.Location = New Point(90, 0)
        btnSpostaRigaGiù.Name = "btnSpostaRigaGiù"
        btnSpostaRigaGiù.Size = New Size(87, 23)
        btnSpostaRigaGiù.TabIndex = 915
        btnSpostaRigaGiù.Text = "Riga Giu"
        btnSpostaRigaGiù.TextAlign = ContentAlignment.MiddleRight
        btnSpostaRigaGiù.UseVisualStyleBackColor = False
        ' 
        ' txtNettoAPagare
        ' 
        txtNettoAPagare.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        txtNettoAPagare.BackColor = SystemColors.Window
        txtNettoAPagare.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtNettoAPagare.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        txtNettoAPagare.Location = New Point(979, 29)
        txtNettoAPagare.Name = "txtNettoAPagare"
        txtNettoAPagare.ReadOnly = True
        txtNettoAPagare.Size = New Size(98, 25)
        txtNettoAPagare.TabIndex = 708
        txtNettoAPagare.TabStop = False
        txtNettoAPagare.Text = "0,00"
        txtNettoAPagare.TextAlign = HorizontalAlignment.Right
        ' 
        ' lblNettoAPagare
        ' 
        lblNettoAPagare.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        lblNettoAPagare.AutoSize = True
        lblNettoAPagare.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblNettoAPagare.Location = New Point(975, 13)
        lblNettoAPagare.Name = "lblNettoAPagare"
        lblNettoAPagare.Size = New Size(78, 13)
        lblNettoAPagare.TabIndex = 709
        lblNettoAPagare.Text = "Totale Dovuto"
        lblNettoAPagare.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' txtRitAccontoSuImp
        ' 
        txtRitAccontoSuImp.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        txtRitAccontoSuImp.BackColor = SystemColors.Window
        txtRitAccontoSuImp.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtRitAccontoSuImp.Location = New Point(875, 29)
        txtRitAccontoSuImp.Name = "txtRitAccontoSuImp"
        txtRitAccontoSuImp.ReadOnly = True
        txtRitAccontoSuImp.Size = New Size(98, 25)
        txtRitAccontoSuImp.TabIndex = 706
        txtRitAccontoSuImp.TabStop = False
        txtRitAccontoSuImp.Text = "0,00"
        txtRitAccontoSuImp.TextAlign = HorizontalAlignment.Right
        ' 
        ' lblRitAccontoSuImpon
        ' 
        lblRitAccontoSuImpon.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        lblRitAccontoSuImpon.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblRitAccontoSuImpon.Location = New Point(859, 2)
        lblRitAccontoSuImpon.Name = "lblRitAccontoSuImpon"
        lblRitAccontoSuImpon.Size = New Size(120, 27)
        lblRitAccontoSuImpon.TabIndex = 707
        lblRitAccontoSuImpon.Text = "Rit.Acconto (%) " & vbCrLf & "su Tot Impon."
        lblRitAccontoSuImpon.TextAlign = ContentAlignment.TopCenter
        ' 
        ' txtTotIvato
        ' 
        txtTotIvato.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        txtTotIvato.BackColor = SystemColors.Window
        txtTotIvato.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTotIvato.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        txtTotIvato.Location = New Point(763, 30)
        txtTotIvato.Name = "txtTotIvato"
        txtTotIvato.ReadOnly = True
        txtTotIvato.Size = New Size(100, 25)
        txtTotIvato.TabIndex = 700
        txtTotIvato.Text = "0,00"
        txtTotIvato.TextAlign = HorizontalAlignment.Right
        ' 
        ' btnElimina
        ' 
        btnElimina.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnElimina.BackColor = Color.GhostWhite
        btnElimina.BackgroundImageLayout = ImageLayout.Stretch
        btnElimina.Cursor = Cursors.Hand
        btnElimina.FlatStyle = FlatStyle.Flat
        btnElimina.Font = New Font("Segoe UI", 8.25F, FontStyle.Bold Or FontStyle.Italic)
        btnElimina.ForeColor = Color.Black
        btnElimina.Image = My.Resources.Resources.w10_delete_row_20px
        btnElimina.ImageAlign = ContentAlignment.MiddleLeft
        btnElimina.Location = New Point(177, 0)
        btnElimina.Name = "btnElimina"
        btnElimina.Size = New Size(87, 23)
        btnElimina.TabIndex = 696
        btnElimina.Text = "Elimina"
        btnElimina.TextAlign = ContentAlignment.MiddleRight
        ToolTip1.SetToolTip(btnElimina, "Cancella la riga selezionata.")
        btnElimina.UseVisualStyleBackColor = False
        ' 
        ' opzInsPrzIvato
        ' 
        opzInsPrzIvato.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        opzInsPrzIvato.AutoSize = True
        opzInsPrzIvato.Cursor = Cursors.Hand
        opzInsPrzIvato.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        opzInsPrzIvato.ForeColor = Color.Navy
        opzInsPrzIvato.Location = New Point(9, 34)
        opzInsPrzIvato.Name = "opzInsPrzIvato"
        opzInsPrzIvato.Size = New Size(79, 17)
        opzInsPrzIvato.TabIndex = 695
        opzInsPrzIvato.Text = "Prezzi Ivati"
        opzInsPrzIvato.UseVisualStyleBackColor = True
        ' 
        ' txtTotIVA
        ' 
        txtTotIVA.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        txtTotIVA.BackColor = SystemColors.Window
        txtTotIVA.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTotIVA.Location = New Point(657, 30)
        txtTotIVA.Name = "txtTotIVA"
        txtTotIVA.ReadOnly = True
        txtTotIVA.Size = New Size(100, 25)
        txtTotIVA.TabIndex = 704
        txtTotIVA.TabStop = False
        txtTotIVA.Text = "0,00"
        txtTotIVA.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label20
        ' 
        Label20.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label20.AutoSize = True
        Label20.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label20.Location = New Point(551, 13)
        Label20.Name = "Label20"
        Label20.Size = New Size(83, 13)
        Label20.TabIndex = 703
        Label20.Text = "Tot. Imponibile"
        Label20.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' Label6
        ' 
        Label6.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label6.AutoSize = True
        Label6.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label6.Location = New Point(762, 13)
        Label6.Name = "Label6"
        Label6.Size = New Size(90, 13)
        Label6.TabIndex = 701
        Label6.Text = "Tot Fattura Ivato"
        ' 
        ' txtTotImponibile
        ' 
        txtTotImponibile.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        txtTotImponibile.BackColor = SystemColors.Window
        txtTotImponibile.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTotImponibile.Location = New Point(551, 30)
        txtTotImponibile.Name = "txtTotImponibile"
        txtTotImponibile.ReadOnly = True
        txtTotImponibile.Size = New Size(100, 25)
        txtTotImponibile.TabIndex = 702
        txtTotImponibile.TabStop = False
        txtTotImponibile.Text = "0,00"
        txtTotImponibile.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label21
        ' 
        Label21.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label21.AutoSize = True
        Label21.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label21.Location = New Point(658, 13)
        Label21.Name = "Label21"
        Label21.Size = New Size(56, 13)
        Label21.TabIndex = 705
        Label21.Text = "Totale IVA"
        Label21.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' OpenFileDialog1
        ' 
        OpenFileDialog1.FileName = "OpenFileDialog1"
        ' 
        ' DataGridViewTextBoxColumn2
        ' 
        DataGridViewTextBoxColumn2.HeaderText = "IDRegFattura"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.Visible = False
        ' 
        ' DataGridViewTextBoxColumn3
        ' 
        DataGridViewCellStyle23.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = "0,00"
        DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle23
        DataGridViewTextBoxColumn3.HeaderText = "Importo(nascosto)"
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        DataGridViewTextBoxColumn3.Visible = False
        ' 
        ' DataGridViewTextBoxColumn4
        ' 
        DataGridViewCellStyle24.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N2"
        DataGridViewCellStyle24.NullValue = "0"
        DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle24
        DataGridViewTextBoxColumn4.HeaderText = "Importo iva escl"
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.Width = 110
        ' 
        ' DataGridViewTextBoxColumn5
        ' 
        DataGridViewTextBoxColumn5.HeaderText = "IDCodIva"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.ReadOnly = True
        DataGridViewTextBoxColumn5.Visible = False
        ' 
        ' DataGridViewTextBoxColumn6
        ' 
        DataGridViewTextBoxColumn6.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewTextBoxColumn6.HeaderText = "Descrizione"
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        ' 
        ' DataGridViewTextBoxColumn7
        ' 
        DataGridViewCellStyle25.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = "0,00"
        DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle25
        DataGridViewTextBoxColumn7.HeaderText = "Tot.Imponibile"
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        DataGridViewTextBoxColumn7.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn8
        ' 
        DataGridViewCellStyle26.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.NullValue = "0"
        DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle26
        DataGridViewTextBoxColumn8.HeaderText = "Tot. Imposta"
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        DataGridViewTextBoxColumn8.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn9
        ' 
        DataGridViewCellStyle27.NullValue = "0"
        DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle27
        DataGridViewTextBoxColumn9.HeaderText = "IDTipoConto"
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        DataGridViewTextBoxColumn9.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn9.Visible = False
        ' 
        ' DataGridViewTextBoxColumn10
        ' 
        DataGridViewCellStyle28.NullValue = "0"
        DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle28
        DataGridViewTextBoxColumn10.HeaderText = "IDDocIncluso"
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.Visible = False
        ' 
        ' DataGridViewTextBoxColumn11
        ' 
        DataGridViewCellStyle29.NullValue = "0"
        DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle29
        DataGridViewTextBoxColumn11.HeaderText = "IDTipoDocIncluso"
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        DataGridViewTextBoxColumn11.Visible = False
        ' 
        ' DataGridViewTextBoxColumn12
        ' 
        DataGridViewTextBoxColumn12.HeaderText = "IDPagamento"
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        DataGridViewTextBoxColumn12.Visible = False
        ' 
        ' DataGridViewTextBoxColumn13
        ' 
        DataGridViewTextBoxColumn13.HeaderText = "IDFattura"
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.Visible = False
        ' 
        ' DataGridViewTextBoxColumn14
        ' 
        DataGridViewTextBoxColumn14.HeaderText = "IDModPagamento"
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.Visible = False
        ' 
        ' DataGridViewTextBoxColumn15
        ' 
        DataGridViewCellStyle30.Format = "d"
        DataGridViewCellStyle30.NullValue = Nothing
        DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle30
        DataGridViewTextBoxColumn15.HeaderText = "Data Scad. Rata"
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        DataGridViewTextBoxColumn15.ReadOnly = True
        DataGridViewTextBoxColumn15.Visible = False
        DataGridViewTextBoxColumn15.Width = 110
        ' 
        ' DataGridViewTextBoxColumn16
        ' 
        DataGridViewCellStyle31.Format = "d"
        DataGridViewCellStyle31.NullValue = Nothing
        DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle31
        DataGridViewTextBoxColumn16.HeaderText = "Data Pagamento"
        DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        DataGridViewTextBoxColumn16.ReadOnly = True
        DataGridViewTextBoxColumn16.Width = 140
        ' 
        ' DataGridViewTextBoxColumn17
        ' 
        DataGridViewCellStyle32.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "N2"
        DataGridViewCellStyle32.NullValue = "0"
        DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle32
        DataGridViewTextBoxColumn17.HeaderText = "Importo Rata"
        DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        DataGridViewTextBoxColumn17.ReadOnly = True
        DataGridViewTextBoxColumn17.Width = 110
        ' 
        ' DataGridViewTextBoxColumn18
        ' 
        DataGridViewCellStyle33.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.Format = "N2"
        DataGridViewCellStyle33.NullValue = "0"
        DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle33
        DataGridViewTextBoxColumn18.HeaderText = "Tipo Pagamento"
        DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        DataGridViewTextBoxColumn18.ReadOnly = True
        DataGridViewTextBoxColumn18.Width = 110
        ' 
        ' DataGridViewTextBoxColumn19
        ' 
        DataGridViewTextBoxColumn19.HeaderText = "Descrizione Pagamento"
        DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        DataGridViewTextBoxColumn19.ReadOnly = True
        DataGridViewTextBoxColumn19.Visible = False
        DataGridViewTextBoxColumn19.Width = 150
        ' 
        ' DataGridViewTextBoxColumn20
        ' 
        DataGridViewTextBoxColumn20.HeaderText = "TipoDocumento"
        DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        DataGridViewTextBoxColumn20.ReadOnly = True
        DataGridViewTextBoxColumn20.Visible = False
        DataGridViewTextBoxColumn20.Width = 150
        ' 
        ' DataGridViewTextBoxColumn21
        ' 
        DataGridViewTextBoxColumn21.HeaderText = "DescrizioneDoc"
        DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        DataGridViewTextBoxColumn21.Visible = False
        DataGridViewTextBoxColumn21.Width = 150
        ' 
        ' DataGridViewTextBoxColumn22
        ' 
        DataGridViewTextBoxColumn22.HeaderText = "NumeroDocumento"
        DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        DataGridViewTextBoxColumn22.Visible = False
        DataGridViewTextBoxColumn22.Width = 150
        ' 
        ' DataGridViewTextBoxColumn23
        ' 
        DataGridViewCellStyle34.Format = "N2"
        DataGridViewCellStyle34.NullValue = Nothing
        DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle34
        DataGridViewTextBoxColumn23.HeaderText = "ImportoDocumento"
        DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        DataGridViewTextBoxColumn23.Visible = False
        ' 
        ' DataGridViewTextBoxColumn24
        ' 
        DataGridViewCellStyle35.Format = "N2"
        DataGridViewCellStyle35.NullValue = Nothing
        DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle35
        DataGridViewTextBoxColumn24.HeaderText = "IDAnagrafica"
        DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        DataGridViewTextBoxColumn24.Visible = False
        ' 
        ' DataGridViewTextBoxColumn25
        ' 
        DataGridViewTextBoxColumn25.HeaderText = "IDFornitore"
        DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        DataGridViewTextBoxColumn25.Visible = False
        ' 
        ' DataGridViewTextBoxColumn26
        ' 
        DataGridViewTextBoxColumn26.HeaderText = "RagSociale"
        DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        DataGridViewTextBoxColumn26.Visible = False
        ' 
        ' DataGridViewTextBoxColumn27
        ' 
        DataGridViewTextBoxColumn27.HeaderText = "DataFattura"
        DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        DataGridViewTextBoxColumn27.Visible = False
        ' 
        ' DataGridViewTextBoxColumn28
        ' 
        DataGridViewTextBoxColumn28.DataPropertyName = "AccreditoIn"
        DataGridViewTextBoxColumn28.HeaderText = "Accredito In Conto"
        DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        DataGridViewTextBoxColumn28.ReadOnly = True
        DataGridViewTextBoxColumn28.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn28.Visible = False
        DataGridViewTextBoxColumn28.Width = 120
        ' 
        ' DataGridViewTextBoxColumn29
        ' 
        DataGridViewTextBoxColumn29.DataPropertyName = "AccreditoIn"
        DataGridViewCellStyle36.NullValue = "0"
        DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle36
        DataGridViewTextBoxColumn29.HeaderText = "TipoConto"
        DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        DataGridViewTextBoxColumn29.ReadOnly = True
        DataGridViewTextBoxColumn29.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn29.Visible = False
        DataGridViewTextBoxColumn29.Width = 120
        ' 
        ' DataGridViewTextBoxColumn30
        ' 
        DataGridViewCellStyle37.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle37.Format = "N2"
        DataGridViewCellStyle37.NullValue = "0"
        DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle37
        DataGridViewTextBoxColumn30.HeaderText = "Importo Saldato"
        DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        DataGridViewTextBoxColumn30.Visible = False
        DataGridViewTextBoxColumn30.Width = 110
        ' 
        ' DataGridViewTextBoxColumn31
        ' 
        DataGridViewCellStyle38.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle38.Format = "N2"
        DataGridViewCellStyle38.NullValue = "0"
        DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle38
        DataGridViewTextBoxColumn31.HeaderText = "Imp. Rata Residuo"
        DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        DataGridViewTextBoxColumn31.Visible = False
        DataGridViewTextBoxColumn31.Width = 110
        ' 
        ' DataGridViewTextBoxColumn32
        ' 
        DataGridViewCellStyle39.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle39.Format = "N2"
        DataGridViewCellStyle39.NullValue = "0"
        DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle39
        DataGridViewTextBoxColumn32.HeaderText = "IDBancaNominativo"
        DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        DataGridViewTextBoxColumn32.Visible = False
        ' 
        ' DataGridViewTextBoxColumn33
        ' 
        DataGridViewTextBoxColumn33.HeaderText = "IDBancaAzienda"
        DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        DataGridViewTextBoxColumn33.Visible = False
        ' 
        ' DataGridViewTextBoxColumn34
        ' 
        DataGridViewTextBoxColumn34.HeaderText = "Dati Banca Azienda Ns."
        DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        DataGridViewTextBoxColumn34.Visible = False
        DataGridViewTextBoxColumn34.Width = 200
        ' 
        ' DataGridViewTextBoxColumn35
        ' 
        DataGridViewTextBoxColumn35.HeaderText = "Dati Banca Fornitore"
        DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        DataGridViewTextBoxColumn35.Width = 200
        ' 
        ' DataGridViewTextBoxColumn36
        ' 
        DataGridViewTextBoxColumn36.HeaderText = "Note"
        DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        DataGridViewTextBoxColumn36.Width = 300
        ' 
        ' DataGridViewTextBoxColumn37
        ' 
        DataGridViewTextBoxColumn37.HeaderText = "Data versamento assegni"
        DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        DataGridViewTextBoxColumn37.Width = 300
        ' 
        ' DataGridViewTextBoxColumn38
        ' 
        DataGridViewTextBoxColumn38.HeaderText = "IDRifDoc"
        DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        DataGridViewTextBoxColumn38.ReadOnly = True
        DataGridViewTextBoxColumn38.Visible = False
        ' 
        ' DataGridViewTextBoxColumn39
        ' 
        DataGridViewTextBoxColumn39.HeaderText = "IDDocIncluso"
        DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        DataGridViewTextBoxColumn39.ReadOnly = True
        DataGridViewTextBoxColumn39.Visible = False
        ' 
        ' DataGridViewTextBoxColumn40
        ' 
        DataGridViewTextBoxColumn40.HeaderText = "IDTipoDocIncluso"
        DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        DataGridViewTextBoxColumn40.ReadOnly = True
        DataGridViewTextBoxColumn40.Visible = False
        ' 
        ' DataGridViewTextBoxColumn41
        ' 
        DataGridViewTextBoxColumn41.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewTextBoxColumn41.HeaderText = "Nominativo"
        DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        DataGridViewTextBoxColumn41.ReadOnly = True
        DataGridViewTextBoxColumn41.Visible = False
        ' 
        ' DataGridViewTextBoxColumn42
        ' 
        DataGridViewTextBoxColumn42.HeaderText = "Descrizione Doc."
        DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        DataGridViewTextBoxColumn42.ReadOnly = True
        DataGridViewTextBoxColumn42.Width = 200
        ' 
        ' DataGridViewTextBoxColumn43
        ' 
        DataGridViewTextBoxColumn43.HeaderText = "N° Doc"
        DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        DataGridViewTextBoxColumn43.ReadOnly = True
        DataGridViewTextBoxColumn43.Width = 200
        ' 
        ' DataGridViewTextBoxColumn44
        ' 
        DataGridViewTextBoxColumn44.HeaderText = "Data Doc."
        DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        DataGridViewTextBoxColumn44.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn45
        ' 
        DataGridViewTextBoxColumn45.HeaderText = "IDAnagrafica"
        DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        DataGridViewTextBoxColumn45.ReadOnly = True
        DataGridViewTextBoxColumn45.Visible = False
        ' 
        ' DataGridViewTextBoxColumn46
        ' 
        DataGridViewTextBoxColumn46.HeaderText = "IDFornitore"
        DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        DataGridViewTextBoxColumn46.ReadOnly = True
        DataGridViewTextBoxColumn46.Visible = False
        ' 
        ' DataGridViewTextBoxColumn47
        ' 
        DataGridViewTextBoxColumn47.HeaderText = "IDDoc"
        DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        DataGridViewTextBoxColumn47.ReadOnly = True
        DataGridViewTextBoxColumn47.Visible = False
        ' 
        ' DataGridViewTextBoxColumn48
        ' 
        DataGridViewTextBoxColumn48.HeaderText = "IDTipoDoc"
        DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        DataGridViewTextBoxColumn48.ReadOnly = True
        DataGridViewTextBoxColumn48.Visible = False
        ' 
        ' DataGridViewTextBoxColumn49
        ' 
        DataGridViewCellStyle40.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle40.Format = "N2"
        DataGridViewCellStyle40.NullValue = "0"
        DataGridViewTextBoxColumn49.DefaultCellStyle = DataGridViewCellStyle40
        DataGridViewTextBoxColumn49.HeaderText = "Importo Ivato"
        DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        DataGridViewTextBoxColumn49.ReadOnly = True
        DataGridViewTextBoxColumn49.Visible = False
        ' 
        ' DataGridViewTextBoxColumn50
        ' 
        DataGridViewCellStyle41.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle41.Format = "N2"
        DataGridViewCellStyle41.NullValue = "0"
        DataGridViewTextBoxColumn50.DefaultCellStyle = DataGridViewCellStyle41
        DataGridViewTextBoxColumn50.HeaderText = "ID"
        DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        DataGridViewTextBoxColumn50.ReadOnly = True
        DataGridViewTextBoxColumn50.Visible = False
        DataGridViewTextBoxColumn50.Width = 50
        ' 
        ' DataGridViewTextBoxColumn51
        ' 
        DataGridViewTextBoxColumn51.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewTextBoxColumn51.HeaderText = "Percorso Cartella del File"
        DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        DataGridViewTextBoxColumn51.ReadOnly = True
        DataGridViewTextBoxColumn51.Visible = False
        ' 
        ' DataGridViewTextBoxColumn52
        ' 
        ' 
        ' DataGridViewTextBoxColumn53
        ' 
        ' 
        ' DataGridViewTextBoxColumn54
        ' 
        DataGridViewCellStyle42.NullValue = "0"
        ' 
        ' DataGridViewTextBoxColumn55
        ' 
        DataGridViewCellStyle43.NullValue = "0"
        ' 
        ' ToolTip1
        ' 
        ToolTip1.IsBalloon = True
        ToolTip1.ToolTipIcon = ToolTipIcon.Info
        TabDettagliDocumento.Controls.Add(Panel4)
        ' 
        ' Panel4
        ' 
        Panel4.Controls.Add(lblCentriDiCosto)
        Panel4.Controls.Add(cmbCentriDiCosto)
        Panel4.Controls.Add(btnCentriDiCosto)
        Panel4.Controls.Add(lnkcancellaCentriCosto)
        Panel4.Location = New Point(600, 432)
        Panel4.Name = "Panel4"
        Panel4.Size = New Size(488, 22)
        ' 
        ' lblCentriDiCosto
        ' 
        lblCentriDiCosto.AutoSize = True
        lblCentriDiCosto.Location = New Point(0, 4)
        lblCentriDiCosto.Name = "lblCentriDiCosto"
        lblCentriDiCosto.Text = "Centro di costo"
        ' 
        ' cmbCentriDiCosto
        ' 
        cmbCentriDiCosto.Location = New Point(90, 0)
        cmbCentriDiCosto.Name = "cmbCentriDiCosto"
        cmbCentriDiCosto.Size = New Size(200, 21)
        ' 
        ' btnCentriDiCosto
        ' 
        btnCentriDiCosto.Location = New Point(295, 0)
        btnCentriDiCosto.Name = "btnCentriDiCosto"
        btnCentriDiCosto.Size = New Size(25, 21)
        btnCentriDiCosto.Text = "..."
        ' 
        ' lnkcancellaCentriCosto
        ' 
        lnkcancellaCentriCosto.AutoSize = True
        lnkcancellaCentriCosto.Location = New Point(325, 4)
        lnkcancellaCentriCosto.Name = "lnkcancellaCentriCosto"
        lnkcancellaCentriCosto.Text = "Cancella"
        Panel2.Controls.Add(lblRegNuovo)
        ' 
        ' lblRegNuovo
        ' 
        lblRegNuovo.AutoSize = True
        lblRegNuovo.Location = New Point(610, 22)
        lblRegNuovo.Name = "lblRegNuovo"
        lblRegNuovo.Text = "Nuovo"
        GroupBox3.Controls.Add(btnAcconto)
        ' 
        ' btnAcconto
        ' 
        btnAcconto.Location = New Point(402, 21)
        btnAcconto.Name = "btnAcconto"
        btnAcconto.Size = New Size(120, 40)
        btnAcconto.Text = "Acconto"
        Panel6.Controls.Add(lblResiduo)
        Panel6.Controls.Add(lblREsiduoDare)
        ' 
        ' lblResiduo
        ' 
        lblResiduo.AutoSize = True
        lblResiduo.Location = New Point(700, 8)
        lblResiduo.Name = "lblResiduo"
        lblResiduo.Text = "Residuo"
        ' 
        ' lblREsiduoDare
        ' 
        lblREsiduoDare.AutoSize = True
        lblREsiduoDare.Location = New Point(700, 30)
        lblREsiduoDare.Name = "lblREsiduoDare"
        lblREsiduoDare.Text = "0"
        dgRatePagamenti.Size = New Size(1079, 150)
        TabScadenze.Controls.Add(GroupBox1)
        GroupBox1.Controls.Add(dbPagNotaAccredito)
        GroupBox1.Controls.Add(lblAccredito)
        GroupBox1.Location = New Point(6, 232)
        GroupBox1.Size = New Size(1079, 150)
        GroupBox1.Text = "Pagamenti"
        ' 
        ' lblAccredito
        ' 
        lblAccredito.Dock = DockStyle.Top
        lblAccredito.Name = "lblAccredito"
        lblAccredito.Size = New Size(1073, 18)
        ' 
        ' dbPagNotaAccredito
        ' 
        dbPagNotaAccredito.AllowUserToAddRows = False
        dbPagNotaAccredito.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dbPagNotaAccredito.Columns.AddRange(New DataGridViewColumn() {ColNC_IDPagamento, ColNC_IDDocumento, ColNC_IDModPagamento, ColNC_DataScadenzaRata, ColNC_DataPagamento, ColNC_ImportoRata, ColNC_TipoPagamento, ColNC_DescrizionePagamento, ColNC_Saldato, ColNC_AccreditoIn, ColNC_ImportoSaldato})
        dbPagNotaAccredito.Dock = DockStyle.Fill
        dbPagNotaAccredito.Name = "dbPagNotaAccredito"
        dbPagNotaAccredito.ReadOnly = True
        ' 
        ' ColNC_IDPagamento
        ' 
        ColNC_IDPagamento.DataPropertyName = "IDPagamento"
        ColNC_IDPagamento.HeaderText = "IDPagamento"
        ColNC_IDPagamento.Name = "ColNC_IDPagamento"
        ColNC_IDPagamento.Visible = False
        ' 
        ' ColNC_IDDocumento
        ' 
        ColNC_IDDocumento.DataPropertyName = "IDDocumento"
        ColNC_IDDocumento.HeaderText = "IDDocumento"
        ColNC_IDDocumento.Name = "ColNC_IDDocumento"
        ColNC_IDDocumento.Visible = False
        ' 
        ' ColNC_IDModPagamento
        ' 
        ColNC_IDModPagamento.DataPropertyName = "IDModPagamento"
        ColNC_IDModPagamento.HeaderText = "IDModPagamento"
        ColNC_IDModPagamento.Name = "ColNC_IDModPagamento"
        ColNC_IDModPagamento.Visible = False
        ' 
        ' ColNC_DataScadenzaRata
        ' 
        ColNC_DataScadenzaRata.DataPropertyName = "DataScadenzaRata"
        ColNC_DataScadenzaRata.HeaderText = "Data Scad. Rata"
        ColNC_DataScadenzaRata.Name = "ColNC_DataScadenzaRata"
        ' 
        ' ColNC_DataPagamento
        ' 
        ColNC_DataPagamento.DataPropertyName = "DataPagamento"
        ColNC_DataPagamento.HeaderText = "Data Pagamento"
        ColNC_DataPagamento.Name = "ColNC_DataPagamento"
        ' 
        ' ColNC_ImportoRata
        ' 
        ColNC_ImportoRata.DataPropertyName = "ImportoRata"
        ColNC_ImportoRata.HeaderText = "Importo Rata"
        ColNC_ImportoRata.Name = "ColNC_ImportoRata"
        ' 
        ' ColNC_TipoPagamento
        ' 
        ColNC_TipoPagamento.DataPropertyName = "TipoPagamento"
        ColNC_TipoPagamento.HeaderText = "Tipo Pagamento"
        ColNC_TipoPagamento.Name = "ColNC_TipoPagamento"
        ' 
        ' ColNC_DescrizionePagamento
        ' 
        ColNC_DescrizionePagamento.DataPropertyName = "DescrizionePagamento"
        ColNC_DescrizionePagamento.HeaderText = "Descrizione Pagamento"
        ColNC_DescrizionePagamento.Name = "ColNC_DescrizionePagamento"
        ' 
        ' ColNC_Saldato
        ' 
        ColNC_Saldato.DataPropertyName = "Saldato"
        ColNC_Saldato.HeaderText = "Saldato"
        ColNC_Saldato.Name = "ColNC_Saldato"
        ' 
        ' ColNC_AccreditoIn
        ' 
        ColNC_AccreditoIn.DataPropertyName = "AccreditoIn"
        ColNC_AccreditoIn.HeaderText = "Accredito In Conto"
        ColNC_AccreditoIn.Name = "ColNC_AccreditoIn"
        ' 
        ' ColNC_ImportoSaldato
        ' 
        ColNC_ImportoSaldato.DataPropertyName = "ImportoSaldato"
        ColNC_ImportoSaldato.HeaderText = "Importo Saldato"
        ColNC_ImportoSaldato.Name = "ColNC_ImportoSaldato"
        dgDettagli.Columns.AddRange(New DataGridViewColumn() {CentroDiCosto, IDCentroDiCosto})
        ' 
        ' CentroDiCosto
        ' 
        CentroDiCosto.HeaderText = "Centro di Costo"
        CentroDiCosto.Name = "CentroDiCosto"
        ' 
        ' IDCentroDiCosto
        ' 
        IDCentroDiCosto.HeaderText = "IDCentroDiCosto"
        IDCentroDiCosto.Name = "IDCentroDiCosto"
        IDCentroDiCosto.Visible = False
        ' 
        ' Form_RegFatture
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.LightGray
        ClientSize = New Size(1104, 681)
        Controls.Add(Panel3)
        Controls.Add(Panel2)
        Controls.Add(TabControl1)
        Controls.Add(Panel1)
        Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        MinimizeBox = False
        Name = "Form_RegFatture"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Registr. Fattura da Fornitore"
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        TabControl1.ResumeLayout(False)
        TabDettagliDocumento.ResumeLayout(False)
        TabDettagliDocumento.PerformLayout()
        CType(dgDettagli, System.ComponentModel.ISupportInitialize).EndInit()
        Panel5.ResumeLayout(False)
        Panel5.PerformLayout()
        TabScadenze.ResumeLayout(False)
        CType(dgRatePagamenti, System.ComponentModel.ISupportInitialize).EndInit()
        Panel6.ResumeLayout(False)
        Panel6.PerformLayout()
        panInfoPagDoc.ResumeLayout(False)
        panInfoPagDoc.PerformLayout()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        GroupBox3.ResumeLayout(False)
        TabRitAcconto.ResumeLayout(False)
        GroupBox12.ResumeLayout(False)
        GroupBox12.PerformLayout()
        Panel7.ResumeLayout(False)
        Panel7.PerformLayout()
        GroupBox1.ResumeLayout(False)
        TabAllegati.ResumeLayout(False)
        Panel8.ResumeLayout(False)
        Panel8.PerformLayout()
        SplitContainer2.Panel1.ResumeLayout(False)
        SplitContainer2.Panel2.ResumeLayout(False)
        CType(SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        SplitContainer2.ResumeLayout(False)
        CType(dgFileAllegati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
        Panel3.ResumeLayout(False)
        Panel3.PerformLayout()
        CType(TabellaCodiciIvaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TabTipoContoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
End Class
