Partial Class Form_SituazioniScorte
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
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
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SituazioniScorte))
        Me.dgSituazioneScorte = New System.Windows.Forms.DataGridView()
        Me.txtNumRecord = New System.Windows.Forms.TextBox()
        Me.panQtaCaricare = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtQtaDaCar = New System.Windows.Forms.TextBox()
        Me.btnSeleziona = New System.Windows.Forms.Button()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.lblDescrizione = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbStatoScorte = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtIDFornitore = New System.Windows.Forms.TextBox()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnCreaOrdineAlFornitore = New System.Windows.Forms.Button()
        Me.btnCLose = New System.Windows.Forms.Button()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtFornitore = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PanRicerche = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LinkCancBarcode = New System.Windows.Forms.LinkLabel()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lnkRimuoviFiltroFornitore = New System.Windows.Forms.LinkLabel()
        Me.panOpzFiltraCodArt = New System.Windows.Forms.Panel()
        Me.opzUgualeACodArt = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneCodArt = New System.Windows.Forms.RadioButton()
        Me.opzCheIniziaPerCodArt = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblDaOrdinare = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lnkDeselezionaTutti = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lnkDeseleziona = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lnkConfermaSelezionati = New System.Windows.Forms.LinkLabel()
        Me.lnkSeleziona = New System.Windows.Forms.LinkLabel()
        Me.ContextMenuStampa = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuStampaSelezionati = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStampaVisualizzati = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabSituazione = New System.Windows.Forms.TabPage()
        Me.TabAndamento = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.btnCercaPerDate = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.dteDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LinkCancBarcode2 = New System.Windows.Forms.LinkLabel()
        Me.txtBarcode2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lnkRimuoviFiltroFornitore2 = New System.Windows.Forms.LinkLabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.opzUgualeACodArt2 = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneCodArt2 = New System.Windows.Forms.RadioButton()
        Me.opzCheIniziaPerCodArt2 = New System.Windows.Forms.RadioButton()
        Me.txtIDFornitore2 = New System.Windows.Forms.TextBox()
        Me.btnApriDlgAnagrafica2 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.opzCheiniziaPerDescr2 = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneDescr2 = New System.Windows.Forms.RadioButton()
        Me.txtFornitore2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtCodArticolo2 = New System.Windows.Forms.TextBox()
        Me.cmbMagazzino2 = New System.Windows.Forms.ComboBox()
        Me.txtDescrizione2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.dgAndamentoScorte = New System.Windows.Forms.DataGridView()
        Me.PanelAndamento = New System.Windows.Forms.Panel()
        Me.LBL_PanAndamento = New System.Windows.Forms.Label()
        Me.PanelSituazione = New System.Windows.Forms.Panel()
        Me.LBL_PanSituazione = New System.Windows.Forms.Label()
        Me.PanelBTnPanel = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.seleziona = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_ModArticolo = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Assemblato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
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
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDcategorie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtàDisponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtàMinima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_QtàOrdinata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_QtàRiordino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_QtàVenduta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataUltimoScarico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_QtàVendutaGiornaliera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataFinescorta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagraficaFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArticolo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ModArticolo2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colPrezzoUnitarioMedio2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCaricato2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colScaricato2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGiacenzaForn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colValoreMerceInMag2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotaleAcquistato2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotaleScaricato2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotRicavo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgSituazioneScorte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panQtaCaricare.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanRicerche.SuspendLayout()
        Me.panOpzFiltraCodArt.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStampa.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabSituazione.SuspendLayout()
        Me.TabAndamento.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.panDateRicerca.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.dgAndamentoScorte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAndamento.SuspendLayout()
        Me.PanelSituazione.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgSituazioneScorte
        '
        Me.dgSituazioneScorte.AllowUserToAddRows = False
        Me.dgSituazioneScorte.AllowUserToDeleteRows = False
        Me.dgSituazioneScorte.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgSituazioneScorte.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgSituazioneScorte.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSituazioneScorte.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDArticolo, Me.seleziona, Me.CodiceArticolo, Me.Barcode, Me.IDcategorie, Me.Descrizione, Me.UM, Me.col_ModArticolo, Me.PrezzoFornitore, Me.QtàDisponibile, Me.QtàMinima, Me.col_QtàOrdinata, Me.col_QtàRiordino, Me.col_QtàVenduta, Me.col_DataUltimoScarico, Me.col_QtàVendutaGiornaliera, Me.col_DataFinescorta, Me.DescrizioneNominativo, Me.Assemblato, Me.IDMagazzino, Me.IDAnagraficaFornitore})
        Me.dgSituazioneScorte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgSituazioneScorte.Location = New System.Drawing.Point(276, 6)
        Me.dgSituazioneScorte.Name = "dgSituazioneScorte"
        Me.dgSituazioneScorte.RowHeadersVisible = False
        Me.dgSituazioneScorte.RowHeadersWidth = 4
        Me.dgSituazioneScorte.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgSituazioneScorte.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgSituazioneScorte.RowTemplate.Height = 20
        Me.dgSituazioneScorte.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSituazioneScorte.Size = New System.Drawing.Size(776, 515)
        Me.dgSituazioneScorte.TabIndex = 0
        '
        'txtNumRecord
        '
        Me.txtNumRecord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNumRecord.Location = New System.Drawing.Point(27, 13)
        Me.txtNumRecord.Name = "txtNumRecord"
        Me.txtNumRecord.Size = New System.Drawing.Size(49, 22)
        Me.txtNumRecord.TabIndex = 708
        Me.txtNumRecord.Visible = False
        '
        'panQtaCaricare
        '
        Me.panQtaCaricare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panQtaCaricare.Controls.Add(Me.Label1)
        Me.panQtaCaricare.Controls.Add(Me.txtQtaDaCar)
        Me.panQtaCaricare.Controls.Add(Me.btnSeleziona)
        Me.panQtaCaricare.Location = New System.Drawing.Point(174, 0)
        Me.panQtaCaricare.Name = "panQtaCaricare"
        Me.panQtaCaricare.Size = New System.Drawing.Size(268, 42)
        Me.panQtaCaricare.TabIndex = 472
        Me.panQtaCaricare.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(10, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 15)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Qtà da caricare:"
        '
        'txtQtaDaCar
        '
        Me.txtQtaDaCar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQtaDaCar.Location = New System.Drawing.Point(102, 14)
        Me.txtQtaDaCar.Name = "txtQtaDaCar"
        Me.txtQtaDaCar.Size = New System.Drawing.Size(49, 22)
        Me.txtQtaDaCar.TabIndex = 2
        Me.txtQtaDaCar.Text = "1"
        Me.txtQtaDaCar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSeleziona
        '
        Me.btnSeleziona.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSeleziona.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSeleziona.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSeleziona.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleziona.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSeleziona.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleziona.ForeColor = System.Drawing.Color.Black
        Me.btnSeleziona.Image = My.Resources.Resources.w10_add_32px
        Me.btnSeleziona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeleziona.Location = New System.Drawing.Point(157, 2)
        Me.btnSeleziona.Name = "btnSeleziona"
        Me.btnSeleziona.Size = New System.Drawing.Size(110, 40)
        Me.btnSeleziona.TabIndex = 477
        Me.btnSeleziona.Text = "Aggiungi"
        Me.btnSeleziona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSeleziona.UseVisualStyleBackColor = False
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizione.Location = New System.Drawing.Point(3, 269)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(257, 22)
        Me.txtDescrizione.TabIndex = 87
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrizione.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDescrizione.Location = New System.Drawing.Point(3, 254)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(66, 13)
        Me.lblDescrizione.TabIndex = 89
        Me.lblDescrizione.Text = "Descrizione"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.Window
        Me.Label5.Location = New System.Drawing.Point(3, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(256, 23)
        Me.Label5.TabIndex = 448
        Me.Label5.Text = "MAGAZZINO DI RIFERIMENTO"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbStatoScorte
        '
        Me.cmbStatoScorte.BackColor = System.Drawing.Color.Yellow
        Me.cmbStatoScorte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbStatoScorte.DisplayMember = "Magazzino"
        Me.cmbStatoScorte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatoScorte.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStatoScorte.FormattingEnabled = True
        Me.cmbStatoScorte.Items.AddRange(New Object() {"- Sotto scorta ", "- Disponibili in Magazzino ", "- Esauriti", "- In arrivo", "- Da ordinare"})
        Me.cmbStatoScorte.Location = New System.Drawing.Point(3, 80)
        Me.cmbStatoScorte.Name = "cmbStatoScorte"
        Me.cmbStatoScorte.Size = New System.Drawing.Size(257, 21)
        Me.cmbStatoScorte.TabIndex = 704
        Me.cmbStatoScorte.ValueMember = "IDMagazzino"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(3, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 705
        Me.Label2.Text = "Stato Scorte"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIDFornitore
        '
        Me.txtIDFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtIDFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDFornitore.Location = New System.Drawing.Point(130, 398)
        Me.txtIDFornitore.Name = "txtIDFornitore"
        Me.txtIDFornitore.Size = New System.Drawing.Size(64, 22)
        Me.txtIDFornitore.TabIndex = 716
        Me.txtIDFornitore.Visible = False
        '
        'opzCheContieneDescr
        '
        Me.opzCheContieneDescr.AutoSize = True
        Me.opzCheContieneDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneDescr.Location = New System.Drawing.Point(98, 6)
        Me.opzCheContieneDescr.Name = "opzCheContieneDescr"
        Me.opzCheContieneDescr.Size = New System.Drawing.Size(91, 17)
        Me.opzCheContieneDescr.TabIndex = 714
        Me.opzCheContieneDescr.Text = "che contiene"
        Me.opzCheContieneDescr.UseVisualStyleBackColor = True
        '
        'opzCheiniziaPerDescr
        '
        Me.opzCheiniziaPerDescr.AutoSize = True
        Me.opzCheiniziaPerDescr.Checked = True
        Me.opzCheiniziaPerDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPerDescr.Location = New System.Drawing.Point(3, 6)
        Me.opzCheiniziaPerDescr.Name = "opzCheiniziaPerDescr"
        Me.opzCheiniziaPerDescr.Size = New System.Drawing.Size(93, 17)
        Me.opzCheiniziaPerDescr.TabIndex = 713
        Me.opzCheiniziaPerDescr.TabStop = True
        Me.opzCheiniziaPerDescr.Text = "che inizia per"
        Me.opzCheiniziaPerDescr.UseVisualStyleBackColor = True
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino.DisplayMember = "Magazzino"
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(3, 35)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(256, 21)
        Me.cmbMagazzino.TabIndex = 712
        Me.cmbMagazzino.ValueMember = "IDMagazzino"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnCreaOrdineAlFornitore)
        Me.Panel3.Controls.Add(Me.panQtaCaricare)
        Me.Panel3.Controls.Add(Me.txtNumRecord)
        Me.Panel3.Controls.Add(Me.btnCLose)
        Me.Panel3.Controls.Add(Me.btnStampa)
        Me.Panel3.Location = New System.Drawing.Point(276, 579)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(776, 46)
        Me.Panel3.TabIndex = 725
        '
        'btnCreaOrdineAlFornitore
        '
        Me.btnCreaOrdineAlFornitore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreaOrdineAlFornitore.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCreaOrdineAlFornitore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCreaOrdineAlFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCreaOrdineAlFornitore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCreaOrdineAlFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreaOrdineAlFornitore.ForeColor = System.Drawing.Color.Black
        Me.btnCreaOrdineAlFornitore.Image = My.Resources.Resources.w10_create_order_32px
        Me.btnCreaOrdineAlFornitore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCreaOrdineAlFornitore.Location = New System.Drawing.Point(441, 2)
        Me.btnCreaOrdineAlFornitore.Name = "btnCreaOrdineAlFornitore"
        Me.btnCreaOrdineAlFornitore.Size = New System.Drawing.Size(110, 40)
        Me.btnCreaOrdineAlFornitore.TabIndex = 506
        Me.btnCreaOrdineAlFornitore.Text = "Ordine al" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fornitore"
        Me.btnCreaOrdineAlFornitore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCreaOrdineAlFornitore.UseVisualStyleBackColor = False
        '
        'btnCLose
        '
        Me.btnCLose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCLose.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCLose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCLose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCLose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCLose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCLose.ForeColor = System.Drawing.Color.Black
        Me.btnCLose.Image = My.Resources.Resources.win10_exit_32px
        Me.btnCLose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCLose.Location = New System.Drawing.Point(659, 2)
        Me.btnCLose.Name = "btnCLose"
        Me.btnCLose.Size = New System.Drawing.Size(108, 40)
        Me.btnCLose.TabIndex = 4
        Me.btnCLose.Text = "Chiudi"
        Me.btnCLose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCLose.UseVisualStyleBackColor = False
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampa.ForeColor = System.Drawing.Color.Black
        Me.btnStampa.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampa.Location = New System.Drawing.Point(551, 2)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(108, 40)
        Me.btnStampa.TabIndex = 739
        Me.btnStampa.TabStop = False
        Me.btnStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampa.UseVisualStyleBackColor = False
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(241, 367)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 724
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = True
        '
        'txtFornitore
        '
        Me.txtFornitore.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFornitore.Location = New System.Drawing.Point(3, 367)
        Me.txtFornitore.Name = "txtFornitore"
        Me.txtFornitore.ReadOnly = True
        Me.txtFornitore.Size = New System.Drawing.Size(257, 22)
        Me.txtFornitore.TabIndex = 723
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(5, 350)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 13)
        Me.Label10.TabIndex = 721
        Me.Label10.Text = "Fornitore Merce"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PanRicerche
        '
        Me.PanRicerche.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanRicerche.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanRicerche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanRicerche.Controls.Add(Me.Label7)
        Me.PanRicerche.Controls.Add(Me.LinkCancBarcode)
        Me.PanRicerche.Controls.Add(Me.txtBarcode)
        Me.PanRicerche.Controls.Add(Me.Label8)
        Me.PanRicerche.Controls.Add(Me.lnkRimuoviFiltroFornitore)
        Me.PanRicerche.Controls.Add(Me.panOpzFiltraCodArt)
        Me.PanRicerche.Controls.Add(Me.txtIDFornitore)
        Me.PanRicerche.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.PanRicerche.Controls.Add(Me.Panel2)
        Me.PanRicerche.Controls.Add(Me.txtFornitore)
        Me.PanRicerche.Controls.Add(Me.Label10)
        Me.PanRicerche.Controls.Add(Me.Label27)
        Me.PanRicerche.Controls.Add(Me.txtCodArticolo)
        Me.PanRicerche.Controls.Add(Me.cmbMagazzino)
        Me.PanRicerche.Controls.Add(Me.txtDescrizione)
        Me.PanRicerche.Controls.Add(Me.Label5)
        Me.PanRicerche.Controls.Add(Me.cmbStatoScorte)
        Me.PanRicerche.Controls.Add(Me.Label2)
        Me.PanRicerche.Controls.Add(Me.lblDescrizione)
        Me.PanRicerche.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanRicerche.Location = New System.Drawing.Point(5, 6)
        Me.PanRicerche.Name = "PanRicerche"
        Me.PanRicerche.Size = New System.Drawing.Size(265, 619)
        Me.PanRicerche.TabIndex = 726
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(3, 151)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(256, 15)
        Me.Label7.TabIndex = 1013
        Me.Label7.Text = "+'Invio' per ricerca"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkCancBarcode
        '
        Me.LinkCancBarcode.AutoSize = True
        Me.LinkCancBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCancBarcode.LinkColor = System.Drawing.Color.Blue
        Me.LinkCancBarcode.Location = New System.Drawing.Point(179, 113)
        Me.LinkCancBarcode.Name = "LinkCancBarcode"
        Me.LinkCancBarcode.Size = New System.Drawing.Size(80, 13)
        Me.LinkCancBarcode.TabIndex = 1012
        Me.LinkCancBarcode.TabStop = True
        Me.LinkCancBarcode.Text = "Cancella Filtro"
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        Me.txtBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtBarcode.Location = New System.Drawing.Point(3, 129)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(256, 22)
        Me.txtBarcode.TabIndex = 1010
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(3, 113)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.TabIndex = 1011
        Me.Label8.Text = "Codice a Barre"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lnkRimuoviFiltroFornitore
        '
        Me.lnkRimuoviFiltroFornitore.AutoSize = True
        Me.lnkRimuoviFiltroFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkRimuoviFiltroFornitore.Location = New System.Drawing.Point(183, 350)
        Me.lnkRimuoviFiltroFornitore.Name = "lnkRimuoviFiltroFornitore"
        Me.lnkRimuoviFiltroFornitore.Size = New System.Drawing.Size(76, 13)
        Me.lnkRimuoviFiltroFornitore.TabIndex = 731
        Me.lnkRimuoviFiltroFornitore.TabStop = True
        Me.lnkRimuoviFiltroFornitore.Text = "Rimuovi filtro"
        '
        'panOpzFiltraCodArt
        '
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzUgualeACodArt)
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheContieneCodArt)
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheIniziaPerCodArt)
        Me.panOpzFiltraCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.panOpzFiltraCodArt.Location = New System.Drawing.Point(-1, 219)
        Me.panOpzFiltraCodArt.Name = "panOpzFiltraCodArt"
        Me.panOpzFiltraCodArt.Size = New System.Drawing.Size(260, 24)
        Me.panOpzFiltraCodArt.TabIndex = 730
        '
        'opzUgualeACodArt
        '
        Me.opzUgualeACodArt.AutoSize = True
        Me.opzUgualeACodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUgualeACodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzUgualeACodArt.Location = New System.Drawing.Point(191, 4)
        Me.opzUgualeACodArt.Name = "opzUgualeACodArt"
        Me.opzUgualeACodArt.Size = New System.Drawing.Size(70, 17)
        Me.opzUgualeACodArt.TabIndex = 741
        Me.opzUgualeACodArt.Text = "uguale a"
        Me.opzUgualeACodArt.UseVisualStyleBackColor = True
        '
        'opzCheContieneCodArt
        '
        Me.opzCheContieneCodArt.AutoSize = True
        Me.opzCheContieneCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheContieneCodArt.Location = New System.Drawing.Point(98, 4)
        Me.opzCheContieneCodArt.Name = "opzCheContieneCodArt"
        Me.opzCheContieneCodArt.Size = New System.Drawing.Size(91, 17)
        Me.opzCheContieneCodArt.TabIndex = 740
        Me.opzCheContieneCodArt.Text = "che contiene"
        Me.opzCheContieneCodArt.UseVisualStyleBackColor = True
        '
        'opzCheIniziaPerCodArt
        '
        Me.opzCheIniziaPerCodArt.AutoSize = True
        Me.opzCheIniziaPerCodArt.Checked = True
        Me.opzCheIniziaPerCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheIniziaPerCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheIniziaPerCodArt.Location = New System.Drawing.Point(3, 4)
        Me.opzCheIniziaPerCodArt.Name = "opzCheIniziaPerCodArt"
        Me.opzCheIniziaPerCodArt.Size = New System.Drawing.Size(93, 17)
        Me.opzCheIniziaPerCodArt.TabIndex = 739
        Me.opzCheIniziaPerCodArt.TabStop = True
        Me.opzCheIniziaPerCodArt.Text = "che inizia per"
        Me.opzCheIniziaPerCodArt.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.Panel2.Controls.Add(Me.opzCheContieneDescr)
        Me.Panel2.Location = New System.Drawing.Point(-1, 291)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(260, 26)
        Me.Panel2.TabIndex = 715
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(3, 178)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(85, 13)
        Me.Label27.TabIndex = 714
        Me.Label27.Text = "Codice Articolo"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.Location = New System.Drawing.Point(3, 193)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(256, 22)
        Me.txtCodArticolo.TabIndex = 713
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblDaOrdinare)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lnkDeselezionaTutti)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lnkDeseleziona)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lnkConfermaSelezionati)
        Me.Panel1.Controls.Add(Me.lnkSeleziona)
        Me.Panel1.Location = New System.Drawing.Point(276, 525)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(776, 49)
        Me.Panel1.TabIndex = 727
        '
        'lblDaOrdinare
        '
        Me.lblDaOrdinare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDaOrdinare.AutoSize = True
        Me.lblDaOrdinare.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDaOrdinare.ForeColor = System.Drawing.Color.Red
        Me.lblDaOrdinare.Location = New System.Drawing.Point(5, 4)
        Me.lblDaOrdinare.Name = "lblDaOrdinare"
        Me.lblDaOrdinare.Size = New System.Drawing.Size(768, 15)
        Me.lblDaOrdinare.TabIndex = 728
        Me.lblDaOrdinare.Text = "(*) La stima si basa su un modello statistico che è in grado di funzionare corret" &
    "tamente solo con scarichi che avvengono con una certa regolarità."
        Me.lblDaOrdinare.Visible = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(288, 28)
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
        Me.lnkDeselezionaTutti.Location = New System.Drawing.Point(299, 27)
        Me.lnkDeselezionaTutti.Name = "lnkDeselezionaTutti"
        Me.lnkDeselezionaTutti.Size = New System.Drawing.Size(107, 17)
        Me.lnkDeselezionaTutti.TabIndex = 898
        Me.lnkDeselezionaTutti.TabStop = True
        Me.lnkDeselezionaTutti.Text = "Deseleziona Tutti"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(76, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 13)
        Me.Label3.TabIndex = 749
        Me.Label3.Text = "|"
        '
        'lnkDeseleziona
        '
        Me.lnkDeseleziona.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkDeseleziona.AutoSize = True
        Me.lnkDeseleziona.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDeseleziona.LinkColor = System.Drawing.Color.Navy
        Me.lnkDeseleziona.Location = New System.Drawing.Point(87, 27)
        Me.lnkDeseleziona.Name = "lnkDeseleziona"
        Me.lnkDeseleziona.Size = New System.Drawing.Size(78, 17)
        Me.lnkDeseleziona.TabIndex = 748
        Me.lnkDeseleziona.TabStop = True
        Me.lnkDeseleziona.Text = "Deseleziona"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(174, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(10, 13)
        Me.Label4.TabIndex = 735
        Me.Label4.Text = "|"
        '
        'lnkConfermaSelezionati
        '
        Me.lnkConfermaSelezionati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkConfermaSelezionati.AutoSize = True
        Me.lnkConfermaSelezionati.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkConfermaSelezionati.LinkColor = System.Drawing.Color.Navy
        Me.lnkConfermaSelezionati.Location = New System.Drawing.Point(5, 27)
        Me.lnkConfermaSelezionati.Name = "lnkConfermaSelezionati"
        Me.lnkConfermaSelezionati.Size = New System.Drawing.Size(63, 17)
        Me.lnkConfermaSelezionati.TabIndex = 729
        Me.lnkConfermaSelezionati.TabStop = True
        Me.lnkConfermaSelezionati.Text = "Seleziona"
        '
        'lnkSeleziona
        '
        Me.lnkSeleziona.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkSeleziona.AutoSize = True
        Me.lnkSeleziona.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkSeleziona.LinkColor = System.Drawing.Color.Navy
        Me.lnkSeleziona.Location = New System.Drawing.Point(185, 27)
        Me.lnkSeleziona.Name = "lnkSeleziona"
        Me.lnkSeleziona.Size = New System.Drawing.Size(92, 17)
        Me.lnkSeleziona.TabIndex = 585
        Me.lnkSeleziona.TabStop = True
        Me.lnkSeleziona.Text = "Seleziona Tutti"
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
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabSituazione)
        Me.TabControl1.Controls.Add(Me.TabAndamento)
        Me.TabControl1.Location = New System.Drawing.Point(6, 39)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1066, 660)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 728
        '
        'TabSituazione
        '
        Me.TabSituazione.Controls.Add(Me.PanRicerche)
        Me.TabSituazione.Controls.Add(Me.dgSituazioneScorte)
        Me.TabSituazione.Controls.Add(Me.Panel3)
        Me.TabSituazione.Controls.Add(Me.Panel1)
        Me.TabSituazione.Location = New System.Drawing.Point(4, 25)
        Me.TabSituazione.Name = "TabSituazione"
        Me.TabSituazione.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSituazione.Size = New System.Drawing.Size(1058, 631)
        Me.TabSituazione.TabIndex = 0
        Me.TabSituazione.Text = "Situazione Scorte"
        Me.TabSituazione.UseVisualStyleBackColor = True
        '
        'TabAndamento
        '
        Me.TabAndamento.Controls.Add(Me.Panel8)
        Me.TabAndamento.Controls.Add(Me.Panel4)
        Me.TabAndamento.Controls.Add(Me.dgAndamentoScorte)
        Me.TabAndamento.Location = New System.Drawing.Point(4, 25)
        Me.TabAndamento.Name = "TabAndamento"
        Me.TabAndamento.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAndamento.Size = New System.Drawing.Size(1058, 631)
        Me.TabAndamento.TabIndex = 0
        Me.TabAndamento.Text = "Andamento Scorte"
        Me.TabAndamento.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Button4)
        Me.Panel8.Location = New System.Drawing.Point(276, 579)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(776, 46)
        Me.Panel8.TabIndex = 728
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.Color.GhostWhite
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Image = My.Resources.Resources.win10_exit_32px
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(659, 2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(108, 40)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "Chiudi"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.panDateRicerca)
        Me.Panel4.Controls.Add(Me.opzDate)
        Me.Panel4.Controls.Add(Me.opzAdOggi)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.LinkCancBarcode2)
        Me.Panel4.Controls.Add(Me.txtBarcode2)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.lnkRimuoviFiltroFornitore2)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.txtIDFornitore2)
        Me.Panel4.Controls.Add(Me.btnApriDlgAnagrafica2)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.txtFornitore2)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.txtCodArticolo2)
        Me.Panel4.Controls.Add(Me.cmbMagazzino2)
        Me.Panel4.Controls.Add(Me.txtDescrizione2)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.ShapeContainer1)
        Me.Panel4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel4.Location = New System.Drawing.Point(5, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(265, 619)
        Me.Panel4.TabIndex = 727
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(108, 328)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 13)
        Me.Label19.TabIndex = 1017
        Me.Label19.Text = "Periodo"
        '
        'panDateRicerca
        '
        Me.panDateRicerca.Controls.Add(Me.btnCercaPerDate)
        Me.panDateRicerca.Controls.Add(Me.Label16)
        Me.panDateRicerca.Controls.Add(Me.Label18)
        Me.panDateRicerca.Controls.Add(Me.dteDataFine)
        Me.panDateRicerca.Controls.Add(Me.dteDataInizio)
        Me.panDateRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panDateRicerca.Location = New System.Drawing.Point(3, 406)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.Size = New System.Drawing.Size(253, 81)
        Me.panDateRicerca.TabIndex = 1016
        Me.panDateRicerca.Visible = False
        '
        'btnCercaPerDate
        '
        Me.btnCercaPerDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnCercaPerDate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCercaPerDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCercaPerDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCercaPerDate.ForeColor = System.Drawing.Color.White
        Me.btnCercaPerDate.Location = New System.Drawing.Point(19, 42)
        Me.btnCercaPerDate.Name = "btnCercaPerDate"
        Me.btnCercaPerDate.Size = New System.Drawing.Size(213, 36)
        Me.btnCercaPerDate.TabIndex = 725
        Me.btnCercaPerDate.Text = "Cerca per date"
        Me.btnCercaPerDate.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(136, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 15)
        Me.Label16.TabIndex = 566
        Me.Label16.Text = "Data Fine"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(19, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 15)
        Me.Label18.TabIndex = 565
        Me.Label18.Text = "Data Inizio"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dteDataFine
        '
        Me.dteDataFine.CalendarFont = New System.Drawing.Font("Segoe UI Emoji", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataFine.Location = New System.Drawing.Point(136, 17)
        Me.dteDataFine.Name = "dteDataFine"
        Me.dteDataFine.Size = New System.Drawing.Size(96, 23)
        Me.dteDataFine.TabIndex = 564
        '
        'dteDataInizio
        '
        Me.dteDataInizio.CalendarFont = New System.Drawing.Font("Segoe UI Emoji", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataInizio.Location = New System.Drawing.Point(19, 17)
        Me.dteDataInizio.Name = "dteDataInizio"
        Me.dteDataInizio.Size = New System.Drawing.Size(96, 23)
        Me.dteDataInizio.TabIndex = 563
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDate.Location = New System.Drawing.Point(3, 384)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(148, 17)
        Me.opzDate.TabIndex = 1015
        Me.opzDate.Text = "Cerca per Data Acquisto"
        Me.opzDate.UseVisualStyleBackColor = True
        '
        'opzAdOggi
        '
        Me.opzAdOggi.AutoSize = True
        Me.opzAdOggi.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzAdOggi.Checked = True
        Me.opzAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAdOggi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAdOggi.ForeColor = System.Drawing.Color.White
        Me.opzAdOggi.Location = New System.Drawing.Point(3, 363)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(93, 17)
        Me.opzAdOggi.TabIndex = 1014
        Me.opzAdOggi.TabStop = True
        Me.opzAdOggi.Text = "Fino ad Oggi"
        Me.opzAdOggi.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(3, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(256, 15)
        Me.Label9.TabIndex = 1013
        Me.Label9.Text = "+'Invio' per ricerca"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkCancBarcode2
        '
        Me.LinkCancBarcode2.AutoSize = True
        Me.LinkCancBarcode2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCancBarcode2.LinkColor = System.Drawing.Color.Blue
        Me.LinkCancBarcode2.Location = New System.Drawing.Point(179, 66)
        Me.LinkCancBarcode2.Name = "LinkCancBarcode2"
        Me.LinkCancBarcode2.Size = New System.Drawing.Size(80, 13)
        Me.LinkCancBarcode2.TabIndex = 1012
        Me.LinkCancBarcode2.TabStop = True
        Me.LinkCancBarcode2.Text = "Cancella Filtro"
        '
        'txtBarcode2
        '
        Me.txtBarcode2.BackColor = System.Drawing.Color.White
        Me.txtBarcode2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtBarcode2.Location = New System.Drawing.Point(3, 82)
        Me.txtBarcode2.Name = "txtBarcode2"
        Me.txtBarcode2.Size = New System.Drawing.Size(256, 22)
        Me.txtBarcode2.TabIndex = 1010
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label11.Location = New System.Drawing.Point(3, 66)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 13)
        Me.Label11.TabIndex = 1011
        Me.Label11.Text = "Codice a Barre"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lnkRimuoviFiltroFornitore2
        '
        Me.lnkRimuoviFiltroFornitore2.AutoSize = True
        Me.lnkRimuoviFiltroFornitore2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkRimuoviFiltroFornitore2.Location = New System.Drawing.Point(183, 277)
        Me.lnkRimuoviFiltroFornitore2.Name = "lnkRimuoviFiltroFornitore2"
        Me.lnkRimuoviFiltroFornitore2.Size = New System.Drawing.Size(76, 13)
        Me.lnkRimuoviFiltroFornitore2.TabIndex = 731
        Me.lnkRimuoviFiltroFornitore2.TabStop = True
        Me.lnkRimuoviFiltroFornitore2.Text = "Rimuovi filtro"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.opzUgualeACodArt2)
        Me.Panel5.Controls.Add(Me.opzCheContieneCodArt2)
        Me.Panel5.Controls.Add(Me.opzCheIniziaPerCodArt2)
        Me.Panel5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel5.Location = New System.Drawing.Point(-1, 168)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(260, 24)
        Me.Panel5.TabIndex = 730
        '
        'opzUgualeACodArt2
        '
        Me.opzUgualeACodArt2.AutoSize = True
        Me.opzUgualeACodArt2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUgualeACodArt2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzUgualeACodArt2.Location = New System.Drawing.Point(191, 4)
        Me.opzUgualeACodArt2.Name = "opzUgualeACodArt2"
        Me.opzUgualeACodArt2.Size = New System.Drawing.Size(70, 17)
        Me.opzUgualeACodArt2.TabIndex = 741
        Me.opzUgualeACodArt2.Text = "uguale a"
        Me.opzUgualeACodArt2.UseVisualStyleBackColor = True
        '
        'opzCheContieneCodArt2
        '
        Me.opzCheContieneCodArt2.AutoSize = True
        Me.opzCheContieneCodArt2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneCodArt2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheContieneCodArt2.Location = New System.Drawing.Point(98, 4)
        Me.opzCheContieneCodArt2.Name = "opzCheContieneCodArt2"
        Me.opzCheContieneCodArt2.Size = New System.Drawing.Size(91, 17)
        Me.opzCheContieneCodArt2.TabIndex = 740
        Me.opzCheContieneCodArt2.Text = "che contiene"
        Me.opzCheContieneCodArt2.UseVisualStyleBackColor = True
        '
        'opzCheIniziaPerCodArt2
        '
        Me.opzCheIniziaPerCodArt2.AutoSize = True
        Me.opzCheIniziaPerCodArt2.Checked = True
        Me.opzCheIniziaPerCodArt2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheIniziaPerCodArt2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheIniziaPerCodArt2.Location = New System.Drawing.Point(3, 4)
        Me.opzCheIniziaPerCodArt2.Name = "opzCheIniziaPerCodArt2"
        Me.opzCheIniziaPerCodArt2.Size = New System.Drawing.Size(93, 17)
        Me.opzCheIniziaPerCodArt2.TabIndex = 739
        Me.opzCheIniziaPerCodArt2.TabStop = True
        Me.opzCheIniziaPerCodArt2.Text = "che inizia per"
        Me.opzCheIniziaPerCodArt2.UseVisualStyleBackColor = True
        '
        'txtIDFornitore2
        '
        Me.txtIDFornitore2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtIDFornitore2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDFornitore2.Location = New System.Drawing.Point(197, 358)
        Me.txtIDFornitore2.Name = "txtIDFornitore2"
        Me.txtIDFornitore2.Size = New System.Drawing.Size(64, 22)
        Me.txtIDFornitore2.TabIndex = 716
        Me.txtIDFornitore2.Visible = False
        '
        'btnApriDlgAnagrafica2
        '
        Me.btnApriDlgAnagrafica2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgAnagrafica2.Location = New System.Drawing.Point(241, 294)
        Me.btnApriDlgAnagrafica2.Name = "btnApriDlgAnagrafica2"
        Me.btnApriDlgAnagrafica2.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica2.TabIndex = 724
        Me.btnApriDlgAnagrafica2.Text = "v"
        Me.btnApriDlgAnagrafica2.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.opzCheiniziaPerDescr2)
        Me.Panel6.Controls.Add(Me.opzCheContieneDescr2)
        Me.Panel6.Location = New System.Drawing.Point(-1, 239)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(260, 26)
        Me.Panel6.TabIndex = 715
        '
        'opzCheiniziaPerDescr2
        '
        Me.opzCheiniziaPerDescr2.AutoSize = True
        Me.opzCheiniziaPerDescr2.Checked = True
        Me.opzCheiniziaPerDescr2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPerDescr2.Location = New System.Drawing.Point(3, 6)
        Me.opzCheiniziaPerDescr2.Name = "opzCheiniziaPerDescr2"
        Me.opzCheiniziaPerDescr2.Size = New System.Drawing.Size(93, 17)
        Me.opzCheiniziaPerDescr2.TabIndex = 713
        Me.opzCheiniziaPerDescr2.TabStop = True
        Me.opzCheiniziaPerDescr2.Text = "che inizia per"
        Me.opzCheiniziaPerDescr2.UseVisualStyleBackColor = True
        '
        'opzCheContieneDescr2
        '
        Me.opzCheContieneDescr2.AutoSize = True
        Me.opzCheContieneDescr2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneDescr2.Location = New System.Drawing.Point(98, 6)
        Me.opzCheContieneDescr2.Name = "opzCheContieneDescr2"
        Me.opzCheContieneDescr2.Size = New System.Drawing.Size(91, 17)
        Me.opzCheContieneDescr2.TabIndex = 714
        Me.opzCheContieneDescr2.Text = "che contiene"
        Me.opzCheContieneDescr2.UseVisualStyleBackColor = True
        '
        'txtFornitore2
        '
        Me.txtFornitore2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtFornitore2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFornitore2.Location = New System.Drawing.Point(3, 294)
        Me.txtFornitore2.Name = "txtFornitore2"
        Me.txtFornitore2.ReadOnly = True
        Me.txtFornitore2.Size = New System.Drawing.Size(257, 22)
        Me.txtFornitore2.TabIndex = 723
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label13.Location = New System.Drawing.Point(5, 277)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 13)
        Me.Label13.TabIndex = 721
        Me.Label13.Text = "Fornitore Merce"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 13)
        Me.Label14.TabIndex = 714
        Me.Label14.Text = "Codice Articolo"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCodArticolo2
        '
        Me.txtCodArticolo2.Location = New System.Drawing.Point(3, 142)
        Me.txtCodArticolo2.Name = "txtCodArticolo2"
        Me.txtCodArticolo2.Size = New System.Drawing.Size(256, 22)
        Me.txtCodArticolo2.TabIndex = 713
        '
        'cmbMagazzino2
        '
        Me.cmbMagazzino2.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino2.DisplayMember = "Magazzino"
        Me.cmbMagazzino2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMagazzino2.FormattingEnabled = True
        Me.cmbMagazzino2.Location = New System.Drawing.Point(3, 35)
        Me.cmbMagazzino2.Name = "cmbMagazzino2"
        Me.cmbMagazzino2.Size = New System.Drawing.Size(256, 21)
        Me.cmbMagazzino2.TabIndex = 712
        Me.cmbMagazzino2.ValueMember = "IDMagazzino"
        '
        'txtDescrizione2
        '
        Me.txtDescrizione2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizione2.Location = New System.Drawing.Point(3, 217)
        Me.txtDescrizione2.Name = "txtDescrizione2"
        Me.txtDescrizione2.Size = New System.Drawing.Size(257, 22)
        Me.txtDescrizione2.TabIndex = 87
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.Window
        Me.Label15.Location = New System.Drawing.Point(3, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(256, 23)
        Me.Label15.TabIndex = 448
        Me.Label15.Text = "MAGAZZINO DI RIFERIMENTO"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label17.Location = New System.Drawing.Point(3, 202)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 13)
        Me.Label17.TabIndex = 89
        Me.Label17.Text = "Descrizione"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(263, 617)
        Me.ShapeContainer1.TabIndex = 1018
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Black
        Me.LineShape1.BorderWidth = 2
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 9
        Me.LineShape1.X2 = 255
        Me.LineShape1.Y1 = 344
        Me.LineShape1.Y2 = 344
        '
        'dgAndamentoScorte
        '
        Me.dgAndamentoScorte.AllowUserToAddRows = False
        Me.dgAndamentoScorte.AllowUserToDeleteRows = False
        Me.dgAndamentoScorte.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgAndamentoScorte.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgAndamentoScorte.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAndamentoScorte.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDArticolo2, Me.DataGridViewTextBoxColumn23, Me.Column1, Me.DataGridViewTextBoxColumn26, Me.col_ModArticolo2, Me.colPrezzoUnitarioMedio2, Me.colCaricato2, Me.colScaricato2, Me.colGiacenzaForn2, Me.colValoreMerceInMag2, Me.colTotaleAcquistato2, Me.colTotaleScaricato2, Me.colTotRicavo2, Me.Column10, Me.Column11})
        Me.dgAndamentoScorte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgAndamentoScorte.Location = New System.Drawing.Point(276, 6)
        Me.dgAndamentoScorte.Name = "dgAndamentoScorte"
        Me.dgAndamentoScorte.RowHeadersVisible = False
        Me.dgAndamentoScorte.RowHeadersWidth = 4
        Me.dgAndamentoScorte.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgAndamentoScorte.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgAndamentoScorte.RowTemplate.Height = 20
        Me.dgAndamentoScorte.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAndamentoScorte.Size = New System.Drawing.Size(776, 567)
        Me.dgAndamentoScorte.TabIndex = 1
        '
        'PanelAndamento
        '
        Me.PanelAndamento.Controls.Add(Me.LBL_PanAndamento)
        Me.PanelAndamento.Location = New System.Drawing.Point(149, 2)
        Me.PanelAndamento.Name = "PanelAndamento"
        Me.PanelAndamento.Size = New System.Drawing.Size(140, 23)
        Me.PanelAndamento.TabIndex = 771
        '
        'LBL_PanAndamento
        '
        Me.LBL_PanAndamento.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LBL_PanAndamento.AutoSize = True
        Me.LBL_PanAndamento.BackColor = System.Drawing.Color.White
        Me.LBL_PanAndamento.Font = New System.Drawing.Font("Segoe UI", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.LBL_PanAndamento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.LBL_PanAndamento.Location = New System.Drawing.Point(10, 3)
        Me.LBL_PanAndamento.Name = "LBL_PanAndamento"
        Me.LBL_PanAndamento.Size = New System.Drawing.Size(121, 17)
        Me.LBL_PanAndamento.TabIndex = 1
        Me.LBL_PanAndamento.Text = "Andamento Scorte"
        '
        'PanelSituazione
        '
        Me.PanelSituazione.Controls.Add(Me.LBL_PanSituazione)
        Me.PanelSituazione.Location = New System.Drawing.Point(6, 2)
        Me.PanelSituazione.Name = "PanelSituazione"
        Me.PanelSituazione.Size = New System.Drawing.Size(140, 23)
        Me.PanelSituazione.TabIndex = 770
        '
        'LBL_PanSituazione
        '
        Me.LBL_PanSituazione.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LBL_PanSituazione.AutoSize = True
        Me.LBL_PanSituazione.BackColor = System.Drawing.Color.White
        Me.LBL_PanSituazione.Font = New System.Drawing.Font("Segoe UI", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.LBL_PanSituazione.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.LBL_PanSituazione.Location = New System.Drawing.Point(14, 3)
        Me.LBL_PanSituazione.Name = "LBL_PanSituazione"
        Me.LBL_PanSituazione.Size = New System.Drawing.Size(113, 17)
        Me.LBL_PanSituazione.TabIndex = 1
        Me.LBL_PanSituazione.Text = "Situazione Scorte"
        '
        'PanelBTnPanel
        '
        Me.PanelBTnPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PanelBTnPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PanelBTnPanel.Location = New System.Drawing.Point(6, 26)
        Me.PanelBTnPanel.Name = "PanelBTnPanel"
        Me.PanelBTnPanel.Size = New System.Drawing.Size(140, 5)
        Me.PanelBTnPanel.TabIndex = 769
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.Location = New System.Drawing.Point(6, 26)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(283, 7)
        Me.Panel7.TabIndex = 768
        '
        'seleziona
        '
        Me.seleziona.HeaderText = ""
        Me.seleziona.MinimumWidth = 30
        Me.seleziona.Name = "seleziona"
        Me.seleziona.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.seleziona.Width = 40
        '
        'col_ModArticolo
        '
        Me.col_ModArticolo.HeaderText = ""
        Me.col_ModArticolo.Image = My.Resources.Resources.edita_InRiga
        Me.col_ModArticolo.MinimumWidth = 35
        Me.col_ModArticolo.Name = "col_ModArticolo"
        Me.col_ModArticolo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_ModArticolo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_ModArticolo.Width = 35
        '
        'Assemblato
        '
        Me.Assemblato.DataPropertyName = "Assemblato"
        Me.Assemblato.HeaderText = "Assemblato"
        Me.Assemblato.Name = "Assemblato"
        Me.Assemblato.ReadOnly = True
        Me.Assemblato.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Assemblato.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CodiceArticolo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cod.Articolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "IDcategorie"
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDcategorie"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 300
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "UM"
        Me.DataGridViewTextBoxColumn5.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 200
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn6.HeaderText = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 300
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "PrezzoFornitore"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn7.HeaderText = "Prz. Fornitore (IVA escl.)"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 70
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Barcode"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn8.HeaderText = "Barcode"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "QtàDisponibile"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn9.HeaderText = "Qtà Dispon."
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "QtàMinima"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn10.HeaderText = "Qtà Minima"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "IDMagazzino"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn11.HeaderText = "IDMagazzino"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "DescrizioneNominativo"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn12.HeaderText = "Fornitore"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "IDMagazzino"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn13.HeaderText = "IDMagazzino"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "IDAnagraficaFornitore"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn14.HeaderText = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "DescrizioneNominativo"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "d"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn15.HeaderText = "Fornitore"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "IDAnagraficaFornitore"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "d"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn16.HeaderText = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 150
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "IDAnagraficaFornitore"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "d"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn17.HeaderText = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 150
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn18.HeaderText = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 150
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn19.HeaderText = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "IDAnagraficaFornitore"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn20.HeaderText = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 200
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 200
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn21.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 120
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "CodiceArticolo"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn22.HeaderText = "Cod.Articolo"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 200
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 200
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "PrezzoUnitarioMedio"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn24.HeaderText = "Prezzo Unitario Medio"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Width = 80
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Descrizione"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn25.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 200
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 200
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Caricato"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn27.HeaderText = "Caricato"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 60
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Scaricato"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn28.HeaderText = "Scaricato"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Width = 60
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "GiacenzaForn"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn29.HeaderText = "Giacenza Forn."
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Width = 60
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "ValoreMerceMag"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn30.HeaderText = "Valore Merce in Mag."
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Width = 80
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "ImportoTotaleAcquistato"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn31.HeaderText = "Importo Totale Acquistato"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "ImportoTotaleScaricato"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn32.HeaderText = "Importo Totale Scaricato"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 200
        '
        'IDArticolo
        '
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.HeaderText = "IDArticolo"
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.Visible = False
        '
        'CodiceArticolo
        '
        Me.CodiceArticolo.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticolo.HeaderText = "Cod. Articolo"
        Me.CodiceArticolo.Name = "CodiceArticolo"
        Me.CodiceArticolo.ReadOnly = True
        '
        'Barcode
        '
        Me.Barcode.DataPropertyName = "Barcode"
        Me.Barcode.HeaderText = "Barcode"
        Me.Barcode.Name = "Barcode"
        Me.Barcode.ReadOnly = True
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
        Me.Descrizione.MinimumWidth = 200
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        Me.Descrizione.Width = 200
        '
        'UM
        '
        Me.UM.DataPropertyName = "UM"
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.ReadOnly = True
        Me.UM.Visible = False
        Me.UM.Width = 70
        '
        'PrezzoFornitore
        '
        Me.PrezzoFornitore.DataPropertyName = "PrezzoFornitore"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.PrezzoFornitore.DefaultCellStyle = DataGridViewCellStyle22
        Me.PrezzoFornitore.HeaderText = "Prz. Acquisto (IVA escl.)"
        Me.PrezzoFornitore.Name = "PrezzoFornitore"
        Me.PrezzoFornitore.ReadOnly = True
        '
        'QtàDisponibile
        '
        Me.QtàDisponibile.DataPropertyName = "QtàDisponibile"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Green
        DataGridViewCellStyle23.NullValue = "0"
        Me.QtàDisponibile.DefaultCellStyle = DataGridViewCellStyle23
        Me.QtàDisponibile.HeaderText = "Qtà Dispon."
        Me.QtàDisponibile.Name = "QtàDisponibile"
        Me.QtàDisponibile.ReadOnly = True
        Me.QtàDisponibile.Width = 80
        '
        'QtàMinima
        '
        Me.QtàMinima.DataPropertyName = "QtàMinima"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle24.NullValue = "0"
        Me.QtàMinima.DefaultCellStyle = DataGridViewCellStyle24
        Me.QtàMinima.HeaderText = "Sottoscorta"
        Me.QtàMinima.Name = "QtàMinima"
        Me.QtàMinima.ReadOnly = True
        Me.QtàMinima.Width = 80
        '
        'col_QtàOrdinata
        '
        Me.col_QtàOrdinata.DataPropertyName = "QtàOrdinata"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Maroon
        Me.col_QtàOrdinata.DefaultCellStyle = DataGridViewCellStyle25
        Me.col_QtàOrdinata.HeaderText = "Qtà in Arrivo"
        Me.col_QtàOrdinata.Name = "col_QtàOrdinata"
        Me.col_QtàOrdinata.ReadOnly = True
        Me.col_QtàOrdinata.Width = 80
        '
        'col_QtàRiordino
        '
        Me.col_QtàRiordino.DataPropertyName = "QtàRiordino"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Blue
        Me.col_QtàRiordino.DefaultCellStyle = DataGridViewCellStyle26
        Me.col_QtàRiordino.HeaderText = "Riordino Minimo"
        Me.col_QtàRiordino.Name = "col_QtàRiordino"
        Me.col_QtàRiordino.ReadOnly = True
        Me.col_QtàRiordino.Width = 80
        '
        'col_QtàVenduta
        '
        Me.col_QtàVenduta.DataPropertyName = "QtàVenduta"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col_QtàVenduta.DefaultCellStyle = DataGridViewCellStyle27
        Me.col_QtàVenduta.HeaderText = "Qtà Venduta"
        Me.col_QtàVenduta.Name = "col_QtàVenduta"
        Me.col_QtàVenduta.ReadOnly = True
        Me.col_QtàVenduta.Width = 80
        '
        'col_DataUltimoScarico
        '
        Me.col_DataUltimoScarico.DataPropertyName = "DataUltimoScarico"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "d"
        DataGridViewCellStyle28.NullValue = Nothing
        Me.col_DataUltimoScarico.DefaultCellStyle = DataGridViewCellStyle28
        Me.col_DataUltimoScarico.HeaderText = "Data Ultima Vendita"
        Me.col_DataUltimoScarico.Name = "col_DataUltimoScarico"
        Me.col_DataUltimoScarico.ReadOnly = True
        '
        'col_QtàVendutaGiornaliera
        '
        Me.col_QtàVendutaGiornaliera.DataPropertyName = "QtàVendutaGiornaliera"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "N3"
        DataGridViewCellStyle29.NullValue = Nothing
        Me.col_QtàVendutaGiornaliera.DefaultCellStyle = DataGridViewCellStyle29
        Me.col_QtàVendutaGiornaliera.HeaderText = "Media Qtà Venduta al Giorno (*)"
        Me.col_QtàVendutaGiornaliera.Name = "col_QtàVendutaGiornaliera"
        Me.col_QtàVendutaGiornaliera.ReadOnly = True
        '
        'col_DataFinescorta
        '
        Me.col_DataFinescorta.DataPropertyName = "DataFinescorta"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Format = "d"
        DataGridViewCellStyle30.NullValue = Nothing
        Me.col_DataFinescorta.DefaultCellStyle = DataGridViewCellStyle30
        Me.col_DataFinescorta.HeaderText = "Data Prevista di Fine Scorte"
        Me.col_DataFinescorta.Name = "col_DataFinescorta"
        Me.col_DataFinescorta.ReadOnly = True
        '
        'DescrizioneNominativo
        '
        Me.DescrizioneNominativo.DataPropertyName = "UltimoFornitore"
        Me.DescrizioneNominativo.HeaderText = "Ultimo Fornitore"
        Me.DescrizioneNominativo.Name = "DescrizioneNominativo"
        Me.DescrizioneNominativo.ReadOnly = True
        Me.DescrizioneNominativo.Width = 150
        '
        'IDMagazzino
        '
        Me.IDMagazzino.DataPropertyName = "IDMagazzino"
        Me.IDMagazzino.HeaderText = "IDMagazzino"
        Me.IDMagazzino.Name = "IDMagazzino"
        Me.IDMagazzino.Visible = False
        '
        'IDAnagraficaFornitore
        '
        Me.IDAnagraficaFornitore.DataPropertyName = "IDAnagraficaFornitore"
        Me.IDAnagraficaFornitore.HeaderText = "IDAnagraficaFornitore"
        Me.IDAnagraficaFornitore.Name = "IDAnagraficaFornitore"
        Me.IDAnagraficaFornitore.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "TotImponibileRicavo"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn33.HeaderText = "Tot. Imponibile Ricavo"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Width = 200
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "IdFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn34.HeaderText = "IdFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.Visible = False
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "DescrizioneNominativo"
        Me.DataGridViewTextBoxColumn35.HeaderText = "Nominativo"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.Width = 200
        '
        'IDArticolo2
        '
        Me.IDArticolo2.DataPropertyName = "IDArticolo"
        Me.IDArticolo2.HeaderText = "IDArticolo"
        Me.IDArticolo2.Name = "IDArticolo2"
        Me.IDArticolo2.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "CodiceArticolo"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn23.HeaderText = "Cod. Articolo"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 200
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 200
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Barcode"
        Me.Column1.HeaderText = "Barcode"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 120
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Descrizione"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn26.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn26.MinimumWidth = 200
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 350
        '
        'col_ModArticolo2
        '
        Me.col_ModArticolo2.HeaderText = ""
        Me.col_ModArticolo2.Image = My.Resources.Resources.edita_InRiga
        Me.col_ModArticolo2.MinimumWidth = 35
        Me.col_ModArticolo2.Name = "col_ModArticolo2"
        Me.col_ModArticolo2.Width = 35
        '
        'colPrezzoUnitarioMedio2
        '
        Me.colPrezzoUnitarioMedio2.DataPropertyName = "PrezzoUnitarioMedio"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colPrezzoUnitarioMedio2.DefaultCellStyle = DataGridViewCellStyle34
        Me.colPrezzoUnitarioMedio2.HeaderText = "Prezzo Unitario Medio"
        Me.colPrezzoUnitarioMedio2.Name = "colPrezzoUnitarioMedio2"
        Me.colPrezzoUnitarioMedio2.Width = 80
        '
        'colCaricato2
        '
        Me.colCaricato2.DataPropertyName = "Caricato"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colCaricato2.DefaultCellStyle = DataGridViewCellStyle35
        Me.colCaricato2.HeaderText = "Caricato"
        Me.colCaricato2.Name = "colCaricato2"
        Me.colCaricato2.Width = 70
        '
        'colScaricato2
        '
        Me.colScaricato2.DataPropertyName = "Scaricato"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colScaricato2.DefaultCellStyle = DataGridViewCellStyle36
        Me.colScaricato2.HeaderText = "Scaricato"
        Me.colScaricato2.Name = "colScaricato2"
        Me.colScaricato2.Width = 70
        '
        'colGiacenzaForn2
        '
        Me.colGiacenzaForn2.DataPropertyName = "GiacenzaForn"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colGiacenzaForn2.DefaultCellStyle = DataGridViewCellStyle37
        Me.colGiacenzaForn2.HeaderText = "Quantità Merce in Magazzino"
        Me.colGiacenzaForn2.Name = "colGiacenzaForn2"
        Me.colGiacenzaForn2.Width = 70
        '
        'colValoreMerceInMag2
        '
        Me.colValoreMerceInMag2.DataPropertyName = "ValoreMerceMag"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colValoreMerceInMag2.DefaultCellStyle = DataGridViewCellStyle38
        Me.colValoreMerceInMag2.HeaderText = "Valore Merce in Magazzino"
        Me.colValoreMerceInMag2.Name = "colValoreMerceInMag2"
        Me.colValoreMerceInMag2.Width = 80
        '
        'colTotaleAcquistato2
        '
        Me.colTotaleAcquistato2.DataPropertyName = "ImportoTotaleAcquistato"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTotaleAcquistato2.DefaultCellStyle = DataGridViewCellStyle39
        Me.colTotaleAcquistato2.HeaderText = "Importo Totale Acquistato"
        Me.colTotaleAcquistato2.Name = "colTotaleAcquistato2"
        '
        'colTotaleScaricato2
        '
        Me.colTotaleScaricato2.DataPropertyName = "ImportoTotaleScaricato"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTotaleScaricato2.DefaultCellStyle = DataGridViewCellStyle40
        Me.colTotaleScaricato2.HeaderText = "Importo Totale Scaricato"
        Me.colTotaleScaricato2.Name = "colTotaleScaricato2"
        '
        'colTotRicavo2
        '
        Me.colTotRicavo2.DataPropertyName = "TotImponibileRicavo"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTotRicavo2.DefaultCellStyle = DataGridViewCellStyle41
        Me.colTotRicavo2.HeaderText = "Tot. Imponibile Ricavo"
        Me.colTotRicavo2.Name = "colTotRicavo2"
        '
        'Column10
        '
        Me.Column10.DataPropertyName = "IdFornitoreRiferimento"
        Me.Column10.HeaderText = "IdFornitoreRiferimento"
        Me.Column10.Name = "Column10"
        Me.Column10.Visible = False
        '
        'Column11
        '
        Me.Column11.DataPropertyName = "DescrizioneNominativo"
        Me.Column11.HeaderText = "Nominativo"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 200
        '
        'Form_SituazioniScorte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1084, 701)
        Me.Controls.Add(Me.PanelAndamento)
        Me.Controls.Add(Me.PanelSituazione)
        Me.Controls.Add(Me.PanelBTnPanel)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_SituazioniScorte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Situazioni Scorte Articoli"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgSituazioneScorte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panQtaCaricare.ResumeLayout(False)
        Me.panQtaCaricare.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PanRicerche.ResumeLayout(False)
        Me.PanRicerche.PerformLayout()
        Me.panOpzFiltraCodArt.ResumeLayout(False)
        Me.panOpzFiltraCodArt.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ContextMenuStampa.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabSituazione.ResumeLayout(False)
        Me.TabAndamento.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.panDateRicerca.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.dgAndamentoScorte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAndamento.ResumeLayout(False)
        Me.PanelAndamento.PerformLayout()
        Me.PanelSituazione.ResumeLayout(False)
        Me.PanelSituazione.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
