Partial Class frmItinerarioSpedizioni
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmItinerarioSpedizioni))
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnEsportaArticoli = New System.Windows.Forms.Button()
        Me.btnVisualizza = New System.Windows.Forms.Button()
        Me.btnToolElimina = New System.Windows.Forms.Button()
        Me.btnNuovaSpedizione = New System.Windows.Forms.Button()
        Me.btnStampaDoc = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.FlowPanelFiltri = New System.Windows.Forms.FlowLayoutPanel()
        Me.panPeriodo = New System.Windows.Forms.Panel()
        Me.opzGiornoCorr = New System.Windows.Forms.RadioButton()
        Me.cmbAnno1 = New System.Windows.Forms.ComboBox()
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.dteDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.opzMeseCorrente = New System.Windows.Forms.RadioButton()
        Me.opzAnno = New System.Windows.Forms.RadioButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.pan_destinazione = New System.Windows.Forms.Panel()
        Me.lnkcancellaDestinazione = New System.Windows.Forms.LinkLabel()
        Me.txtDestinazione = New System.Windows.Forms.TextBox()
        Me.mnu_destinazione = New System.Windows.Forms.LinkLabel()
        Me.pan_Autista = New System.Windows.Forms.Panel()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.opzCancFiltroCompensi = New System.Windows.Forms.RadioButton()
        Me.opzCompDaSaldare = New System.Windows.Forms.RadioButton()
        Me.opzCompensiSaldati = New System.Windows.Forms.RadioButton()
        Me.lnkcancellaCognome = New System.Windows.Forms.LinkLabel()
        Me.txtcognome = New System.Windows.Forms.TextBox()
        Me.mnu_Autista = New System.Windows.Forms.LinkLabel()
        Me.pan_Veicolo = New System.Windows.Forms.Panel()
        Me.lnkDelTipoRimorchio = New System.Windows.Forms.LinkLabel()
        Me.lnkDeltargaRimorchio = New System.Windows.Forms.LinkLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTipoRimorchio = New System.Windows.Forms.TextBox()
        Me.txtTargaRimorchio = New System.Windows.Forms.TextBox()
        Me.lnkcancellaTipoVeicolo = New System.Windows.Forms.LinkLabel()
        Me.lnkcancellaTarga = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTipoVeicolo = New System.Windows.Forms.TextBox()
        Me.txtTarga = New System.Windows.Forms.TextBox()
        Me.mnu_veicolo = New System.Windows.Forms.LinkLabel()
        Me.pan_Vettore = New System.Windows.Forms.Panel()
        Me.lnkcancellaVettore = New System.Windows.Forms.LinkLabel()
        Me.btnVettore = New System.Windows.Forms.Button()
        Me.txtVettore = New System.Windows.Forms.TextBox()
        Me.mnu_vettore = New System.Windows.Forms.LinkLabel()
        Me.panStatoPagamento = New System.Windows.Forms.Panel()
        Me.opzSaldatoENonSaldato = New System.Windows.Forms.RadioButton()
        Me.mnu_StatoPagamento = New System.Windows.Forms.LinkLabel()
        Me.opzDaSaldare = New System.Windows.Forms.RadioButton()
        Me.opzSaldato = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTotTariffa = New System.Windows.Forms.TextBox()
        Me.txtResiduo = New System.Windows.Forms.TextBox()
        Me.txtTotSaldato = New System.Windows.Forms.TextBox()
        Me.dgViaggiSpedizioni = New System.Windows.Forms.DataGridView()
        Me.colVisualizza = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colDelete = New System.Windows.Forms.DataGridViewImageColumn()
        Me.col_Pagato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_SaldatoAutista = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbOrdinaPer = New System.Windows.Forms.ComboBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtCompensoA = New System.Windows.Forms.TextBox()
        Me.txtDaSaldareAutista = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtAccontoAutista = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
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
        Me.col_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_numeroViaggio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataPartenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataArrivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_LuogoPartenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Destinazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TariffaApplicata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Acconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Padroncino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Cognome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Nome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDVeicolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDAutista = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Targa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TipoVeicolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDVettore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Vettore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDRimorchio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TargaRimorchio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TipoRimorchio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CompensoAutista = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_AccontoAutista = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel4.SuspendLayout()
        Me.FlowPanelFiltri.SuspendLayout()
        Me.panPeriodo.SuspendLayout()
        Me.panDateRicerca.SuspendLayout()
        Me.pan_destinazione.SuspendLayout()
        Me.pan_Autista.SuspendLayout()
        Me.pan_Veicolo.SuspendLayout()
        Me.pan_Vettore.SuspendLayout()
        Me.panStatoPagamento.SuspendLayout()
        CType(Me.dgViaggiSpedizioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnEsportaArticoli)
        Me.Panel4.Controls.Add(Me.btnVisualizza)
        Me.Panel4.Controls.Add(Me.btnToolElimina)
        Me.Panel4.Controls.Add(Me.btnNuovaSpedizione)
        Me.Panel4.Controls.Add(Me.btnStampaDoc)
        Me.Panel4.Controls.Add(Me.btnClose)
        Me.Panel4.Location = New System.Drawing.Point(4, 623)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1073, 48)
        Me.Panel4.TabIndex = 727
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
        Me.btnEsportaArticoli.Location = New System.Drawing.Point(410, 3)
        Me.btnEsportaArticoli.Name = "btnEsportaArticoli"
        Me.btnEsportaArticoli.Size = New System.Drawing.Size(110, 40)
        Me.btnEsportaArticoli.TabIndex = 894
        Me.btnEsportaArticoli.TabStop = False
        Me.btnEsportaArticoli.Text = "Esporta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con Excel"
        Me.btnEsportaArticoli.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsportaArticoli.UseVisualStyleBackColor = False
        '
        'btnVisualizza
        '
        Me.btnVisualizza.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVisualizza.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVisualizza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisualizza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVisualizza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisualizza.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisualizza.ForeColor = System.Drawing.Color.Black
        Me.btnVisualizza.Image = My.Resources.Resources.w10_viewallegato32
        Me.btnVisualizza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVisualizza.Location = New System.Drawing.Point(520, 3)
        Me.btnVisualizza.Name = "btnVisualizza"
        Me.btnVisualizza.Size = New System.Drawing.Size(110, 40)
        Me.btnVisualizza.TabIndex = 893
        Me.btnVisualizza.TabStop = False
        Me.btnVisualizza.Text = "Visualizza"
        Me.btnVisualizza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVisualizza.UseVisualStyleBackColor = False
        '
        'btnToolElimina
        '
        Me.btnToolElimina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnToolElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnToolElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnToolElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnToolElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnToolElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToolElimina.ForeColor = System.Drawing.Color.Black
        Me.btnToolElimina.Image = My.Resources.Resources.w10_trash_32px
        Me.btnToolElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnToolElimina.Location = New System.Drawing.Point(738, 3)
        Me.btnToolElimina.Name = "btnToolElimina"
        Me.btnToolElimina.Size = New System.Drawing.Size(108, 40)
        Me.btnToolElimina.TabIndex = 743
        Me.btnToolElimina.TabStop = False
        Me.btnToolElimina.Text = "Elimina"
        Me.btnToolElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnToolElimina.UseVisualStyleBackColor = False
        '
        'btnNuovaSpedizione
        '
        Me.btnNuovaSpedizione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuovaSpedizione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovaSpedizione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovaSpedizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovaSpedizione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovaSpedizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovaSpedizione.ForeColor = System.Drawing.Color.Black
        Me.btnNuovaSpedizione.Image = My.Resources.Resources.w10_new_copy_32px
        Me.btnNuovaSpedizione.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovaSpedizione.Location = New System.Drawing.Point(630, 3)
        Me.btnNuovaSpedizione.Name = "btnNuovaSpedizione"
        Me.btnNuovaSpedizione.Size = New System.Drawing.Size(108, 40)
        Me.btnNuovaSpedizione.TabIndex = 741
        Me.btnNuovaSpedizione.TabStop = False
        Me.btnNuovaSpedizione.Text = "Reg. Nuova spedizione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnNuovaSpedizione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovaSpedizione.UseVisualStyleBackColor = False
        '
        'btnStampaDoc
        '
        Me.btnStampaDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStampaDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampaDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampaDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampaDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampaDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampaDoc.ForeColor = System.Drawing.Color.Black
        Me.btnStampaDoc.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnStampaDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampaDoc.Location = New System.Drawing.Point(846, 3)
        Me.btnStampaDoc.Name = "btnStampaDoc"
        Me.btnStampaDoc.Size = New System.Drawing.Size(108, 40)
        Me.btnStampaDoc.TabIndex = 738
        Me.btnStampaDoc.TabStop = False
        Me.btnStampaDoc.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnStampaDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampaDoc.UseVisualStyleBackColor = False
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
        Me.btnClose.Location = New System.Drawing.Point(954, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(108, 40)
        Me.btnClose.TabIndex = 739
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'FlowPanelFiltri
        '
        Me.FlowPanelFiltri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FlowPanelFiltri.AutoScroll = True
        Me.FlowPanelFiltri.BackColor = System.Drawing.Color.GhostWhite
        Me.FlowPanelFiltri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowPanelFiltri.Controls.Add(Me.panPeriodo)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_destinazione)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_Autista)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_Veicolo)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_Vettore)
        Me.FlowPanelFiltri.Controls.Add(Me.panStatoPagamento)
        Me.FlowPanelFiltri.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowPanelFiltri.Location = New System.Drawing.Point(4, 3)
        Me.FlowPanelFiltri.Name = "FlowPanelFiltri"
        Me.FlowPanelFiltri.Size = New System.Drawing.Size(307, 614)
        Me.FlowPanelFiltri.TabIndex = 737
        Me.FlowPanelFiltri.WrapContents = False
        '
        'panPeriodo
        '
        Me.panPeriodo.BackColor = System.Drawing.SystemColors.Control
        Me.panPeriodo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPeriodo.Controls.Add(Me.opzGiornoCorr)
        Me.panPeriodo.Controls.Add(Me.cmbAnno1)
        Me.panPeriodo.Controls.Add(Me.panDateRicerca)
        Me.panPeriodo.Controls.Add(Me.opzAdOggi)
        Me.panPeriodo.Controls.Add(Me.opzDate)
        Me.panPeriodo.Controls.Add(Me.opzMeseCorrente)
        Me.panPeriodo.Controls.Add(Me.opzAnno)
        Me.panPeriodo.Controls.Add(Me.Label22)
        Me.panPeriodo.Controls.Add(Me.ShapeContainer1)
        Me.panPeriodo.Location = New System.Drawing.Point(3, 3)
        Me.panPeriodo.Name = "panPeriodo"
        Me.panPeriodo.Size = New System.Drawing.Size(278, 90)
        Me.panPeriodo.TabIndex = 2
        '
        'opzGiornoCorr
        '
        Me.opzGiornoCorr.AutoSize = True
        Me.opzGiornoCorr.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzGiornoCorr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.opzGiornoCorr.Checked = True
        Me.opzGiornoCorr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzGiornoCorr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzGiornoCorr.ForeColor = System.Drawing.Color.White
        Me.opzGiornoCorr.Location = New System.Drawing.Point(7, 22)
        Me.opzGiornoCorr.Name = "opzGiornoCorr"
        Me.opzGiornoCorr.Size = New System.Drawing.Size(107, 17)
        Me.opzGiornoCorr.TabIndex = 502
        Me.opzGiornoCorr.TabStop = True
        Me.opzGiornoCorr.Text = "Giorno corrente"
        Me.opzGiornoCorr.UseVisualStyleBackColor = False
        '
        'cmbAnno1
        '
        Me.cmbAnno1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAnno1.Enabled = False
        Me.cmbAnno1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbAnno1.FormattingEnabled = True
        Me.cmbAnno1.Items.AddRange(New Object() {"2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.cmbAnno1.Location = New System.Drawing.Point(192, 43)
        Me.cmbAnno1.Name = "cmbAnno1"
        Me.cmbAnno1.Size = New System.Drawing.Size(78, 21)
        Me.cmbAnno1.TabIndex = 508
        '
        'panDateRicerca
        '
        Me.panDateRicerca.Controls.Add(Me.Label9)
        Me.panDateRicerca.Controls.Add(Me.Label10)
        Me.panDateRicerca.Controls.Add(Me.dteDataFine)
        Me.panDateRicerca.Controls.Add(Me.dteDataInizio)
        Me.panDateRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.panDateRicerca.Location = New System.Drawing.Point(7, 87)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.Size = New System.Drawing.Size(263, 53)
        Me.panDateRicerca.TabIndex = 506
        Me.panDateRicerca.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(141, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 15)
        Me.Label9.TabIndex = 566
        Me.Label9.Text = "Data Fine"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(24, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 15)
        Me.Label10.TabIndex = 565
        Me.Label10.Text = "Data Inizio"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dteDataFine
        '
        Me.dteDataFine.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataFine.Location = New System.Drawing.Point(141, 23)
        Me.dteDataFine.Name = "dteDataFine"
        Me.dteDataFine.Size = New System.Drawing.Size(98, 21)
        Me.dteDataFine.TabIndex = 564
        '
        'dteDataInizio
        '
        Me.dteDataInizio.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataInizio.Location = New System.Drawing.Point(24, 23)
        Me.dteDataInizio.Name = "dteDataInizio"
        Me.dteDataInizio.Size = New System.Drawing.Size(103, 21)
        Me.dteDataInizio.TabIndex = 563
        '
        'opzAdOggi
        '
        Me.opzAdOggi.AutoSize = True
        Me.opzAdOggi.BackColor = System.Drawing.Color.Transparent
        Me.opzAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAdOggi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAdOggi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAdOggi.Location = New System.Drawing.Point(7, 44)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(93, 17)
        Me.opzAdOggi.TabIndex = 504
        Me.opzAdOggi.Text = "Fino ad Oggi"
        Me.opzAdOggi.UseVisualStyleBackColor = False
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDate.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzDate.Location = New System.Drawing.Point(7, 66)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(147, 17)
        Me.opzDate.TabIndex = 505
        Me.opzDate.Text = "Cerca per Date Partenza"
        Me.opzDate.UseVisualStyleBackColor = True
        '
        'opzMeseCorrente
        '
        Me.opzMeseCorrente.AutoSize = True
        Me.opzMeseCorrente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMeseCorrente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzMeseCorrente.Location = New System.Drawing.Point(122, 22)
        Me.opzMeseCorrente.Name = "opzMeseCorrente"
        Me.opzMeseCorrente.Size = New System.Drawing.Size(98, 17)
        Me.opzMeseCorrente.TabIndex = 503
        Me.opzMeseCorrente.Text = "Mese corrente"
        Me.opzMeseCorrente.UseVisualStyleBackColor = True
        '
        'opzAnno
        '
        Me.opzAnno.AutoSize = True
        Me.opzAnno.BackColor = System.Drawing.Color.Transparent
        Me.opzAnno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAnno.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAnno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAnno.Location = New System.Drawing.Point(122, 43)
        Me.opzAnno.Name = "opzAnno"
        Me.opzAnno.Size = New System.Drawing.Size(72, 17)
        Me.opzAnno.TabIndex = 507
        Me.opzAnno.Text = "Per Anno"
        Me.opzAnno.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(84, -1)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(105, 15)
        Me.Label22.TabIndex = 743
        Me.Label22.Text = "Periodo - Partenze"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(276, 88)
        Me.ShapeContainer1.TabIndex = 744
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Black
        Me.LineShape1.BorderWidth = 2
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 15
        Me.LineShape1.X2 = 261
        Me.LineShape1.Y1 = 15
        Me.LineShape1.Y2 = 15
        '
        'pan_destinazione
        '
        Me.pan_destinazione.BackColor = System.Drawing.SystemColors.Control
        Me.pan_destinazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_destinazione.Controls.Add(Me.lnkcancellaDestinazione)
        Me.pan_destinazione.Controls.Add(Me.txtDestinazione)
        Me.pan_destinazione.Controls.Add(Me.mnu_destinazione)
        Me.pan_destinazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pan_destinazione.Location = New System.Drawing.Point(3, 99)
        Me.pan_destinazione.Name = "pan_destinazione"
        Me.pan_destinazione.Size = New System.Drawing.Size(278, 59)
        Me.pan_destinazione.TabIndex = 760
        '
        'lnkcancellaDestinazione
        '
        Me.lnkcancellaDestinazione.AutoSize = True
        Me.lnkcancellaDestinazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkcancellaDestinazione.LinkColor = System.Drawing.Color.Blue
        Me.lnkcancellaDestinazione.Location = New System.Drawing.Point(182, 11)
        Me.lnkcancellaDestinazione.Name = "lnkcancellaDestinazione"
        Me.lnkcancellaDestinazione.Size = New System.Drawing.Size(80, 13)
        Me.lnkcancellaDestinazione.TabIndex = 754
        Me.lnkcancellaDestinazione.TabStop = True
        Me.lnkcancellaDestinazione.Text = "Cancella Filtro"
        '
        'txtDestinazione
        '
        Me.txtDestinazione.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDestinazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDestinazione.Location = New System.Drawing.Point(7, 27)
        Me.txtDestinazione.Name = "txtDestinazione"
        Me.txtDestinazione.Size = New System.Drawing.Size(255, 22)
        Me.txtDestinazione.TabIndex = 753
        '
        'mnu_destinazione
        '
        Me.mnu_destinazione.AutoSize = True
        Me.mnu_destinazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_destinazione.LinkColor = System.Drawing.Color.Blue
        Me.mnu_destinazione.Location = New System.Drawing.Point(4, 0)
        Me.mnu_destinazione.Name = "mnu_destinazione"
        Me.mnu_destinazione.Size = New System.Drawing.Size(74, 13)
        Me.mnu_destinazione.TabIndex = 752
        Me.mnu_destinazione.TabStop = True
        Me.mnu_destinazione.Text = "Destinazione"
        '
        'pan_Autista
        '
        Me.pan_Autista.BackColor = System.Drawing.SystemColors.Control
        Me.pan_Autista.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Autista.Controls.Add(Me.txtNome)
        Me.pan_Autista.Controls.Add(Me.Label3)
        Me.pan_Autista.Controls.Add(Me.Label2)
        Me.pan_Autista.Controls.Add(Me.LinkLabel1)
        Me.pan_Autista.Controls.Add(Me.opzCancFiltroCompensi)
        Me.pan_Autista.Controls.Add(Me.opzCompDaSaldare)
        Me.pan_Autista.Controls.Add(Me.opzCompensiSaldati)
        Me.pan_Autista.Controls.Add(Me.lnkcancellaCognome)
        Me.pan_Autista.Controls.Add(Me.txtcognome)
        Me.pan_Autista.Controls.Add(Me.mnu_Autista)
        Me.pan_Autista.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pan_Autista.Location = New System.Drawing.Point(3, 164)
        Me.pan_Autista.Name = "pan_Autista"
        Me.pan_Autista.Size = New System.Drawing.Size(278, 115)
        Me.pan_Autista.TabIndex = 759
        '
        'txtNome
        '
        Me.txtNome.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNome.Location = New System.Drawing.Point(135, 41)
        Me.txtNome.MaxLength = 100
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(127, 22)
        Me.txtNome.TabIndex = 760
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(135, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 761
        Me.Label3.Text = "Nome"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(4, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 760
        Me.Label2.Text = "Cognome"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Blue
        Me.LinkLabel1.Location = New System.Drawing.Point(4, 71)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(150, 13)
        Me.LinkLabel1.TabIndex = 759
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Stato pagamento compensi"
        '
        'opzCancFiltroCompensi
        '
        Me.opzCancFiltroCompensi.AutoSize = True
        Me.opzCancFiltroCompensi.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzCancFiltroCompensi.Checked = True
        Me.opzCancFiltroCompensi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCancFiltroCompensi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCancFiltroCompensi.ForeColor = System.Drawing.Color.White
        Me.opzCancFiltroCompensi.Location = New System.Drawing.Point(9, 90)
        Me.opzCancFiltroCompensi.Name = "opzCancFiltroCompensi"
        Me.opzCancFiltroCompensi.Size = New System.Drawing.Size(52, 17)
        Me.opzCancFiltroCompensi.TabIndex = 758
        Me.opzCancFiltroCompensi.TabStop = True
        Me.opzCancFiltroCompensi.Text = "Tutte"
        Me.opzCancFiltroCompensi.UseVisualStyleBackColor = False
        '
        'opzCompDaSaldare
        '
        Me.opzCompDaSaldare.AutoSize = True
        Me.opzCompDaSaldare.BackColor = System.Drawing.Color.Transparent
        Me.opzCompDaSaldare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCompDaSaldare.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCompDaSaldare.ForeColor = System.Drawing.Color.Black
        Me.opzCompDaSaldare.Location = New System.Drawing.Point(166, 90)
        Me.opzCompDaSaldare.Name = "opzCompDaSaldare"
        Me.opzCompDaSaldare.Size = New System.Drawing.Size(105, 17)
        Me.opzCompDaSaldare.TabIndex = 756
        Me.opzCompDaSaldare.Text = "Solo da Saldare"
        Me.opzCompDaSaldare.UseVisualStyleBackColor = False
        '
        'opzCompensiSaldati
        '
        Me.opzCompensiSaldati.AutoSize = True
        Me.opzCompensiSaldati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCompensiSaldati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCompensiSaldati.ForeColor = System.Drawing.Color.Black
        Me.opzCompensiSaldati.Location = New System.Drawing.Point(71, 90)
        Me.opzCompensiSaldati.Name = "opzCompensiSaldati"
        Me.opzCompensiSaldati.Size = New System.Drawing.Size(86, 17)
        Me.opzCompensiSaldati.TabIndex = 757
        Me.opzCompensiSaldati.Text = "Solo Saldati"
        Me.opzCompensiSaldati.UseVisualStyleBackColor = True
        '
        'lnkcancellaCognome
        '
        Me.lnkcancellaCognome.AutoSize = True
        Me.lnkcancellaCognome.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkcancellaCognome.LinkColor = System.Drawing.Color.Blue
        Me.lnkcancellaCognome.Location = New System.Drawing.Point(182, 25)
        Me.lnkcancellaCognome.Name = "lnkcancellaCognome"
        Me.lnkcancellaCognome.Size = New System.Drawing.Size(80, 13)
        Me.lnkcancellaCognome.TabIndex = 755
        Me.lnkcancellaCognome.TabStop = True
        Me.lnkcancellaCognome.Text = "Cancella Filtro"
        '
        'txtcognome
        '
        Me.txtcognome.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtcognome.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtcognome.Location = New System.Drawing.Point(4, 41)
        Me.txtcognome.Name = "txtcognome"
        Me.txtcognome.Size = New System.Drawing.Size(127, 22)
        Me.txtcognome.TabIndex = 754
        '
        'mnu_Autista
        '
        Me.mnu_Autista.AutoSize = True
        Me.mnu_Autista.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_Autista.LinkColor = System.Drawing.Color.Blue
        Me.mnu_Autista.Location = New System.Drawing.Point(4, 0)
        Me.mnu_Autista.Name = "mnu_Autista"
        Me.mnu_Autista.Size = New System.Drawing.Size(44, 13)
        Me.mnu_Autista.TabIndex = 750
        Me.mnu_Autista.TabStop = True
        Me.mnu_Autista.Text = "Autista"
        '
        'pan_Veicolo
        '
        Me.pan_Veicolo.BackColor = System.Drawing.SystemColors.Control
        Me.pan_Veicolo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Veicolo.Controls.Add(Me.lnkDelTipoRimorchio)
        Me.pan_Veicolo.Controls.Add(Me.lnkDeltargaRimorchio)
        Me.pan_Veicolo.Controls.Add(Me.Label6)
        Me.pan_Veicolo.Controls.Add(Me.Label7)
        Me.pan_Veicolo.Controls.Add(Me.txtTipoRimorchio)
        Me.pan_Veicolo.Controls.Add(Me.txtTargaRimorchio)
        Me.pan_Veicolo.Controls.Add(Me.lnkcancellaTipoVeicolo)
        Me.pan_Veicolo.Controls.Add(Me.lnkcancellaTarga)
        Me.pan_Veicolo.Controls.Add(Me.Label5)
        Me.pan_Veicolo.Controls.Add(Me.Label4)
        Me.pan_Veicolo.Controls.Add(Me.txtTipoVeicolo)
        Me.pan_Veicolo.Controls.Add(Me.txtTarga)
        Me.pan_Veicolo.Controls.Add(Me.mnu_veicolo)
        Me.pan_Veicolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pan_Veicolo.Location = New System.Drawing.Point(3, 285)
        Me.pan_Veicolo.Name = "pan_Veicolo"
        Me.pan_Veicolo.Size = New System.Drawing.Size(278, 202)
        Me.pan_Veicolo.TabIndex = 758
        '
        'lnkDelTipoRimorchio
        '
        Me.lnkDelTipoRimorchio.AutoSize = True
        Me.lnkDelTipoRimorchio.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkDelTipoRimorchio.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelTipoRimorchio.Location = New System.Drawing.Point(182, 156)
        Me.lnkDelTipoRimorchio.Name = "lnkDelTipoRimorchio"
        Me.lnkDelTipoRimorchio.Size = New System.Drawing.Size(80, 13)
        Me.lnkDelTipoRimorchio.TabIndex = 765
        Me.lnkDelTipoRimorchio.TabStop = True
        Me.lnkDelTipoRimorchio.Text = "Cancella Filtro"
        '
        'lnkDeltargaRimorchio
        '
        Me.lnkDeltargaRimorchio.AutoSize = True
        Me.lnkDeltargaRimorchio.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkDeltargaRimorchio.LinkColor = System.Drawing.Color.Blue
        Me.lnkDeltargaRimorchio.Location = New System.Drawing.Point(182, 112)
        Me.lnkDeltargaRimorchio.Name = "lnkDeltargaRimorchio"
        Me.lnkDeltargaRimorchio.Size = New System.Drawing.Size(80, 13)
        Me.lnkDeltargaRimorchio.TabIndex = 764
        Me.lnkDeltargaRimorchio.TabStop = True
        Me.lnkDeltargaRimorchio.Text = "Cancella Filtro"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 156)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 763
        Me.Label6.Text = "Tipo Rimorchio"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 13)
        Me.Label7.TabIndex = 762
        Me.Label7.Text = "Targa Rimorchio"
        '
        'txtTipoRimorchio
        '
        Me.txtTipoRimorchio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTipoRimorchio.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTipoRimorchio.Location = New System.Drawing.Point(7, 172)
        Me.txtTipoRimorchio.Name = "txtTipoRimorchio"
        Me.txtTipoRimorchio.Size = New System.Drawing.Size(255, 22)
        Me.txtTipoRimorchio.TabIndex = 761
        '
        'txtTargaRimorchio
        '
        Me.txtTargaRimorchio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTargaRimorchio.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTargaRimorchio.Location = New System.Drawing.Point(7, 128)
        Me.txtTargaRimorchio.Name = "txtTargaRimorchio"
        Me.txtTargaRimorchio.Size = New System.Drawing.Size(255, 22)
        Me.txtTargaRimorchio.TabIndex = 760
        '
        'lnkcancellaTipoVeicolo
        '
        Me.lnkcancellaTipoVeicolo.AutoSize = True
        Me.lnkcancellaTipoVeicolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkcancellaTipoVeicolo.LinkColor = System.Drawing.Color.Blue
        Me.lnkcancellaTipoVeicolo.Location = New System.Drawing.Point(182, 68)
        Me.lnkcancellaTipoVeicolo.Name = "lnkcancellaTipoVeicolo"
        Me.lnkcancellaTipoVeicolo.Size = New System.Drawing.Size(80, 13)
        Me.lnkcancellaTipoVeicolo.TabIndex = 759
        Me.lnkcancellaTipoVeicolo.TabStop = True
        Me.lnkcancellaTipoVeicolo.Text = "Cancella Filtro"
        '
        'lnkcancellaTarga
        '
        Me.lnkcancellaTarga.AutoSize = True
        Me.lnkcancellaTarga.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkcancellaTarga.LinkColor = System.Drawing.Color.Blue
        Me.lnkcancellaTarga.Location = New System.Drawing.Point(182, 24)
        Me.lnkcancellaTarga.Name = "lnkcancellaTarga"
        Me.lnkcancellaTarga.Size = New System.Drawing.Size(80, 13)
        Me.lnkcancellaTarga.TabIndex = 758
        Me.lnkcancellaTarga.TabStop = True
        Me.lnkcancellaTarga.Text = "Cancella Filtro"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 757
        Me.Label5.Text = "Tipo Autoveicolo"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 13)
        Me.Label4.TabIndex = 756
        Me.Label4.Text = "Targa Autoveicolo"
        '
        'txtTipoVeicolo
        '
        Me.txtTipoVeicolo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTipoVeicolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTipoVeicolo.Location = New System.Drawing.Point(7, 84)
        Me.txtTipoVeicolo.Name = "txtTipoVeicolo"
        Me.txtTipoVeicolo.Size = New System.Drawing.Size(255, 22)
        Me.txtTipoVeicolo.TabIndex = 755
        '
        'txtTarga
        '
        Me.txtTarga.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTarga.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTarga.Location = New System.Drawing.Point(7, 40)
        Me.txtTarga.Name = "txtTarga"
        Me.txtTarga.Size = New System.Drawing.Size(255, 22)
        Me.txtTarga.TabIndex = 754
        '
        'mnu_veicolo
        '
        Me.mnu_veicolo.AutoSize = True
        Me.mnu_veicolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_veicolo.LinkColor = System.Drawing.Color.Blue
        Me.mnu_veicolo.Location = New System.Drawing.Point(4, 0)
        Me.mnu_veicolo.Name = "mnu_veicolo"
        Me.mnu_veicolo.Size = New System.Drawing.Size(44, 13)
        Me.mnu_veicolo.TabIndex = 751
        Me.mnu_veicolo.TabStop = True
        Me.mnu_veicolo.Text = "Veicolo"
        '
        'pan_Vettore
        '
        Me.pan_Vettore.BackColor = System.Drawing.SystemColors.Control
        Me.pan_Vettore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Vettore.Controls.Add(Me.lnkcancellaVettore)
        Me.pan_Vettore.Controls.Add(Me.btnVettore)
        Me.pan_Vettore.Controls.Add(Me.txtVettore)
        Me.pan_Vettore.Controls.Add(Me.mnu_vettore)
        Me.pan_Vettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pan_Vettore.Location = New System.Drawing.Point(3, 493)
        Me.pan_Vettore.Name = "pan_Vettore"
        Me.pan_Vettore.Size = New System.Drawing.Size(278, 59)
        Me.pan_Vettore.TabIndex = 756
        '
        'lnkcancellaVettore
        '
        Me.lnkcancellaVettore.AutoSize = True
        Me.lnkcancellaVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkcancellaVettore.LinkColor = System.Drawing.Color.Blue
        Me.lnkcancellaVettore.Location = New System.Drawing.Point(153, 12)
        Me.lnkcancellaVettore.Name = "lnkcancellaVettore"
        Me.lnkcancellaVettore.Size = New System.Drawing.Size(80, 13)
        Me.lnkcancellaVettore.TabIndex = 820
        Me.lnkcancellaVettore.TabStop = True
        Me.lnkcancellaVettore.Text = "Cancella Filtro"
        '
        'btnVettore
        '
        Me.btnVettore.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVettore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVettore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVettore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVettore.Image = My.Resources.Resources.w10_search_25px
        Me.btnVettore.Location = New System.Drawing.Point(239, 22)
        Me.btnVettore.Name = "btnVettore"
        Me.btnVettore.Size = New System.Drawing.Size(30, 30)
        Me.btnVettore.TabIndex = 819
        Me.btnVettore.TabStop = False
        Me.btnVettore.UseVisualStyleBackColor = False
        '
        'txtVettore
        '
        Me.txtVettore.BackColor = System.Drawing.SystemColors.Window
        Me.txtVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVettore.Location = New System.Drawing.Point(7, 28)
        Me.txtVettore.Name = "txtVettore"
        Me.txtVettore.Size = New System.Drawing.Size(230, 22)
        Me.txtVettore.TabIndex = 753
        '
        'mnu_vettore
        '
        Me.mnu_vettore.AutoSize = True
        Me.mnu_vettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_vettore.LinkColor = System.Drawing.Color.Blue
        Me.mnu_vettore.Location = New System.Drawing.Point(4, 0)
        Me.mnu_vettore.Name = "mnu_vettore"
        Me.mnu_vettore.Size = New System.Drawing.Size(44, 13)
        Me.mnu_vettore.TabIndex = 752
        Me.mnu_vettore.TabStop = True
        Me.mnu_vettore.Text = "Vettore"
        '
        'panStatoPagamento
        '
        Me.panStatoPagamento.BackColor = System.Drawing.SystemColors.Control
        Me.panStatoPagamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panStatoPagamento.Controls.Add(Me.opzSaldatoENonSaldato)
        Me.panStatoPagamento.Controls.Add(Me.mnu_StatoPagamento)
        Me.panStatoPagamento.Controls.Add(Me.opzDaSaldare)
        Me.panStatoPagamento.Controls.Add(Me.opzSaldato)
        Me.panStatoPagamento.Location = New System.Drawing.Point(3, 558)
        Me.panStatoPagamento.Name = "panStatoPagamento"
        Me.panStatoPagamento.Size = New System.Drawing.Size(278, 50)
        Me.panStatoPagamento.TabIndex = 761
        '
        'opzSaldatoENonSaldato
        '
        Me.opzSaldatoENonSaldato.AutoSize = True
        Me.opzSaldatoENonSaldato.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzSaldatoENonSaldato.Checked = True
        Me.opzSaldatoENonSaldato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSaldatoENonSaldato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzSaldatoENonSaldato.ForeColor = System.Drawing.Color.White
        Me.opzSaldatoENonSaldato.Location = New System.Drawing.Point(10, 26)
        Me.opzSaldatoENonSaldato.Name = "opzSaldatoENonSaldato"
        Me.opzSaldatoENonSaldato.Size = New System.Drawing.Size(52, 17)
        Me.opzSaldatoENonSaldato.TabIndex = 568
        Me.opzSaldatoENonSaldato.TabStop = True
        Me.opzSaldatoENonSaldato.Text = "Tutte"
        Me.opzSaldatoENonSaldato.UseVisualStyleBackColor = False
        '
        'mnu_StatoPagamento
        '
        Me.mnu_StatoPagamento.AutoSize = True
        Me.mnu_StatoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_StatoPagamento.LinkColor = System.Drawing.Color.Blue
        Me.mnu_StatoPagamento.Location = New System.Drawing.Point(4, 0)
        Me.mnu_StatoPagamento.Name = "mnu_StatoPagamento"
        Me.mnu_StatoPagamento.Size = New System.Drawing.Size(131, 13)
        Me.mnu_StatoPagamento.TabIndex = 750
        Me.mnu_StatoPagamento.TabStop = True
        Me.mnu_StatoPagamento.Text = "Stato pagamento tariffe"
        '
        'opzDaSaldare
        '
        Me.opzDaSaldare.AutoSize = True
        Me.opzDaSaldare.BackColor = System.Drawing.Color.Transparent
        Me.opzDaSaldare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDaSaldare.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzDaSaldare.ForeColor = System.Drawing.Color.Black
        Me.opzDaSaldare.Location = New System.Drawing.Point(167, 26)
        Me.opzDaSaldare.Name = "opzDaSaldare"
        Me.opzDaSaldare.Size = New System.Drawing.Size(102, 17)
        Me.opzDaSaldare.TabIndex = 566
        Me.opzDaSaldare.Text = "Solo da Pagare"
        Me.opzDaSaldare.UseVisualStyleBackColor = False
        '
        'opzSaldato
        '
        Me.opzSaldato.AutoSize = True
        Me.opzSaldato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSaldato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzSaldato.ForeColor = System.Drawing.Color.Black
        Me.opzSaldato.Location = New System.Drawing.Point(72, 26)
        Me.opzSaldato.Name = "opzSaldato"
        Me.opzSaldato.Size = New System.Drawing.Size(86, 17)
        Me.opzSaldato.TabIndex = 567
        Me.opzSaldato.Text = "Solo Pagate"
        Me.opzSaldato.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(187, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 495
        Me.Label1.Text = "Totale Tariffa"
        '
        'txtTotTariffa
        '
        Me.txtTotTariffa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotTariffa.BackColor = System.Drawing.Color.White
        Me.txtTotTariffa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotTariffa.ForeColor = System.Drawing.Color.Blue
        Me.txtTotTariffa.Location = New System.Drawing.Point(264, 5)
        Me.txtTotTariffa.Name = "txtTotTariffa"
        Me.txtTotTariffa.Size = New System.Drawing.Size(110, 23)
        Me.txtTotTariffa.TabIndex = 492
        Me.txtTotTariffa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtResiduo
        '
        Me.txtResiduo.AcceptsReturn = True
        Me.txtResiduo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResiduo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResiduo.ForeColor = System.Drawing.Color.Blue
        Me.txtResiduo.Location = New System.Drawing.Point(264, 55)
        Me.txtResiduo.Name = "txtResiduo"
        Me.txtResiduo.Size = New System.Drawing.Size(110, 22)
        Me.txtResiduo.TabIndex = 490
        Me.txtResiduo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotSaldato
        '
        Me.txtTotSaldato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotSaldato.BackColor = System.Drawing.Color.White
        Me.txtTotSaldato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotSaldato.ForeColor = System.Drawing.Color.Blue
        Me.txtTotSaldato.Location = New System.Drawing.Point(264, 30)
        Me.txtTotSaldato.Name = "txtTotSaldato"
        Me.txtTotSaldato.Size = New System.Drawing.Size(110, 23)
        Me.txtTotSaldato.TabIndex = 494
        Me.txtTotSaldato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgViaggiSpedizioni
        '
        Me.dgViaggiSpedizioni.AllowUserToAddRows = False
        Me.dgViaggiSpedizioni.AllowUserToDeleteRows = False
        Me.dgViaggiSpedizioni.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgViaggiSpedizioni.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgViaggiSpedizioni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgViaggiSpedizioni.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Id, Me.colVisualizza, Me.colDelete, Me.col_numeroViaggio, Me.col_DataPartenza, Me.col_DataArrivo, Me.col_LuogoPartenza, Me.col_Destinazione, Me.col_TariffaApplicata, Me.col_Acconto, Me.col_Padroncino, Me.col_Pagato, Me.col_Cognome, Me.col_Nome, Me.col_IDVeicolo, Me.col_IDAutista, Me.col_Targa, Me.col_TipoVeicolo, Me.IDVettore, Me.col_Vettore, Me.IDRimorchio, Me.col_TargaRimorchio, Me.col_TipoRimorchio, Me.col_CompensoAutista, Me.col_AccontoAutista, Me.col_SaldatoAutista})
        Me.dgViaggiSpedizioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgViaggiSpedizioni.Location = New System.Drawing.Point(310, 30)
        Me.dgViaggiSpedizioni.Name = "dgViaggiSpedizioni"
        Me.dgViaggiSpedizioni.ReadOnly = True
        Me.dgViaggiSpedizioni.RowHeadersWidth = 30
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgViaggiSpedizioni.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgViaggiSpedizioni.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgViaggiSpedizioni.Size = New System.Drawing.Size(767, 499)
        Me.dgViaggiSpedizioni.TabIndex = 740
        '
        'colVisualizza
        '
        Me.colVisualizza.HeaderText = "Visualizza"
        Me.colVisualizza.Image = My.Resources.Resources.edita_InRiga
        Me.colVisualizza.Name = "colVisualizza"
        Me.colVisualizza.ReadOnly = True
        Me.colVisualizza.Width = 80
        '
        'colDelete
        '
        Me.colDelete.HeaderText = "Elimina"
        Me.colDelete.Image = My.Resources.Resources.img_del_in_dg
        Me.colDelete.Name = "colDelete"
        Me.colDelete.ReadOnly = True
        Me.colDelete.Width = 80
        '
        'col_Pagato
        '
        Me.col_Pagato.DataPropertyName = "Pagato"
        Me.col_Pagato.HeaderText = "Pagato"
        Me.col_Pagato.Name = "col_Pagato"
        Me.col_Pagato.ReadOnly = True
        Me.col_Pagato.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Pagato.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'col_SaldatoAutista
        '
        Me.col_SaldatoAutista.DataPropertyName = "SaldatoAutista"
        Me.col_SaldatoAutista.HeaderText = "Saldato Autista"
        Me.col_SaldatoAutista.Name = "col_SaldatoAutista"
        Me.col_SaldatoAutista.ReadOnly = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(316, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 741
        Me.Label8.Text = "Ordina  per"
        '
        'cmbOrdinaPer
        '
        Me.cmbOrdinaPer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOrdinaPer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbOrdinaPer.DisplayMember = "Magazzino"
        Me.cmbOrdinaPer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrdinaPer.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbOrdinaPer.FormattingEnabled = True
        Me.cmbOrdinaPer.Items.AddRange(New Object() {"Numero viaggio", "Data Partenza"})
        Me.cmbOrdinaPer.Location = New System.Drawing.Point(387, 3)
        Me.cmbOrdinaPer.Name = "cmbOrdinaPer"
        Me.cmbOrdinaPer.Size = New System.Drawing.Size(257, 21)
        Me.cmbOrdinaPer.TabIndex = 742
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.txtCompensoA)
        Me.Panel7.Controls.Add(Me.txtDaSaldareAutista)
        Me.Panel7.Controls.Add(Me.Label29)
        Me.Panel7.Controls.Add(Me.txtAccontoAutista)
        Me.Panel7.Controls.Add(Me.Label27)
        Me.Panel7.Controls.Add(Me.Label28)
        Me.Panel7.Location = New System.Drawing.Point(310, 535)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(382, 82)
        Me.Panel7.TabIndex = 743
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(3, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(140, 20)
        Me.Label12.TabIndex = 1053
        Me.Label12.Text = "Pagamento Autista"
        '
        'txtCompensoA
        '
        Me.txtCompensoA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompensoA.ForeColor = System.Drawing.Color.Blue
        Me.txtCompensoA.Location = New System.Drawing.Point(264, 5)
        Me.txtCompensoA.Name = "txtCompensoA"
        Me.txtCompensoA.Size = New System.Drawing.Size(107, 22)
        Me.txtCompensoA.TabIndex = 1051
        Me.txtCompensoA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDaSaldareAutista
        '
        Me.txtDaSaldareAutista.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaSaldareAutista.ForeColor = System.Drawing.Color.Blue
        Me.txtDaSaldareAutista.Location = New System.Drawing.Point(264, 55)
        Me.txtDaSaldareAutista.Name = "txtDaSaldareAutista"
        Me.txtDaSaldareAutista.Size = New System.Drawing.Size(107, 22)
        Me.txtDaSaldareAutista.TabIndex = 1043
        Me.txtDaSaldareAutista.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(177, 60)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(83, 13)
        Me.Label29.TabIndex = 1044
        Me.Label29.Text = "Tot. da Saldare"
        '
        'txtAccontoAutista
        '
        Me.txtAccontoAutista.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAccontoAutista.ForeColor = System.Drawing.Color.Blue
        Me.txtAccontoAutista.Location = New System.Drawing.Point(264, 30)
        Me.txtAccontoAutista.Name = "txtAccontoAutista"
        Me.txtAccontoAutista.Size = New System.Drawing.Size(107, 22)
        Me.txtAccontoAutista.TabIndex = 1041
        Me.txtAccontoAutista.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(179, 10)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(81, 13)
        Me.Label27.TabIndex = 1040
        Me.Label27.Text = "Tot.Compenso"
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(192, 35)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(68, 13)
        Me.Label28.TabIndex = 1042
        Me.Label28.Text = "Tot. Saldato"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(3, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 20)
        Me.Label11.TabIndex = 1054
        Me.Label11.Text = "Pagamento spedizioni"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtTotTariffa)
        Me.Panel1.Controls.Add(Me.txtTotSaldato)
        Me.Panel1.Controls.Add(Me.txtResiduo)
        Me.Panel1.Location = New System.Drawing.Point(695, 535)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(382, 82)
        Me.Panel1.TabIndex = 1054
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(177, 60)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 13)
        Me.Label14.TabIndex = 1044
        Me.Label14.Text = "Tot. da Saldare"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(192, 35)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 13)
        Me.Label16.TabIndex = 1042
        Me.Label16.Text = "Tot. Saldato"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "DataPartenza"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Partenza"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DataArrivo"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Arrivo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "LuogoPartenza"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Luogo Partenza"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Destinazione"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Destinazione"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TariffaApplicata"
        DataGridViewCellStyle4.Format = "C2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn7.HeaderText = "Tariffa"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Acconto"
        DataGridViewCellStyle5.Format = "C2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn8.HeaderText = "Acconto"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Padroncino"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Padroncino"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Cognome"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cognome Autista"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 150
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Nome"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Nome Autista"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 150
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "IDVeicolo"
        Me.DataGridViewTextBoxColumn12.HeaderText = "IDVeicolo"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 60
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "IDAutista"
        Me.DataGridViewTextBoxColumn13.HeaderText = "IDAutista"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 60
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Targa"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Targa"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "TipoVeicolo"
        Me.DataGridViewTextBoxColumn15.HeaderText = "TipoVeicolo"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "IDVettore"
        Me.DataGridViewTextBoxColumn16.HeaderText = "IDVettore"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "DescrizioneNominativo"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Vettore"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "IDRimorchio"
        Me.DataGridViewTextBoxColumn18.HeaderText = "IDRimorchio"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "TargaRimorchio"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Targa Rimorchio"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "TipoRimorchio"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Tipo Rimorchio"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "CompensoAutista"
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn21.HeaderText = "Compenso Autista"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "AccontoAutista"
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn22.HeaderText = "Acconto Autista"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'col_Id
        '
        Me.col_Id.DataPropertyName = "Id"
        Me.col_Id.HeaderText = "Id"
        Me.col_Id.Name = "col_Id"
        Me.col_Id.ReadOnly = True
        Me.col_Id.Visible = False
        Me.col_Id.Width = 50
        '
        'col_numeroViaggio
        '
        Me.col_numeroViaggio.DataPropertyName = "numeroViaggio"
        Me.col_numeroViaggio.HeaderText = "Num. Viaggio"
        Me.col_numeroViaggio.Name = "col_numeroViaggio"
        Me.col_numeroViaggio.ReadOnly = True
        '
        'col_DataPartenza
        '
        Me.col_DataPartenza.DataPropertyName = "DataPartenza"
        DataGridViewCellStyle8.Format = "d"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.col_DataPartenza.DefaultCellStyle = DataGridViewCellStyle8
        Me.col_DataPartenza.HeaderText = "Data Partenza"
        Me.col_DataPartenza.Name = "col_DataPartenza"
        Me.col_DataPartenza.ReadOnly = True
        '
        'col_DataArrivo
        '
        Me.col_DataArrivo.DataPropertyName = "DataArrivo"
        DataGridViewCellStyle9.Format = "d"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.col_DataArrivo.DefaultCellStyle = DataGridViewCellStyle9
        Me.col_DataArrivo.HeaderText = "Data Arrivo"
        Me.col_DataArrivo.Name = "col_DataArrivo"
        Me.col_DataArrivo.ReadOnly = True
        '
        'col_LuogoPartenza
        '
        Me.col_LuogoPartenza.DataPropertyName = "LuogoPartenza"
        Me.col_LuogoPartenza.HeaderText = "Luogo Partenza"
        Me.col_LuogoPartenza.Name = "col_LuogoPartenza"
        Me.col_LuogoPartenza.ReadOnly = True
        Me.col_LuogoPartenza.Width = 150
        '
        'col_Destinazione
        '
        Me.col_Destinazione.DataPropertyName = "Destinazione"
        Me.col_Destinazione.HeaderText = "Destinazione"
        Me.col_Destinazione.Name = "col_Destinazione"
        Me.col_Destinazione.ReadOnly = True
        Me.col_Destinazione.Width = 150
        '
        'col_TariffaApplicata
        '
        Me.col_TariffaApplicata.DataPropertyName = "TariffaApplicata"
        DataGridViewCellStyle10.Format = "C2"
        DataGridViewCellStyle10.NullValue = "0"
        Me.col_TariffaApplicata.DefaultCellStyle = DataGridViewCellStyle10
        Me.col_TariffaApplicata.HeaderText = "Tariffa"
        Me.col_TariffaApplicata.Name = "col_TariffaApplicata"
        Me.col_TariffaApplicata.ReadOnly = True
        '
        'col_Acconto
        '
        Me.col_Acconto.DataPropertyName = "Acconto"
        DataGridViewCellStyle11.Format = "C2"
        DataGridViewCellStyle11.NullValue = "0"
        Me.col_Acconto.DefaultCellStyle = DataGridViewCellStyle11
        Me.col_Acconto.HeaderText = "Acconto"
        Me.col_Acconto.Name = "col_Acconto"
        Me.col_Acconto.ReadOnly = True
        '
        'col_Padroncino
        '
        Me.col_Padroncino.DataPropertyName = "Padroncino"
        Me.col_Padroncino.HeaderText = "Padroncino"
        Me.col_Padroncino.Name = "col_Padroncino"
        Me.col_Padroncino.ReadOnly = True
        '
        'col_Cognome
        '
        Me.col_Cognome.DataPropertyName = "Cognome"
        Me.col_Cognome.HeaderText = "Cognome Autista"
        Me.col_Cognome.Name = "col_Cognome"
        Me.col_Cognome.ReadOnly = True
        Me.col_Cognome.Width = 150
        '
        'col_Nome
        '
        Me.col_Nome.DataPropertyName = "Nome"
        Me.col_Nome.HeaderText = "Nome Autista"
        Me.col_Nome.Name = "col_Nome"
        Me.col_Nome.ReadOnly = True
        Me.col_Nome.Width = 150
        '
        'col_IDVeicolo
        '
        Me.col_IDVeicolo.DataPropertyName = "IDVeicolo"
        Me.col_IDVeicolo.HeaderText = "IDVeicolo"
        Me.col_IDVeicolo.Name = "col_IDVeicolo"
        Me.col_IDVeicolo.ReadOnly = True
        Me.col_IDVeicolo.Visible = False
        Me.col_IDVeicolo.Width = 60
        '
        'col_IDAutista
        '
        Me.col_IDAutista.DataPropertyName = "IDAutista"
        Me.col_IDAutista.HeaderText = "IDAutista"
        Me.col_IDAutista.Name = "col_IDAutista"
        Me.col_IDAutista.ReadOnly = True
        Me.col_IDAutista.Visible = False
        Me.col_IDAutista.Width = 60
        '
        'col_Targa
        '
        Me.col_Targa.DataPropertyName = "Targa"
        Me.col_Targa.HeaderText = "Targa"
        Me.col_Targa.Name = "col_Targa"
        Me.col_Targa.ReadOnly = True
        '
        'col_TipoVeicolo
        '
        Me.col_TipoVeicolo.DataPropertyName = "TipoVeicolo"
        Me.col_TipoVeicolo.HeaderText = "TipoVeicolo"
        Me.col_TipoVeicolo.Name = "col_TipoVeicolo"
        Me.col_TipoVeicolo.ReadOnly = True
        '
        'IDVettore
        '
        Me.IDVettore.DataPropertyName = "IDVettore"
        Me.IDVettore.HeaderText = "IDVettore"
        Me.IDVettore.Name = "IDVettore"
        Me.IDVettore.ReadOnly = True
        Me.IDVettore.Visible = False
        '
        'col_Vettore
        '
        Me.col_Vettore.DataPropertyName = "DescrizioneNominativo"
        Me.col_Vettore.HeaderText = "Vettore"
        Me.col_Vettore.Name = "col_Vettore"
        Me.col_Vettore.ReadOnly = True
        '
        'IDRimorchio
        '
        Me.IDRimorchio.DataPropertyName = "IDRimorchio"
        Me.IDRimorchio.HeaderText = "IDRimorchio"
        Me.IDRimorchio.Name = "IDRimorchio"
        Me.IDRimorchio.ReadOnly = True
        Me.IDRimorchio.Visible = False
        '
        'col_TargaRimorchio
        '
        Me.col_TargaRimorchio.DataPropertyName = "TargaRimorchio"
        Me.col_TargaRimorchio.HeaderText = "Targa Rimorchio"
        Me.col_TargaRimorchio.Name = "col_TargaRimorchio"
        Me.col_TargaRimorchio.ReadOnly = True
        '
        'col_TipoRimorchio
        '
        Me.col_TipoRimorchio.DataPropertyName = "TipoRimorchio"
        Me.col_TipoRimorchio.HeaderText = "Tipo Rimorchio"
        Me.col_TipoRimorchio.Name = "col_TipoRimorchio"
        Me.col_TipoRimorchio.ReadOnly = True
        '
        'col_CompensoAutista
        '
        Me.col_CompensoAutista.DataPropertyName = "CompensoAutista"
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = "0"
        Me.col_CompensoAutista.DefaultCellStyle = DataGridViewCellStyle12
        Me.col_CompensoAutista.HeaderText = "Compenso Autista"
        Me.col_CompensoAutista.Name = "col_CompensoAutista"
        Me.col_CompensoAutista.ReadOnly = True
        '
        'col_AccontoAutista
        '
        Me.col_AccontoAutista.DataPropertyName = "AccontoAutista"
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = "0"
        Me.col_AccontoAutista.DefaultCellStyle = DataGridViewCellStyle13
        Me.col_AccontoAutista.HeaderText = "Acconto Autista"
        Me.col_AccontoAutista.Name = "col_AccontoAutista"
        Me.col_AccontoAutista.ReadOnly = True
        '
        'frmItinerarioSpedizioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1084, 674)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbOrdinaPer)
        Me.Controls.Add(Me.dgViaggiSpedizioni)
        Me.Controls.Add(Me.FlowPanelFiltri)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmItinerarioSpedizioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Itinerario spedizioni"
        Me.Panel4.ResumeLayout(False)
        Me.FlowPanelFiltri.ResumeLayout(False)
        Me.panPeriodo.ResumeLayout(False)
        Me.panPeriodo.PerformLayout()
        Me.panDateRicerca.ResumeLayout(False)
        Me.pan_destinazione.ResumeLayout(False)
        Me.pan_destinazione.PerformLayout()
        Me.pan_Autista.ResumeLayout(False)
        Me.pan_Autista.PerformLayout()
        Me.pan_Veicolo.ResumeLayout(False)
        Me.pan_Veicolo.PerformLayout()
        Me.pan_Vettore.ResumeLayout(False)
        Me.pan_Vettore.PerformLayout()
        Me.panStatoPagamento.ResumeLayout(False)
        Me.panStatoPagamento.PerformLayout()
        CType(Me.dgViaggiSpedizioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
