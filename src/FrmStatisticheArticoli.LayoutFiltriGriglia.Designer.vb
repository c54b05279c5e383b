Partial Class FrmStatisticheArticoli

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Creates the controls the other parts of FrmStatisticheArticoli declare and lays out those the code uses:
    ''' the filter panels on the left, the totals at the bottom and the statistics grid in between.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataOperazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrezzoUnitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrzUnitarioIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Giacenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Caricato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Scaricato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDcategorie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoMovimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ImportoTotale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ImportoTotIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLottoSeriale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Taglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Colore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotImponibileRicavo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCausale = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.colTipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodContropartita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRagSociale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIDTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.dteDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.opzGiornoCorr = New System.Windows.Forms.RadioButton()
        Me.opzMeseCorrente = New System.Windows.Forms.RadioButton()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.dgStatistiche = New System.Windows.Forms.DataGridView()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Tot__Acquistato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tot__Venduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.opzInsPrzIvato = New System.Windows.Forms.CheckBox()
        Me.btnFornitore = New System.Windows.Forms.Button()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.panVisNumArticolo = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNumArt = New System.Windows.Forms.TextBox()
        Me.DTStatisticheVenditaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.txtIDcategoria = New System.Windows.Forms.TextBox()
        Me.opzRaggruppaDati = New System.Windows.Forms.CheckBox()
        Me.txtCOdArt = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.opzCheContieneCodArt = New System.Windows.Forms.RadioButton()
        Me.opzCheiniziaPerCodArt = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbOrdinaPer = New System.Windows.Forms.ComboBox()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.chkVisIPrimi = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.opzVendutoEAcquistato = New System.Windows.Forms.RadioButton()
        Me.opzAcquistato = New System.Windows.Forms.RadioButton()
        Me.opzVenduto = New System.Windows.Forms.RadioButton()
        Me.btnCliente = New System.Windows.Forms.Button()
        Me.cmbCliente = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.panPeriodo = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txtLottoSeriale = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtColore = New System.Windows.Forms.TextBox()
        Me.txtTaglia = New System.Windows.Forms.TextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.opzCheiniziaPer_SerialeLotto = New System.Windows.Forms.RadioButton()
        Me.opzUgualeA_SerialeLotto = New System.Windows.Forms.RadioButton()
        Me.cmbFornitore = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtCodArticoloSost = New System.Windows.Forms.TextBox()
        Me.cmbAgente = New System.Windows.Forms.ComboBox()
        Me.btnAgente = New System.Windows.Forms.Button()
        Me.lnkDelFiltroAgente = New System.Windows.Forms.LinkLabel()
        Me.lblContoAssociato2 = New System.Windows.Forms.Label()
        Me.lblContoAssociato1 = New System.Windows.Forms.Label()
        Me.lblContoAssociato3 = New System.Windows.Forms.Label()
        Me.lblContoAssociato4 = New System.Windows.Forms.Label()
        Me.EticTotImportoMerceUscita = New System.Windows.Forms.Label()
        Me.EticTotImportoMerceEntrata = New System.Windows.Forms.Label()
        Me.chkDDT = New System.Windows.Forms.CheckBox()
        Me.chkFattVendita = New System.Windows.Forms.CheckBox()
        Me.chkVenditaBanco = New System.Windows.Forms.CheckBox()
        Me.chkDDTAcquisto = New System.Windows.Forms.CheckBox()
        Me.chkResoAlFornitore = New System.Windows.Forms.CheckBox()
        Me.chkNotaDiCredito = New System.Windows.Forms.CheckBox()
        Me.chkFattCarico = New System.Windows.Forms.CheckBox()
        Me.chkCaricoNonFiscale = New System.Windows.Forms.CheckBox()
        Me.chkScaricoNonfiscale = New System.Windows.Forms.CheckBox()
        Me.chkresoDaCliente = New System.Windows.Forms.CheckBox()
        Me.panDocAcquisto = New System.Windows.Forms.Panel()
        Me.panDocVendite = New System.Windows.Forms.Panel()
        Me.panTotQtaContiExtra = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.lblQtaUscitaConto4 = New System.Windows.Forms.Label()
        Me.lblQtaEntrataConto4 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.lblQtaUscitaConto3 = New System.Windows.Forms.Label()
        Me.lblQtaEntrataConto3 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.lblQtaUscitaConto2 = New System.Windows.Forms.Label()
        Me.lblQtaEntrataConto2 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.lblQtaUscitaConto1 = New System.Windows.Forms.Label()
        Me.lblQtaEntrataConto1 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.lblQtaUscitaConto5 = New System.Windows.Forms.Label()
        Me.lblQtaEntrataConto5 = New System.Windows.Forms.Label()
        Me.lblContoAssociato5 = New System.Windows.Forms.Label()
        Me.btStampa = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblTotQtaMerceUscita = New System.Windows.Forms.Label()
        Me.lblTotImportoMerceEntrata = New System.Windows.Forms.Label()
        Me.lblTotImportoMerceUscita = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblTotQtaMerceEntrata = New System.Windows.Forms.Label()
        Me.lblRicavo = New System.Windows.Forms.Label()
        Me.lblTotRIcavo = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.FlowPanelFiltri = New System.Windows.Forms.FlowLayoutPanel()
        Me.pan_LottoSeriale = New System.Windows.Forms.Panel()
        Me.mnu_LottoSeriale = New System.Windows.Forms.LinkLabel()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.pan_TagliaCOlori = New System.Windows.Forms.Panel()
        Me.mnu_TagliaColori = New System.Windows.Forms.LinkLabel()
        Me.pan_FiltroMagazzino = New System.Windows.Forms.Panel()
        Me.mnu_Magazzino = New System.Windows.Forms.LinkLabel()
        Me.pan_Agente = New System.Windows.Forms.Panel()
        Me.mnu_Agente = New System.Windows.Forms.LinkLabel()
        Me.pan_ClienteFornitore = New System.Windows.Forms.Panel()
        Me.mnu_ClienteFornitore = New System.Windows.Forms.LinkLabel()
        Me.pan_TipoConto = New System.Windows.Forms.Panel()
        Me.txtIDConto = New System.Windows.Forms.TextBox()
        Me.lblErr = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.btnApriDlgConti = New System.Windows.Forms.Button()
        Me.btnApriElenco = New System.Windows.Forms.Button()
        Me.txtDescrizioneConto = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtConto = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lnkDelFiltroTipoConto = New System.Windows.Forms.LinkLabel()
        Me.mnu_TipoConto = New System.Windows.Forms.LinkLabel()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlowPanelFiltri.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.panPeriodo.SuspendLayout()
        Me.panDateRicerca.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.panDocVendite.SuspendLayout()
        Me.panDocAcquisto.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.panVisNumArticolo.SuspendLayout()
        Me.pan_FiltroMagazzino.SuspendLayout()
        Me.pan_ClienteFornitore.SuspendLayout()
        Me.pan_Agente.SuspendLayout()
        Me.pan_TipoConto.SuspendLayout()
        Me.pan_LottoSeriale.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.pan_TagliaCOlori.SuspendLayout()
        Me.panTotQtaContiExtra.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.dgStatistiche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTStatisticheVenditaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgStatistiche
        '
        Me.dgStatistiche.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDArticolo, Me.DataOperazione, Me.CodiceArticolo, Me.Descrizione, Me.UM, Me.colLottoSeriale, Me.col_Taglia, Me.col_Colore, Me.Caricato, Me.Scaricato, Me.Giacenza, Me.colPrezzoUnitario, Me.colPrzUnitarioIvato, Me.col_ImportoTotale, Me.col_ImportoTotIvato, Me.colTotImponibileRicavo, Me.TipoMovimento, Me.colCausale, Me.colMagazzino, Me.colRagSociale, Me.colFornitore, Me.colTipoConto, Me.CodContropartita, Me.IDcategorie, Me.IDMagazzino, Me.colIDDoc, Me.ColIDTipoDoc})
        Me.dgStatistiche.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgStatistiche.AllowUserToAddRows = False
        Me.dgStatistiche.AllowUserToDeleteRows = False
        Me.dgStatistiche.ReadOnly = True
        Me.dgStatistiche.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgStatistiche.RowHeadersWidth = 25
        Me.dgStatistiche.Location = New System.Drawing.Point(300, 0)
        Me.dgStatistiche.Size = New System.Drawing.Size(980, 650)
        Me.dgStatistiche.Name = "dgStatistiche"
        Me.dgStatistiche.TabIndex = 0
        '
        'FlowPanelFiltri
        '
        Me.FlowPanelFiltri.Dock = System.Windows.Forms.DockStyle.Left
        Me.FlowPanelFiltri.AutoScroll = True
        Me.FlowPanelFiltri.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowPanelFiltri.WrapContents = False
        Me.FlowPanelFiltri.Location = New System.Drawing.Point(0, 0)
        Me.FlowPanelFiltri.Size = New System.Drawing.Size(300, 650)
        Me.FlowPanelFiltri.Controls.Add(Me.panPeriodo)
        Me.FlowPanelFiltri.Controls.Add(Me.Panel3)
        Me.FlowPanelFiltri.Controls.Add(Me.Panel6)
        Me.FlowPanelFiltri.Controls.Add(Me.Panel8)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_FiltroMagazzino)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_ClienteFornitore)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_Agente)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_TipoConto)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_LottoSeriale)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_TagliaCOlori)
        Me.FlowPanelFiltri.Name = "FlowPanelFiltri"
        Me.FlowPanelFiltri.TabIndex = 1
        '
        'Panel17
        '
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Location = New System.Drawing.Point(0, 650)
        Me.Panel17.Size = New System.Drawing.Size(1280, 110)
        Me.Panel17.Controls.Add(Me.Label6)
        Me.Panel17.Controls.Add(Me.lblTotQtaMerceEntrata)
        Me.Panel17.Controls.Add(Me.EticTotImportoMerceEntrata)
        Me.Panel17.Controls.Add(Me.lblTotImportoMerceEntrata)
        Me.Panel17.Controls.Add(Me.Label21)
        Me.Panel17.Controls.Add(Me.lblTotQtaMerceUscita)
        Me.Panel17.Controls.Add(Me.EticTotImportoMerceUscita)
        Me.Panel17.Controls.Add(Me.lblTotImportoMerceUscita)
        Me.Panel17.Controls.Add(Me.lblTotRIcavo)
        Me.Panel17.Controls.Add(Me.lblRicavo)
        Me.Panel17.Controls.Add(Me.panTotQtaContiExtra)
        Me.Panel17.Controls.Add(Me.btStampa)
        Me.Panel17.Controls.Add(Me.btnChiudi)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.TabIndex = 2
        '
        'panPeriodo
        '
        Me.panPeriodo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPeriodo.Size = New System.Drawing.Size(278, 68)
        Me.panPeriodo.Controls.Add(Me.opzGiornoCorr)
        Me.panPeriodo.Controls.Add(Me.opzMeseCorrente)
        Me.panPeriodo.Controls.Add(Me.opzAdOggi)
        Me.panPeriodo.Controls.Add(Me.opzDate)
        Me.panPeriodo.Controls.Add(Me.panDateRicerca)
        Me.panPeriodo.Name = "panPeriodo"
        Me.panPeriodo.TabIndex = 0
        '
        'opzGiornoCorr
        '
        Me.opzGiornoCorr.Location = New System.Drawing.Point(5, 5)
        Me.opzGiornoCorr.Size = New System.Drawing.Size(130, 25)
        Me.opzGiornoCorr.Text = "Giorno corrente"
        Me.opzGiornoCorr.Checked = True
        Me.opzGiornoCorr.Name = "opzGiornoCorr"
        Me.opzGiornoCorr.TabIndex = 0
        '
        'opzMeseCorrente
        '
        Me.opzMeseCorrente.Location = New System.Drawing.Point(140, 5)
        Me.opzMeseCorrente.Size = New System.Drawing.Size(130, 25)
        Me.opzMeseCorrente.Text = "Mese corrente"
        Me.opzMeseCorrente.Name = "opzMeseCorrente"
        Me.opzMeseCorrente.TabIndex = 1
        '
        'opzAdOggi
        '
        Me.opzAdOggi.Location = New System.Drawing.Point(5, 36)
        Me.opzAdOggi.Size = New System.Drawing.Size(130, 25)
        Me.opzAdOggi.Text = "Ad oggi"
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.TabIndex = 2
        '
        'opzDate
        '
        Me.opzDate.Location = New System.Drawing.Point(140, 36)
        Me.opzDate.Size = New System.Drawing.Size(130, 25)
        Me.opzDate.Text = "Per date"
        Me.opzDate.Name = "opzDate"
        Me.opzDate.TabIndex = 3
        '
        'panDateRicerca
        '
        Me.panDateRicerca.Location = New System.Drawing.Point(0, 66)
        Me.panDateRicerca.Size = New System.Drawing.Size(276, 44)
        Me.panDateRicerca.Controls.Add(Me.Label9)
        Me.panDateRicerca.Controls.Add(Me.dteDataInizio)
        Me.panDateRicerca.Controls.Add(Me.Label10)
        Me.panDateRicerca.Controls.Add(Me.dteDataFine)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 8)
        Me.Label9.Text = "Dal"
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 0
        '
        'dteDataInizio
        '
        Me.dteDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dteDataInizio.Location = New System.Drawing.Point(35, 5)
        Me.dteDataInizio.Size = New System.Drawing.Size(100, 20)
        Me.dteDataInizio.Name = "dteDataInizio"
        Me.dteDataInizio.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(140, 8)
        Me.Label10.Text = "Al"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 2
        '
        'dteDataFine
        '
        Me.dteDataFine.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dteDataFine.Location = New System.Drawing.Point(165, 5)
        Me.dteDataFine.Size = New System.Drawing.Size(100, 20)
        Me.dteDataFine.Name = "dteDataFine"
        Me.dteDataFine.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Size = New System.Drawing.Size(278, 145)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.txtCOdArt)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.txtDescrizione)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.txtCodArticoloSost)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.cmbCategoria)
        Me.Panel3.Controls.Add(Me.txtIDcategoria)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 6)
        Me.Label11.Text = "Codice articolo"
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 0
        '
        'txtCOdArt
        '
        Me.txtCOdArt.Location = New System.Drawing.Point(100, 3)
        Me.txtCOdArt.Size = New System.Drawing.Size(170, 20)
        Me.txtCOdArt.Name = "txtCOdArt"
        Me.txtCOdArt.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(100, 24)
        Me.Panel2.Size = New System.Drawing.Size(170, 20)
        Me.Panel2.Controls.Add(Me.opzCheiniziaPerCodArt)
        Me.Panel2.Controls.Add(Me.opzCheContieneCodArt)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 2
        '
        'opzCheiniziaPerCodArt
        '
        Me.opzCheiniziaPerCodArt.Checked = True
        Me.opzCheiniziaPerCodArt.Location = New System.Drawing.Point(0, 0)
        Me.opzCheiniziaPerCodArt.Size = New System.Drawing.Size(80, 20)
        Me.opzCheiniziaPerCodArt.Text = "inizia per"
        Me.opzCheiniziaPerCodArt.Name = "opzCheiniziaPerCodArt"
        Me.opzCheiniziaPerCodArt.TabIndex = 0
        '
        'opzCheContieneCodArt
        '
        Me.opzCheContieneCodArt.Location = New System.Drawing.Point(85, 0)
        Me.opzCheContieneCodArt.Size = New System.Drawing.Size(80, 20)
        Me.opzCheContieneCodArt.Text = "contiene"
        Me.opzCheContieneCodArt.Name = "opzCheContieneCodArt"
        Me.opzCheContieneCodArt.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 51)
        Me.Label2.Text = "Descrizione"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Location = New System.Drawing.Point(100, 48)
        Me.txtDescrizione.Size = New System.Drawing.Size(170, 20)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.TabIndex = 4
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(100, 69)
        Me.Panel5.Size = New System.Drawing.Size(170, 20)
        Me.Panel5.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.Panel5.Controls.Add(Me.opzCheContieneDescr)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.TabIndex = 5
        '
        'opzCheiniziaPerDescr
        '
        Me.opzCheiniziaPerDescr.Location = New System.Drawing.Point(0, 0)
        Me.opzCheiniziaPerDescr.Size = New System.Drawing.Size(80, 20)
        Me.opzCheiniziaPerDescr.Text = "inizia per"
        Me.opzCheiniziaPerDescr.Name = "opzCheiniziaPerDescr"
        Me.opzCheiniziaPerDescr.TabIndex = 0
        '
        'opzCheContieneDescr
        '
        Me.opzCheContieneDescr.Checked = True
        Me.opzCheContieneDescr.Location = New System.Drawing.Point(85, 0)
        Me.opzCheContieneDescr.Size = New System.Drawing.Size(80, 20)
        Me.opzCheContieneDescr.Text = "contiene"
        Me.opzCheContieneDescr.Name = "opzCheContieneDescr"
        Me.opzCheContieneDescr.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 96)
        Me.Label18.Text = "Cod. sostituito"
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 6
        '
        'txtCodArticoloSost
        '
        Me.txtCodArticoloSost.Location = New System.Drawing.Point(100, 93)
        Me.txtCodArticoloSost.Size = New System.Drawing.Size(170, 20)
        Me.txtCodArticoloSost.Name = "txtCodArticoloSost"
        Me.txtCodArticoloSost.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 120)
        Me.Label3.Text = "Categoria"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 8
        '
        'cmbCategoria
        '
        Me.cmbCategoria.Location = New System.Drawing.Point(100, 117)
        Me.cmbCategoria.Size = New System.Drawing.Size(170, 21)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.TabIndex = 9
        '
        'txtIDcategoria
        '
        Me.txtIDcategoria.Location = New System.Drawing.Point(240, 117)
        Me.txtIDcategoria.Size = New System.Drawing.Size(30, 20)
        Me.txtIDcategoria.Visible = False
        Me.txtIDcategoria.Name = "txtIDcategoria"
        Me.txtIDcategoria.TabIndex = 10
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Size = New System.Drawing.Size(278, 150)
        Me.Panel6.Controls.Add(Me.opzVendutoEAcquistato)
        Me.Panel6.Controls.Add(Me.opzVenduto)
        Me.Panel6.Controls.Add(Me.opzAcquistato)
        Me.Panel6.Controls.Add(Me.panDocVendite)
        Me.Panel6.Controls.Add(Me.panDocAcquisto)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.TabIndex = 2
        '
        'opzVendutoEAcquistato
        '
        Me.opzVendutoEAcquistato.Checked = True
        Me.opzVendutoEAcquistato.Location = New System.Drawing.Point(3, 3)
        Me.opzVendutoEAcquistato.Size = New System.Drawing.Size(200, 20)
        Me.opzVendutoEAcquistato.Text = "Venduto e acquistato"
        Me.opzVendutoEAcquistato.Name = "opzVendutoEAcquistato"
        Me.opzVendutoEAcquistato.TabIndex = 0
        '
        'opzVenduto
        '
        Me.opzVenduto.Location = New System.Drawing.Point(3, 24)
        Me.opzVenduto.Size = New System.Drawing.Size(130, 20)
        Me.opzVenduto.Text = "Venduto"
        Me.opzVenduto.Name = "opzVenduto"
        Me.opzVenduto.TabIndex = 1
        '
        'opzAcquistato
        '
        Me.opzAcquistato.Location = New System.Drawing.Point(140, 24)
        Me.opzAcquistato.Size = New System.Drawing.Size(130, 20)
        Me.opzAcquistato.Text = "Acquistato"
        Me.opzAcquistato.Name = "opzAcquistato"
        Me.opzAcquistato.TabIndex = 2
        '
        'panDocVendite
        '
        Me.panDocVendite.Location = New System.Drawing.Point(3, 46)
        Me.panDocVendite.Size = New System.Drawing.Size(135, 100)
        Me.panDocVendite.Controls.Add(Me.chkDDT)
        Me.panDocVendite.Controls.Add(Me.chkFattVendita)
        Me.panDocVendite.Controls.Add(Me.chkVenditaBanco)
        Me.panDocVendite.Controls.Add(Me.chkScaricoNonfiscale)
        Me.panDocVendite.Controls.Add(Me.chkResoAlFornitore)
        Me.panDocVendite.Controls.Add(Me.chkNotaDiCredito)
        Me.panDocVendite.Name = "panDocVendite"
        Me.panDocVendite.TabIndex = 3
        '
        'chkDDT
        '
        Me.chkDDT.Checked = True
        Me.chkDDT.Location = New System.Drawing.Point(0, 0)
        Me.chkDDT.Size = New System.Drawing.Size(135, 16)
        Me.chkDDT.Text = "DDT"
        Me.chkDDT.Name = "chkDDT"
        Me.chkDDT.TabIndex = 0
        '
        'chkFattVendita
        '
        Me.chkFattVendita.Checked = True
        Me.chkFattVendita.Location = New System.Drawing.Point(0, 16)
        Me.chkFattVendita.Size = New System.Drawing.Size(135, 16)
        Me.chkFattVendita.Text = "Fattura"
        Me.chkFattVendita.Name = "chkFattVendita"
        Me.chkFattVendita.TabIndex = 1
        '
        'chkVenditaBanco
        '
        Me.chkVenditaBanco.Checked = True
        Me.chkVenditaBanco.Location = New System.Drawing.Point(0, 32)
        Me.chkVenditaBanco.Size = New System.Drawing.Size(135, 16)
        Me.chkVenditaBanco.Text = "Vendita banco"
        Me.chkVenditaBanco.Name = "chkVenditaBanco"
        Me.chkVenditaBanco.TabIndex = 2
        '
        'chkScaricoNonfiscale
        '
        Me.chkScaricoNonfiscale.Checked = True
        Me.chkScaricoNonfiscale.Location = New System.Drawing.Point(0, 48)
        Me.chkScaricoNonfiscale.Size = New System.Drawing.Size(135, 16)
        Me.chkScaricoNonfiscale.Text = "Scarico non fiscale"
        Me.chkScaricoNonfiscale.Name = "chkScaricoNonfiscale"
        Me.chkScaricoNonfiscale.TabIndex = 3
        '
        'chkResoAlFornitore
        '
        Me.chkResoAlFornitore.Checked = True
        Me.chkResoAlFornitore.Location = New System.Drawing.Point(0, 64)
        Me.chkResoAlFornitore.Size = New System.Drawing.Size(135, 16)
        Me.chkResoAlFornitore.Text = "Reso al fornitore"
        Me.chkResoAlFornitore.Name = "chkResoAlFornitore"
        Me.chkResoAlFornitore.TabIndex = 4
        '
        'chkNotaDiCredito
        '
        Me.chkNotaDiCredito.Checked = True
        Me.chkNotaDiCredito.Location = New System.Drawing.Point(0, 80)
        Me.chkNotaDiCredito.Size = New System.Drawing.Size(135, 16)
        Me.chkNotaDiCredito.Text = "Nota di credito"
        Me.chkNotaDiCredito.Name = "chkNotaDiCredito"
        Me.chkNotaDiCredito.TabIndex = 5
        '
        'panDocAcquisto
        '
        Me.panDocAcquisto.Location = New System.Drawing.Point(140, 46)
        Me.panDocAcquisto.Size = New System.Drawing.Size(135, 100)
        Me.panDocAcquisto.Controls.Add(Me.chkDDTAcquisto)
        Me.panDocAcquisto.Controls.Add(Me.chkFattCarico)
        Me.panDocAcquisto.Controls.Add(Me.chkCaricoNonFiscale)
        Me.panDocAcquisto.Controls.Add(Me.chkresoDaCliente)
        Me.panDocAcquisto.Name = "panDocAcquisto"
        Me.panDocAcquisto.TabIndex = 4
        '
        'chkDDTAcquisto
        '
        Me.chkDDTAcquisto.Checked = True
        Me.chkDDTAcquisto.Location = New System.Drawing.Point(0, 0)
        Me.chkDDTAcquisto.Size = New System.Drawing.Size(135, 16)
        Me.chkDDTAcquisto.Text = "DDT acquisto"
        Me.chkDDTAcquisto.Name = "chkDDTAcquisto"
        Me.chkDDTAcquisto.TabIndex = 0
        '
        'chkFattCarico
        '
        Me.chkFattCarico.Checked = True
        Me.chkFattCarico.Location = New System.Drawing.Point(0, 16)
        Me.chkFattCarico.Size = New System.Drawing.Size(135, 16)
        Me.chkFattCarico.Text = "Fattura acquisto"
        Me.chkFattCarico.Name = "chkFattCarico"
        Me.chkFattCarico.TabIndex = 1
        '
        'chkCaricoNonFiscale
        '
        Me.chkCaricoNonFiscale.Checked = True
        Me.chkCaricoNonFiscale.Location = New System.Drawing.Point(0, 32)
        Me.chkCaricoNonFiscale.Size = New System.Drawing.Size(135, 16)
        Me.chkCaricoNonFiscale.Text = "Carico non fiscale"
        Me.chkCaricoNonFiscale.Name = "chkCaricoNonFiscale"
        Me.chkCaricoNonFiscale.TabIndex = 2
        '
        'chkresoDaCliente
        '
        Me.chkresoDaCliente.Checked = True
        Me.chkresoDaCliente.Location = New System.Drawing.Point(0, 48)
        Me.chkresoDaCliente.Size = New System.Drawing.Size(135, 16)
        Me.chkresoDaCliente.Text = "Reso da cliente"
        Me.chkresoDaCliente.Name = "chkresoDaCliente"
        Me.chkresoDaCliente.TabIndex = 3
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Size = New System.Drawing.Size(278, 82)
        Me.Panel8.Controls.Add(Me.opzRaggruppaDati)
        Me.Panel8.Controls.Add(Me.opzInsPrzIvato)
        Me.Panel8.Controls.Add(Me.chkVisIPrimi)
        Me.Panel8.Controls.Add(Me.panVisNumArticolo)
        Me.Panel8.Controls.Add(Me.Label1)
        Me.Panel8.Controls.Add(Me.cmbOrdinaPer)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.TabIndex = 3
        '
        'opzRaggruppaDati
        '
        Me.opzRaggruppaDati.Location = New System.Drawing.Point(3, 3)
        Me.opzRaggruppaDati.Size = New System.Drawing.Size(130, 20)
        Me.opzRaggruppaDati.Text = "Raggruppa dati"
        Me.opzRaggruppaDati.Name = "opzRaggruppaDati"
        Me.opzRaggruppaDati.TabIndex = 0
        '
        'opzInsPrzIvato
        '
        Me.opzInsPrzIvato.Location = New System.Drawing.Point(140, 3)
        Me.opzInsPrzIvato.Size = New System.Drawing.Size(130, 20)
        Me.opzInsPrzIvato.Text = "Prezzi iva inclusa"
        Me.opzInsPrzIvato.Name = "opzInsPrzIvato"
        Me.opzInsPrzIvato.TabIndex = 1
        '
        'chkVisIPrimi
        '
        Me.chkVisIPrimi.Location = New System.Drawing.Point(3, 28)
        Me.chkVisIPrimi.Size = New System.Drawing.Size(130, 20)
        Me.chkVisIPrimi.Text = "Visualizza i primi"
        Me.chkVisIPrimi.Name = "chkVisIPrimi"
        Me.chkVisIPrimi.TabIndex = 2
        '
        'panVisNumArticolo
        '
        Me.panVisNumArticolo.Location = New System.Drawing.Point(140, 25)
        Me.panVisNumArticolo.Size = New System.Drawing.Size(130, 25)
        Me.panVisNumArticolo.Controls.Add(Me.Label8)
        Me.panVisNumArticolo.Controls.Add(Me.txtNumArt)
        Me.panVisNumArticolo.Name = "panVisNumArticolo"
        Me.panVisNumArticolo.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(0, 6)
        Me.Label8.Text = "N."
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 0
        '
        'txtNumArt
        '
        Me.txtNumArt.Location = New System.Drawing.Point(25, 3)
        Me.txtNumArt.Size = New System.Drawing.Size(60, 20)
        Me.txtNumArt.Name = "txtNumArt"
        Me.txtNumArt.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 57)
        Me.Label1.Text = "Ordina per"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 4
        '
        'cmbOrdinaPer
        '
        Me.cmbOrdinaPer.Items.AddRange(New Object() {"Descrizione", "Codice Articolo", "Rag.Sociale", "Fornitore di riferimento", "Data Operazione"})
        Me.cmbOrdinaPer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrdinaPer.Location = New System.Drawing.Point(100, 54)
        Me.cmbOrdinaPer.Size = New System.Drawing.Size(170, 21)
        Me.cmbOrdinaPer.Name = "cmbOrdinaPer"
        Me.cmbOrdinaPer.TabIndex = 5
        '
        'pan_FiltroMagazzino
        '
        Me.pan_FiltroMagazzino.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_FiltroMagazzino.Size = New System.Drawing.Size(278, 50)
        Me.pan_FiltroMagazzino.Controls.Add(Me.mnu_Magazzino)
        Me.pan_FiltroMagazzino.Controls.Add(Me.Label14)
        Me.pan_FiltroMagazzino.Controls.Add(Me.cmbMagazzino)
        Me.pan_FiltroMagazzino.Name = "pan_FiltroMagazzino"
        Me.pan_FiltroMagazzino.TabIndex = 4
        '
        'mnu_Magazzino
        '
        Me.mnu_Magazzino.AutoSize = True
        Me.mnu_Magazzino.Location = New System.Drawing.Point(3, 3)
        Me.mnu_Magazzino.Text = "Magazzino"
        Me.mnu_Magazzino.Name = "mnu_Magazzino"
        Me.mnu_Magazzino.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 27)
        Me.Label14.Text = "Magazzino"
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 1
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Location = New System.Drawing.Point(100, 24)
        Me.cmbMagazzino.Size = New System.Drawing.Size(170, 21)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.TabIndex = 2
        '
        'pan_ClienteFornitore
        '
        Me.pan_ClienteFornitore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_ClienteFornitore.Size = New System.Drawing.Size(278, 120)
        Me.pan_ClienteFornitore.Controls.Add(Me.mnu_ClienteFornitore)
        Me.pan_ClienteFornitore.Controls.Add(Me.Label7)
        Me.pan_ClienteFornitore.Controls.Add(Me.cmbCliente)
        Me.pan_ClienteFornitore.Controls.Add(Me.btnCliente)
        Me.pan_ClienteFornitore.Controls.Add(Me.lblCliente)
        Me.pan_ClienteFornitore.Controls.Add(Me.cmbFornitore)
        Me.pan_ClienteFornitore.Controls.Add(Me.btnFornitore)
        Me.pan_ClienteFornitore.Name = "pan_ClienteFornitore"
        Me.pan_ClienteFornitore.TabIndex = 5
        '
        'mnu_ClienteFornitore
        '
        Me.mnu_ClienteFornitore.AutoSize = True
        Me.mnu_ClienteFornitore.Location = New System.Drawing.Point(3, 3)
        Me.mnu_ClienteFornitore.Text = "Cliente / fornitore"
        Me.mnu_ClienteFornitore.Name = "mnu_ClienteFornitore"
        Me.mnu_ClienteFornitore.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 27)
        Me.Label7.Text = "Cliente"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 1
        '
        'cmbCliente
        '
        Me.cmbCliente.Location = New System.Drawing.Point(3, 44)
        Me.cmbCliente.Size = New System.Drawing.Size(235, 21)
        Me.cmbCliente.Name = "cmbCliente"
        Me.cmbCliente.TabIndex = 2
        '
        'btnCliente
        '
        Me.btnCliente.Location = New System.Drawing.Point(243, 43)
        Me.btnCliente.Size = New System.Drawing.Size(28, 23)
        Me.btnCliente.Text = "..."
        Me.btnCliente.Name = "btnCliente"
        Me.btnCliente.TabIndex = 3
        '
        'lblCliente
        '
        Me.lblCliente.AutoSize = True
        Me.lblCliente.Location = New System.Drawing.Point(3, 72)
        Me.lblCliente.Text = "Fornitore di riferimento"
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.TabIndex = 4
        '
        'cmbFornitore
        '
        Me.cmbFornitore.Location = New System.Drawing.Point(3, 89)
        Me.cmbFornitore.Size = New System.Drawing.Size(235, 21)
        Me.cmbFornitore.Name = "cmbFornitore"
        Me.cmbFornitore.TabIndex = 5
        '
        'btnFornitore
        '
        Me.btnFornitore.Location = New System.Drawing.Point(243, 88)
        Me.btnFornitore.Size = New System.Drawing.Size(28, 23)
        Me.btnFornitore.Text = "..."
        Me.btnFornitore.Name = "btnFornitore"
        Me.btnFornitore.TabIndex = 6
        '
        'pan_Agente
        '
        Me.pan_Agente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Agente.Size = New System.Drawing.Size(278, 60)
        Me.pan_Agente.Controls.Add(Me.mnu_Agente)
        Me.pan_Agente.Controls.Add(Me.cmbAgente)
        Me.pan_Agente.Controls.Add(Me.btnAgente)
        Me.pan_Agente.Controls.Add(Me.lnkDelFiltroAgente)
        Me.pan_Agente.Name = "pan_Agente"
        Me.pan_Agente.TabIndex = 6
        '
        'mnu_Agente
        '
        Me.mnu_Agente.AutoSize = True
        Me.mnu_Agente.Location = New System.Drawing.Point(3, 3)
        Me.mnu_Agente.Text = "Agente"
        Me.mnu_Agente.Name = "mnu_Agente"
        Me.mnu_Agente.TabIndex = 0
        '
        'cmbAgente
        '
        Me.cmbAgente.Location = New System.Drawing.Point(3, 27)
        Me.cmbAgente.Size = New System.Drawing.Size(200, 21)
        Me.cmbAgente.Name = "cmbAgente"
        Me.cmbAgente.TabIndex = 1
        '
        'btnAgente
        '
        Me.btnAgente.Location = New System.Drawing.Point(208, 26)
        Me.btnAgente.Size = New System.Drawing.Size(28, 23)
        Me.btnAgente.Text = "..."
        Me.btnAgente.Name = "btnAgente"
        Me.btnAgente.TabIndex = 2
        '
        'lnkDelFiltroAgente
        '
        Me.lnkDelFiltroAgente.AutoSize = True
        Me.lnkDelFiltroAgente.Location = New System.Drawing.Point(242, 30)
        Me.lnkDelFiltroAgente.Text = "X"
        Me.lnkDelFiltroAgente.Name = "lnkDelFiltroAgente"
        Me.lnkDelFiltroAgente.TabIndex = 3
        '
        'pan_TipoConto
        '
        Me.pan_TipoConto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_TipoConto.Size = New System.Drawing.Size(278, 150)
        Me.pan_TipoConto.Controls.Add(Me.mnu_TipoConto)
        Me.pan_TipoConto.Controls.Add(Me.Label24)
        Me.pan_TipoConto.Controls.Add(Me.txtConto)
        Me.pan_TipoConto.Controls.Add(Me.Label25)
        Me.pan_TipoConto.Controls.Add(Me.txtDescrizioneConto)
        Me.pan_TipoConto.Controls.Add(Me.btnApriElenco)
        Me.pan_TipoConto.Controls.Add(Me.btnApriDlgConti)
        Me.pan_TipoConto.Controls.Add(Me.lblErr)
        Me.pan_TipoConto.Controls.Add(Me.Label101)
        Me.pan_TipoConto.Controls.Add(Me.txtIDConto)
        Me.pan_TipoConto.Controls.Add(Me.lnkDelFiltroTipoConto)
        Me.pan_TipoConto.Name = "pan_TipoConto"
        Me.pan_TipoConto.TabIndex = 7
        '
        'mnu_TipoConto
        '
        Me.mnu_TipoConto.AutoSize = True
        Me.mnu_TipoConto.Location = New System.Drawing.Point(3, 3)
        Me.mnu_TipoConto.Text = "Tipo conto"
        Me.mnu_TipoConto.Name = "mnu_TipoConto"
        Me.mnu_TipoConto.TabIndex = 0
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 27)
        Me.Label24.Text = "Conto"
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 1
        '
        'txtConto
        '
        Me.txtConto.Location = New System.Drawing.Point(3, 44)
        Me.txtConto.Size = New System.Drawing.Size(80, 20)
        Me.txtConto.Name = "txtConto"
        Me.txtConto.TabIndex = 2
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(90, 27)
        Me.Label25.Text = "Descrizione conto"
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 3
        '
        'txtDescrizioneConto
        '
        Me.txtDescrizioneConto.Location = New System.Drawing.Point(90, 44)
        Me.txtDescrizioneConto.Size = New System.Drawing.Size(150, 20)
        Me.txtDescrizioneConto.Name = "txtDescrizioneConto"
        Me.txtDescrizioneConto.TabIndex = 4
        '
        'btnApriElenco
        '
        Me.btnApriElenco.Location = New System.Drawing.Point(243, 43)
        Me.btnApriElenco.Size = New System.Drawing.Size(28, 23)
        Me.btnApriElenco.Text = "..."
        Me.btnApriElenco.Name = "btnApriElenco"
        Me.btnApriElenco.TabIndex = 5
        '
        'btnApriDlgConti
        '
        Me.btnApriDlgConti.Location = New System.Drawing.Point(243, 70)
        Me.btnApriDlgConti.Size = New System.Drawing.Size(28, 23)
        Me.btnApriDlgConti.Text = "?"
        Me.btnApriDlgConti.Name = "btnApriDlgConti"
        Me.btnApriDlgConti.TabIndex = 6
        '
        'lblErr
        '
        Me.lblErr.AutoSize = True
        Me.lblErr.ForeColor = System.Drawing.Color.Red
        Me.lblErr.Location = New System.Drawing.Point(3, 70)
        Me.lblErr.Text = "Conto inesistente"
        Me.lblErr.Visible = False
        Me.lblErr.Name = "lblErr"
        Me.lblErr.TabIndex = 7
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(3, 100)
        Me.Label101.Text = "Invio sul conto per cercarlo"
        Me.Label101.Name = "Label101"
        Me.Label101.TabIndex = 8
        '
        'txtIDConto
        '
        Me.txtIDConto.Location = New System.Drawing.Point(200, 120)
        Me.txtIDConto.Size = New System.Drawing.Size(40, 20)
        Me.txtIDConto.Visible = False
        Me.txtIDConto.Name = "txtIDConto"
        Me.txtIDConto.TabIndex = 9
        '
        'lnkDelFiltroTipoConto
        '
        Me.lnkDelFiltroTipoConto.AutoSize = True
        Me.lnkDelFiltroTipoConto.Location = New System.Drawing.Point(3, 125)
        Me.lnkDelFiltroTipoConto.Text = "Elimina filtro"
        Me.lnkDelFiltroTipoConto.Name = "lnkDelFiltroTipoConto"
        Me.lnkDelFiltroTipoConto.TabIndex = 10
        '
        'pan_LottoSeriale
        '
        Me.pan_LottoSeriale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_LottoSeriale.Size = New System.Drawing.Size(278, 70)
        Me.pan_LottoSeriale.Controls.Add(Me.mnu_LottoSeriale)
        Me.pan_LottoSeriale.Controls.Add(Me.Label17)
        Me.pan_LottoSeriale.Controls.Add(Me.txtLottoSeriale)
        Me.pan_LottoSeriale.Controls.Add(Me.Panel10)
        Me.pan_LottoSeriale.Name = "pan_LottoSeriale"
        Me.pan_LottoSeriale.TabIndex = 8
        '
        'mnu_LottoSeriale
        '
        Me.mnu_LottoSeriale.AutoSize = True
        Me.mnu_LottoSeriale.Location = New System.Drawing.Point(3, 3)
        Me.mnu_LottoSeriale.Text = "Lotto / seriale"
        Me.mnu_LottoSeriale.Name = "mnu_LottoSeriale"
        Me.mnu_LottoSeriale.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 27)
        Me.Label17.Text = "Lotto/seriale"
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 1
        '
        'txtLottoSeriale
        '
        Me.txtLottoSeriale.Location = New System.Drawing.Point(100, 24)
        Me.txtLottoSeriale.Size = New System.Drawing.Size(170, 20)
        Me.txtLottoSeriale.Name = "txtLottoSeriale"
        Me.txtLottoSeriale.TabIndex = 2
        '
        'Panel10
        '
        Me.Panel10.Location = New System.Drawing.Point(100, 46)
        Me.Panel10.Size = New System.Drawing.Size(170, 20)
        Me.Panel10.Controls.Add(Me.opzCheiniziaPer_SerialeLotto)
        Me.Panel10.Controls.Add(Me.opzUgualeA_SerialeLotto)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.TabIndex = 3
        '
        'opzCheiniziaPer_SerialeLotto
        '
        Me.opzCheiniziaPer_SerialeLotto.Checked = True
        Me.opzCheiniziaPer_SerialeLotto.Location = New System.Drawing.Point(0, 0)
        Me.opzCheiniziaPer_SerialeLotto.Size = New System.Drawing.Size(80, 20)
        Me.opzCheiniziaPer_SerialeLotto.Text = "inizia per"
        Me.opzCheiniziaPer_SerialeLotto.Name = "opzCheiniziaPer_SerialeLotto"
        Me.opzCheiniziaPer_SerialeLotto.TabIndex = 0
        '
        'opzUgualeA_SerialeLotto
        '
        Me.opzUgualeA_SerialeLotto.Location = New System.Drawing.Point(85, 0)
        Me.opzUgualeA_SerialeLotto.Size = New System.Drawing.Size(80, 20)
        Me.opzUgualeA_SerialeLotto.Text = "uguale a"
        Me.opzUgualeA_SerialeLotto.Name = "opzUgualeA_SerialeLotto"
        Me.opzUgualeA_SerialeLotto.TabIndex = 1
        '
        'pan_TagliaCOlori
        '
        Me.pan_TagliaCOlori.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_TagliaCOlori.Size = New System.Drawing.Size(278, 70)
        Me.pan_TagliaCOlori.Controls.Add(Me.mnu_TagliaColori)
        Me.pan_TagliaCOlori.Controls.Add(Me.Label13)
        Me.pan_TagliaCOlori.Controls.Add(Me.txtTaglia)
        Me.pan_TagliaCOlori.Controls.Add(Me.txtColore)
        Me.pan_TagliaCOlori.Name = "pan_TagliaCOlori"
        Me.pan_TagliaCOlori.TabIndex = 9
        '
        'mnu_TagliaColori
        '
        Me.mnu_TagliaColori.AutoSize = True
        Me.mnu_TagliaColori.Location = New System.Drawing.Point(3, 3)
        Me.mnu_TagliaColori.Text = "Taglia / colore"
        Me.mnu_TagliaColori.Name = "mnu_TagliaColori"
        Me.mnu_TagliaColori.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 27)
        Me.Label13.Text = "Taglia / colore"
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 1
        '
        'txtTaglia
        '
        Me.txtTaglia.Location = New System.Drawing.Point(100, 24)
        Me.txtTaglia.Size = New System.Drawing.Size(80, 20)
        Me.txtTaglia.Name = "txtTaglia"
        Me.txtTaglia.TabIndex = 2
        '
        'txtColore
        '
        Me.txtColore.Location = New System.Drawing.Point(185, 24)
        Me.txtColore.Size = New System.Drawing.Size(85, 20)
        Me.txtColore.Name = "txtColore"
        Me.txtColore.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 8)
        Me.Label6.Text = "Qta entrata"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 0
        '
        'lblTotQtaMerceEntrata
        '
        Me.lblTotQtaMerceEntrata.AutoSize = True
        Me.lblTotQtaMerceEntrata.Location = New System.Drawing.Point(90, 8)
        Me.lblTotQtaMerceEntrata.Text = "0"
        Me.lblTotQtaMerceEntrata.Name = "lblTotQtaMerceEntrata"
        Me.lblTotQtaMerceEntrata.TabIndex = 1
        '
        'EticTotImportoMerceEntrata
        '
        Me.EticTotImportoMerceEntrata.AutoSize = True
        Me.EticTotImportoMerceEntrata.Location = New System.Drawing.Point(170, 8)
        Me.EticTotImportoMerceEntrata.Text = "Importo (iva escl.)"
        Me.EticTotImportoMerceEntrata.Name = "EticTotImportoMerceEntrata"
        Me.EticTotImportoMerceEntrata.TabIndex = 2
        '
        'lblTotImportoMerceEntrata
        '
        Me.lblTotImportoMerceEntrata.AutoSize = True
        Me.lblTotImportoMerceEntrata.Location = New System.Drawing.Point(290, 8)
        Me.lblTotImportoMerceEntrata.Text = "0"
        Me.lblTotImportoMerceEntrata.Name = "lblTotImportoMerceEntrata"
        Me.lblTotImportoMerceEntrata.TabIndex = 3
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(5, 32)
        Me.Label21.Text = "Qta uscita"
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 4
        '
        'lblTotQtaMerceUscita
        '
        Me.lblTotQtaMerceUscita.AutoSize = True
        Me.lblTotQtaMerceUscita.Location = New System.Drawing.Point(90, 32)
        Me.lblTotQtaMerceUscita.Text = "0"
        Me.lblTotQtaMerceUscita.Name = "lblTotQtaMerceUscita"
        Me.lblTotQtaMerceUscita.TabIndex = 5
        '
        'EticTotImportoMerceUscita
        '
        Me.EticTotImportoMerceUscita.AutoSize = True
        Me.EticTotImportoMerceUscita.Location = New System.Drawing.Point(170, 32)
        Me.EticTotImportoMerceUscita.Text = "Importo (iva escl.)"
        Me.EticTotImportoMerceUscita.Name = "EticTotImportoMerceUscita"
        Me.EticTotImportoMerceUscita.TabIndex = 6
        '
        'lblTotImportoMerceUscita
        '
        Me.lblTotImportoMerceUscita.AutoSize = True
        Me.lblTotImportoMerceUscita.Location = New System.Drawing.Point(290, 32)
        Me.lblTotImportoMerceUscita.Text = "0"
        Me.lblTotImportoMerceUscita.Name = "lblTotImportoMerceUscita"
        Me.lblTotImportoMerceUscita.TabIndex = 7
        '
        'lblTotRIcavo
        '
        Me.lblTotRIcavo.AutoSize = True
        Me.lblTotRIcavo.Location = New System.Drawing.Point(5, 56)
        Me.lblTotRIcavo.Text = "RICAVO (iva escl.)"
        Me.lblTotRIcavo.Name = "lblTotRIcavo"
        Me.lblTotRIcavo.TabIndex = 8
        '
        'lblRicavo
        '
        Me.lblRicavo.AutoSize = True
        Me.lblRicavo.Location = New System.Drawing.Point(170, 56)
        Me.lblRicavo.Text = "0"
        Me.lblRicavo.Name = "lblRicavo"
        Me.lblRicavo.TabIndex = 9
        '
        'panTotQtaContiExtra
        '
        Me.panTotQtaContiExtra.Location = New System.Drawing.Point(400, 0)
        Me.panTotQtaContiExtra.Size = New System.Drawing.Size(600, 105)
        Me.panTotQtaContiExtra.Controls.Add(Me.Panel13)
        Me.panTotQtaContiExtra.Controls.Add(Me.Panel14)
        Me.panTotQtaContiExtra.Controls.Add(Me.Panel15)
        Me.panTotQtaContiExtra.Controls.Add(Me.Panel16)
        Me.panTotQtaContiExtra.Controls.Add(Me.Panel12)
        Me.panTotQtaContiExtra.Name = "panTotQtaContiExtra"
        Me.panTotQtaContiExtra.TabIndex = 10
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Location = New System.Drawing.Point(0, 3)
        Me.Panel13.Size = New System.Drawing.Size(115, 70)
        Me.Panel13.Controls.Add(Me.lblContoAssociato1)
        Me.Panel13.Controls.Add(Me.lblQtaEntrataConto1)
        Me.Panel13.Controls.Add(Me.lblQtaUscitaConto1)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.TabIndex = 0
        '
        'lblContoAssociato1
        '
        Me.lblContoAssociato1.AutoSize = True
        Me.lblContoAssociato1.Location = New System.Drawing.Point(3, 3)
        Me.lblContoAssociato1.Text = "SOST"
        Me.lblContoAssociato1.Name = "lblContoAssociato1"
        Me.lblContoAssociato1.TabIndex = 0
        '
        'lblQtaEntrataConto1
        '
        Me.lblQtaEntrataConto1.AutoSize = True
        Me.lblQtaEntrataConto1.Location = New System.Drawing.Point(3, 25)
        Me.lblQtaEntrataConto1.Text = "0"
        Me.lblQtaEntrataConto1.Name = "lblQtaEntrataConto1"
        Me.lblQtaEntrataConto1.TabIndex = 1
        '
        'lblQtaUscitaConto1
        '
        Me.lblQtaUscitaConto1.AutoSize = True
        Me.lblQtaUscitaConto1.Location = New System.Drawing.Point(3, 45)
        Me.lblQtaUscitaConto1.Text = "0"
        Me.lblQtaUscitaConto1.Name = "lblQtaUscitaConto1"
        Me.lblQtaUscitaConto1.TabIndex = 2
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Location = New System.Drawing.Point(118, 3)
        Me.Panel14.Size = New System.Drawing.Size(115, 70)
        Me.Panel14.Controls.Add(Me.lblContoAssociato2)
        Me.Panel14.Controls.Add(Me.lblQtaEntrataConto2)
        Me.Panel14.Controls.Add(Me.lblQtaUscitaConto2)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.TabIndex = 1
        '
        'lblContoAssociato2
        '
        Me.lblContoAssociato2.AutoSize = True
        Me.lblContoAssociato2.Location = New System.Drawing.Point(3, 3)
        Me.lblContoAssociato2.Text = "RESIV"
        Me.lblContoAssociato2.Name = "lblContoAssociato2"
        Me.lblContoAssociato2.TabIndex = 0
        '
        'lblQtaEntrataConto2
        '
        Me.lblQtaEntrataConto2.AutoSize = True
        Me.lblQtaEntrataConto2.Location = New System.Drawing.Point(3, 25)
        Me.lblQtaEntrataConto2.Text = "0"
        Me.lblQtaEntrataConto2.Name = "lblQtaEntrataConto2"
        Me.lblQtaEntrataConto2.TabIndex = 1
        '
        'lblQtaUscitaConto2
        '
        Me.lblQtaUscitaConto2.AutoSize = True
        Me.lblQtaUscitaConto2.Location = New System.Drawing.Point(3, 45)
        Me.lblQtaUscitaConto2.Text = "0"
        Me.lblQtaUscitaConto2.Name = "lblQtaUscitaConto2"
        Me.lblQtaUscitaConto2.TabIndex = 2
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Location = New System.Drawing.Point(236, 3)
        Me.Panel15.Size = New System.Drawing.Size(115, 70)
        Me.Panel15.Controls.Add(Me.lblContoAssociato3)
        Me.Panel15.Controls.Add(Me.lblQtaEntrataConto3)
        Me.Panel15.Controls.Add(Me.lblQtaUscitaConto3)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.TabIndex = 2
        '
        'lblContoAssociato3
        '
        Me.lblContoAssociato3.AutoSize = True
        Me.lblContoAssociato3.Location = New System.Drawing.Point(3, 3)
        Me.lblContoAssociato3.Text = "COMG"
        Me.lblContoAssociato3.Name = "lblContoAssociato3"
        Me.lblContoAssociato3.TabIndex = 0
        '
        'lblQtaEntrataConto3
        '
        Me.lblQtaEntrataConto3.AutoSize = True
        Me.lblQtaEntrataConto3.Location = New System.Drawing.Point(3, 25)
        Me.lblQtaEntrataConto3.Text = "0"
        Me.lblQtaEntrataConto3.Name = "lblQtaEntrataConto3"
        Me.lblQtaEntrataConto3.TabIndex = 1
        '
        'lblQtaUscitaConto3
        '
        Me.lblQtaUscitaConto3.AutoSize = True
        Me.lblQtaUscitaConto3.Location = New System.Drawing.Point(3, 45)
        Me.lblQtaUscitaConto3.Text = "0"
        Me.lblQtaUscitaConto3.Name = "lblQtaUscitaConto3"
        Me.lblQtaUscitaConto3.TabIndex = 2
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Location = New System.Drawing.Point(354, 3)
        Me.Panel16.Size = New System.Drawing.Size(115, 70)
        Me.Panel16.Controls.Add(Me.lblContoAssociato4)
        Me.Panel16.Controls.Add(Me.lblQtaEntrataConto4)
        Me.Panel16.Controls.Add(Me.lblQtaUscitaConto4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.TabIndex = 3
        '
        'lblContoAssociato4
        '
        Me.lblContoAssociato4.AutoSize = True
        Me.lblContoAssociato4.Location = New System.Drawing.Point(3, 3)
        Me.lblContoAssociato4.Text = "USOINT"
        Me.lblContoAssociato4.Name = "lblContoAssociato4"
        Me.lblContoAssociato4.TabIndex = 0
        '
        'lblQtaEntrataConto4
        '
        Me.lblQtaEntrataConto4.AutoSize = True
        Me.lblQtaEntrataConto4.Location = New System.Drawing.Point(3, 25)
        Me.lblQtaEntrataConto4.Text = "0"
        Me.lblQtaEntrataConto4.Name = "lblQtaEntrataConto4"
        Me.lblQtaEntrataConto4.TabIndex = 1
        '
        'lblQtaUscitaConto4
        '
        Me.lblQtaUscitaConto4.AutoSize = True
        Me.lblQtaUscitaConto4.Location = New System.Drawing.Point(3, 45)
        Me.lblQtaUscitaConto4.Text = "0"
        Me.lblQtaUscitaConto4.Name = "lblQtaUscitaConto4"
        Me.lblQtaUscitaConto4.TabIndex = 2
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Location = New System.Drawing.Point(472, 3)
        Me.Panel12.Size = New System.Drawing.Size(115, 70)
        Me.Panel12.Controls.Add(Me.lblContoAssociato5)
        Me.Panel12.Controls.Add(Me.lblQtaEntrataConto5)
        Me.Panel12.Controls.Add(Me.lblQtaUscitaConto5)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.TabIndex = 4
        '
        'lblContoAssociato5
        '
        Me.lblContoAssociato5.AutoSize = True
        Me.lblContoAssociato5.Location = New System.Drawing.Point(3, 3)
        Me.lblContoAssociato5.Text = "InVisione"
        Me.lblContoAssociato5.Name = "lblContoAssociato5"
        Me.lblContoAssociato5.TabIndex = 0
        '
        'lblQtaEntrataConto5
        '
        Me.lblQtaEntrataConto5.AutoSize = True
        Me.lblQtaEntrataConto5.Location = New System.Drawing.Point(3, 25)
        Me.lblQtaEntrataConto5.Text = "0"
        Me.lblQtaEntrataConto5.Name = "lblQtaEntrataConto5"
        Me.lblQtaEntrataConto5.TabIndex = 1
        '
        'lblQtaUscitaConto5
        '
        Me.lblQtaUscitaConto5.AutoSize = True
        Me.lblQtaUscitaConto5.Location = New System.Drawing.Point(3, 45)
        Me.lblQtaUscitaConto5.Text = "0"
        Me.lblQtaUscitaConto5.Name = "lblQtaUscitaConto5"
        Me.lblQtaUscitaConto5.TabIndex = 2
        '
        'btStampa
        '
        Me.btStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btStampa.Location = New System.Drawing.Point(1090, 35)
        Me.btStampa.Size = New System.Drawing.Size(85, 30)
        Me.btStampa.Text = "Stampa"
        Me.btStampa.Name = "btStampa"
        Me.btStampa.TabIndex = 11
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.Location = New System.Drawing.Point(1185, 35)
        Me.btnChiudi.Size = New System.Drawing.Size(85, 30)
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.TabIndex = 12
        '
        'IDArticolo
        '
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.HeaderText = "IDArticolo"
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.ReadOnly = True
        Me.IDArticolo.Visible = False
        '
        'DataOperazione
        '
        Me.DataOperazione.DataPropertyName = "DataOperazione"
        Me.DataOperazione.HeaderText = "Data"
        Me.DataOperazione.Name = "DataOperazione"
        Me.DataOperazione.ReadOnly = True
        '
        'CodiceArticolo
        '
        Me.CodiceArticolo.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticolo.HeaderText = "Codice"
        Me.CodiceArticolo.Name = "CodiceArticolo"
        Me.CodiceArticolo.ReadOnly = True
        '
        'Descrizione
        '
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        '
        'UM
        '
        Me.UM.DataPropertyName = "UM"
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.ReadOnly = True
        '
        'colLottoSeriale
        '
        Me.colLottoSeriale.DataPropertyName = "SerialeLotto"
        Me.colLottoSeriale.HeaderText = "Lotto/Seriale"
        Me.colLottoSeriale.Name = "colLottoSeriale"
        Me.colLottoSeriale.ReadOnly = True
        '
        'col_Taglia
        '
        Me.col_Taglia.DataPropertyName = "Taglia"
        Me.col_Taglia.HeaderText = "Taglia"
        Me.col_Taglia.Name = "col_Taglia"
        Me.col_Taglia.ReadOnly = True
        '
        'col_Colore
        '
        Me.col_Colore.DataPropertyName = "Colore"
        Me.col_Colore.HeaderText = "Colore"
        Me.col_Colore.Name = "col_Colore"
        Me.col_Colore.ReadOnly = True
        '
        'Caricato
        '
        Me.Caricato.DataPropertyName = "Caricato"
        Me.Caricato.HeaderText = "Caricato"
        Me.Caricato.Name = "Caricato"
        Me.Caricato.ReadOnly = True
        '
        'Scaricato
        '
        Me.Scaricato.DataPropertyName = "Scaricato"
        Me.Scaricato.HeaderText = "Scaricato"
        Me.Scaricato.Name = "Scaricato"
        Me.Scaricato.ReadOnly = True
        '
        'Giacenza
        '
        Me.Giacenza.DataPropertyName = "Giacenza"
        Me.Giacenza.HeaderText = "Giacenza"
        Me.Giacenza.Name = "Giacenza"
        Me.Giacenza.ReadOnly = True
        '
        'colPrezzoUnitario
        '
        Me.colPrezzoUnitario.DataPropertyName = "PrezzoUnitario"
        Me.colPrezzoUnitario.HeaderText = "Prezzo unitario"
        Me.colPrezzoUnitario.Name = "colPrezzoUnitario"
        Me.colPrezzoUnitario.ReadOnly = True
        '
        'colPrzUnitarioIvato
        '
        Me.colPrzUnitarioIvato.DataPropertyName = "PrzUnitarioIvato"
        Me.colPrzUnitarioIvato.HeaderText = "Prezzo unitario ivato"
        Me.colPrzUnitarioIvato.Name = "colPrzUnitarioIvato"
        Me.colPrzUnitarioIvato.ReadOnly = True
        '
        'col_ImportoTotale
        '
        Me.col_ImportoTotale.DataPropertyName = "ImportoTotale"
        Me.col_ImportoTotale.HeaderText = "Importo"
        Me.col_ImportoTotale.Name = "col_ImportoTotale"
        Me.col_ImportoTotale.ReadOnly = True
        '
        'col_ImportoTotIvato
        '
        Me.col_ImportoTotIvato.DataPropertyName = "ImportoTotIvato"
        Me.col_ImportoTotIvato.HeaderText = "Importo ivato"
        Me.col_ImportoTotIvato.Name = "col_ImportoTotIvato"
        Me.col_ImportoTotIvato.ReadOnly = True
        '
        'colTotImponibileRicavo
        '
        Me.colTotImponibileRicavo.DataPropertyName = "TotImponibileRicavo"
        Me.colTotImponibileRicavo.HeaderText = "Ricavo"
        Me.colTotImponibileRicavo.Name = "colTotImponibileRicavo"
        Me.colTotImponibileRicavo.ReadOnly = True
        '
        'TipoMovimento
        '
        Me.TipoMovimento.DataPropertyName = "TipoMovimento"
        Me.TipoMovimento.HeaderText = "Movimento"
        Me.TipoMovimento.Name = "TipoMovimento"
        Me.TipoMovimento.ReadOnly = True
        '
        'colCausale
        '
        Me.colCausale.DataPropertyName = "Causale"
        Me.colCausale.HeaderText = "Causale"
        Me.colCausale.Name = "colCausale"
        Me.colCausale.ReadOnly = True
        '
        'colMagazzino
        '
        Me.colMagazzino.DataPropertyName = "Magazzino"
        Me.colMagazzino.HeaderText = "Magazzino"
        Me.colMagazzino.Name = "colMagazzino"
        Me.colMagazzino.ReadOnly = True
        '
        'colRagSociale
        '
        Me.colRagSociale.DataPropertyName = "RagSociale_DescNominativo"
        Me.colRagSociale.HeaderText = "Rag. sociale"
        Me.colRagSociale.Name = "colRagSociale"
        Me.colRagSociale.ReadOnly = True
        '
        'colFornitore
        '
        Me.colFornitore.DataPropertyName = "NomeFornitoreRiferimento"
        Me.colFornitore.HeaderText = "Fornitore"
        Me.colFornitore.Name = "colFornitore"
        Me.colFornitore.ReadOnly = True
        '
        'colTipoConto
        '
        Me.colTipoConto.DataPropertyName = "TipoConto"
        Me.colTipoConto.HeaderText = "Tipo conto"
        Me.colTipoConto.Name = "colTipoConto"
        Me.colTipoConto.ReadOnly = True
        '
        'CodContropartita
        '
        Me.CodContropartita.DataPropertyName = "CodContropartita"
        Me.CodContropartita.HeaderText = "Contropartita"
        Me.CodContropartita.Name = "CodContropartita"
        Me.CodContropartita.ReadOnly = True
        '
        'IDcategorie
        '
        Me.IDcategorie.DataPropertyName = "IDcategorie"
        Me.IDcategorie.HeaderText = "IDcategorie"
        Me.IDcategorie.Name = "IDcategorie"
        Me.IDcategorie.ReadOnly = True
        Me.IDcategorie.Visible = False
        '
        'IDMagazzino
        '
        Me.IDMagazzino.DataPropertyName = "IDMagazzino"
        Me.IDMagazzino.HeaderText = "IDMagazzino"
        Me.IDMagazzino.Name = "IDMagazzino"
        Me.IDMagazzino.ReadOnly = True
        Me.IDMagazzino.Visible = False
        '
        'colIDDoc
        '
        Me.colIDDoc.DataPropertyName = "IDDocumento"
        Me.colIDDoc.HeaderText = "IDDocumento"
        Me.colIDDoc.Name = "colIDDoc"
        Me.colIDDoc.ReadOnly = True
        Me.colIDDoc.Visible = False
        '
        'ColIDTipoDoc
        '
        Me.ColIDTipoDoc.DataPropertyName = "IDTipoDoc"
        Me.ColIDTipoDoc.HeaderText = "IDTipoDoc"
        Me.ColIDTipoDoc.Name = "ColIDTipoDoc"
        Me.ColIDTipoDoc.ReadOnly = True
        Me.ColIDTipoDoc.Visible = False
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        '
        'DTStatisticheVenditaBindingSource
        '
        Me.DTStatisticheVenditaBindingSource.DataSource = Me.DataSet1
        '
        'FrmStatisticheArticoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 760)
        Me.Controls.Add(Me.dgStatistiche)
        Me.Controls.Add(Me.FlowPanelFiltri)
        Me.Controls.Add(Me.Panel17)
        Me.Name = "FrmStatisticheArticoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statistiche articoli"
        Me.FlowPanelFiltri.ResumeLayout(False)
        Me.FlowPanelFiltri.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.panPeriodo.ResumeLayout(False)
        Me.panPeriodo.PerformLayout()
        Me.panDateRicerca.ResumeLayout(False)
        Me.panDateRicerca.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.panDocVendite.ResumeLayout(False)
        Me.panDocVendite.PerformLayout()
        Me.panDocAcquisto.ResumeLayout(False)
        Me.panDocAcquisto.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.panVisNumArticolo.ResumeLayout(False)
        Me.panVisNumArticolo.PerformLayout()
        Me.pan_FiltroMagazzino.ResumeLayout(False)
        Me.pan_FiltroMagazzino.PerformLayout()
        Me.pan_ClienteFornitore.ResumeLayout(False)
        Me.pan_ClienteFornitore.PerformLayout()
        Me.pan_Agente.ResumeLayout(False)
        Me.pan_Agente.PerformLayout()
        Me.pan_TipoConto.ResumeLayout(False)
        Me.pan_TipoConto.PerformLayout()
        Me.pan_LottoSeriale.ResumeLayout(False)
        Me.pan_LottoSeriale.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.pan_TagliaCOlori.ResumeLayout(False)
        Me.pan_TagliaCOlori.PerformLayout()
        Me.panTotQtaContiExtra.ResumeLayout(False)
        Me.panTotQtaContiExtra.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.dgStatistiche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTStatisticheVenditaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
