Partial Class PromemoriaConti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PromemoriaConti))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.txtValoreCelladescrizione = New System.Windows.Forms.TextBox()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnAnteprimaStampa = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvlVTot = New System.Windows.Forms.Label()
        Me.lblTotSaldoResiduo = New System.Windows.Forms.Label()
        Me.lblTotDaSaldare = New System.Windows.Forms.Label()
        Me.lblTotSaldato = New System.Windows.Forms.Label()
        Me.dgConti = New System.Windows.Forms.DataGridView()
        Me.col_IDConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_DataAvvisoPromemoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMostraOltreScadenza = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_Nominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TotAcquistato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TotSaldato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotResiduo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Elimina = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TabSchede = New System.Windows.Forms.TabControl()
        Me.TabInsPromemoria = New System.Windows.Forms.TabPage()
        Me.FlowPanelFiltri = New System.Windows.Forms.FlowLayoutPanel()
        Me.panTipoContatto = New System.Windows.Forms.Panel()
        Me.opzClienti = New System.Windows.Forms.RadioButton()
        Me.opzFornitori = New System.Windows.Forms.RadioButton()
        Me.panAnagrafica = New System.Windows.Forms.Panel()
        Me.lnk_AnnullaFIltro = New System.Windows.Forms.LinkLabel()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.txtIDAnagrafica = New System.Windows.Forms.TextBox()
        Me.btnApriNominativi = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.panStatoSaldoResiduo = New System.Windows.Forms.Panel()
        Me.opzResiduoUgualeAZero = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.opzResiduoMaggDiZero = New System.Windows.Forms.RadioButton()
        Me.opzAnnullaFiltroResiduo = New System.Windows.Forms.RadioButton()
        Me.panPeriodo = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.opzDataNotifica = New System.Windows.Forms.RadioButton()
        Me.opzDataRegistraz = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.dteDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.opzAnno = New System.Windows.Forms.RadioButton()
        Me.cmbAnno1 = New System.Windows.Forms.ComboBox()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.opzMeseCorrente = New System.Windows.Forms.RadioButton()
        Me.opzGiornoCorr = New System.Windows.Forms.RadioButton()
        Me.panOrdinamento = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbOrdinaPer = New System.Windows.Forms.ComboBox()
        Me.TabGestioneCompnesi = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lnk_AnnullaFIltroFornitori = New System.Windows.Forms.LinkLabel()
        Me.btnApriDlgAnagraficaForn = New System.Windows.Forms.Button()
        Me.txtCercaPerFornitore = New System.Windows.Forms.TextBox()
        Me.txtIDForn = New System.Windows.Forms.TextBox()
        Me.btnApriFornitori = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblTotCompSaldoResiduo = New System.Windows.Forms.Label()
        Me.lblTotCompSaldati = New System.Windows.Forms.Label()
        Me.lblTotCompensi = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.dgCompensi = New System.Windows.Forms.DataGridView()
        Me.col_IDDettDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFornitoreRif = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataDocRif = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DocRIferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Servizio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ImportoCompenso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CompensoSaldato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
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
        Me.Panel2.SuspendLayout()
        CType(Me.dgConti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSchede.SuspendLayout()
        Me.TabInsPromemoria.SuspendLayout()
        Me.FlowPanelFiltri.SuspendLayout()
        Me.panTipoContatto.SuspendLayout()
        Me.panAnagrafica.SuspendLayout()
        Me.panStatoSaldoResiduo.SuspendLayout()
        Me.panPeriodo.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.panDateRicerca.SuspendLayout()
        Me.panOrdinamento.SuspendLayout()
        Me.TabGestioneCompnesi.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgCompensi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.btnNuovo)
        Me.Panel2.Controls.Add(Me.TextBox2)
        Me.Panel2.Controls.Add(Me.txtValoreCelladescrizione)
        Me.Panel2.Controls.Add(Me.Cancel_Button)
        Me.Panel2.Controls.Add(Me.btnExport)
        Me.Panel2.Controls.Add(Me.btnAnteprimaStampa)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.btnElimina)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Location = New System.Drawing.Point(1, 605)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1108, 54)
        Me.Panel2.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(224, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 13)
        Me.Label10.TabIndex = 905
        Me.Label10.Text = "Row Index"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label10.Visible = False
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
        Me.btnNuovo.Location = New System.Drawing.Point(544, 5)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(110, 40)
        Me.btnNuovo.TabIndex = 900
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.Location = New System.Drawing.Point(146, 16)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(65, 22)
        Me.TextBox2.TabIndex = 904
        Me.TextBox2.Visible = False
        '
        'txtValoreCelladescrizione
        '
        Me.txtValoreCelladescrizione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValoreCelladescrizione.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtValoreCelladescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtValoreCelladescrizione.Location = New System.Drawing.Point(35, 16)
        Me.txtValoreCelladescrizione.Name = "txtValoreCelladescrizione"
        Me.txtValoreCelladescrizione.Size = New System.Drawing.Size(85, 22)
        Me.txtValoreCelladescrizione.TabIndex = 898
        Me.txtValoreCelladescrizione.Visible = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.Image = My.Resources.Resources.win10_exit_32px
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(984, 5)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(110, 40)
        Me.Cancel_Button.TabIndex = 899
        Me.Cancel_Button.TabStop = False
        Me.Cancel_Button.Text = "Chiudi"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.BackColor = System.Drawing.Color.GhostWhite
        Me.btnExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.ForeColor = System.Drawing.Color.Black
        Me.btnExport.Image = My.Resources.Resources.w10_excel_32px
        Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.Location = New System.Drawing.Point(654, 5)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(110, 40)
        Me.btnExport.TabIndex = 898
        Me.btnExport.TabStop = False
        Me.btnExport.Text = "Esporta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con Excel"
        Me.btnExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExport.UseVisualStyleBackColor = False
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
        Me.btnAnteprimaStampa.Location = New System.Drawing.Point(764, 5)
        Me.btnAnteprimaStampa.Name = "btnAnteprimaStampa"
        Me.btnAnteprimaStampa.Size = New System.Drawing.Size(110, 40)
        Me.btnAnteprimaStampa.TabIndex = 897
        Me.btnAnteprimaStampa.TabStop = False
        Me.btnAnteprimaStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnAnteprimaStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnteprimaStampa.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(410, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 489
        Me.Label2.Text = "Row Index"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label2.Visible = False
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
        Me.btnElimina.Location = New System.Drawing.Point(874, 5)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(110, 40)
        Me.btnElimina.TabIndex = 896
        Me.btnElimina.TabStop = False
        Me.btnElimina.Text = "Elimina"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(304, 23)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 22)
        Me.TextBox1.TabIndex = 478
        Me.TextBox1.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(976, 532)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 897
        Me.Label3.Text = "Tot. Saldo Residuo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(753, 532)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 896
        Me.Label1.Text = "Tot. da Saldare"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lvlVTot
        '
        Me.lvlVTot.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvlVTot.AutoSize = True
        Me.lvlVTot.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lvlVTot.Location = New System.Drawing.Point(880, 532)
        Me.lvlVTot.Name = "lvlVTot"
        Me.lvlVTot.Size = New System.Drawing.Size(68, 13)
        Me.lvlVTot.TabIndex = 488
        Me.lvlVTot.Text = "Tot. Saldato"
        Me.lvlVTot.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotSaldoResiduo
        '
        Me.lblTotSaldoResiduo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotSaldoResiduo.BackColor = System.Drawing.Color.White
        Me.lblTotSaldoResiduo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotSaldoResiduo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotSaldoResiduo.ForeColor = System.Drawing.Color.Blue
        Me.lblTotSaldoResiduo.Location = New System.Drawing.Point(976, 547)
        Me.lblTotSaldoResiduo.Name = "lblTotSaldoResiduo"
        Me.lblTotSaldoResiduo.Size = New System.Drawing.Size(103, 21)
        Me.lblTotSaldoResiduo.TabIndex = 489
        Me.lblTotSaldoResiduo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotDaSaldare
        '
        Me.lblTotDaSaldare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotDaSaldare.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotDaSaldare.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotDaSaldare.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotDaSaldare.ForeColor = System.Drawing.Color.Blue
        Me.lblTotDaSaldare.Location = New System.Drawing.Point(743, 547)
        Me.lblTotDaSaldare.Name = "lblTotDaSaldare"
        Me.lblTotDaSaldare.Size = New System.Drawing.Size(103, 21)
        Me.lblTotDaSaldare.TabIndex = 486
        Me.lblTotDaSaldare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotSaldato
        '
        Me.lblTotSaldato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotSaldato.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotSaldato.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotSaldato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotSaldato.ForeColor = System.Drawing.Color.Blue
        Me.lblTotSaldato.Location = New System.Drawing.Point(863, 547)
        Me.lblTotSaldato.Name = "lblTotSaldato"
        Me.lblTotSaldato.Size = New System.Drawing.Size(103, 21)
        Me.lblTotSaldato.TabIndex = 485
        Me.lblTotSaldato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgConti
        '
        Me.dgConti.AllowUserToAddRows = False
        Me.dgConti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgConti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgConti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgConti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDConto, Me.col_Data, Me.Col_DataAvvisoPromemoria, Me.colMostraOltreScadenza, Me.col_Nominativo, Me.col_Descrizione, Me.col_TotAcquistato, Me.col_TotSaldato, Me.colTotResiduo, Me.col_IDAnagrafica, Me.col_Elimina})
        Me.dgConti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgConti.Location = New System.Drawing.Point(302, 3)
        Me.dgConti.Name = "dgConti"
        Me.dgConti.RowHeadersVisible = False
        Me.dgConti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgConti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgConti.Size = New System.Drawing.Size(795, 526)
        Me.dgConti.TabIndex = 0
        '
        'col_IDConto
        '
        Me.col_IDConto.DataPropertyName = "IDConto"
        Me.col_IDConto.HeaderText = "IDConto"
        Me.col_IDConto.Name = "col_IDConto"
        Me.col_IDConto.ReadOnly = True
        Me.col_IDConto.Visible = False
        '
        'col_Data
        '
        Me.col_Data.DataPropertyName = "Data"
        Me.col_Data.HeaderText = "Data"
        Me.col_Data.Name = "col_Data"
        Me.col_Data.ReadOnly = True
        Me.col_Data.Width = 80
        '
        'Col_DataAvvisoPromemoria
        '
        Me.Col_DataAvvisoPromemoria.DataPropertyName = "DataAvvisoPromemoria"
        Me.Col_DataAvvisoPromemoria.HeaderText = "Data notifica"
        Me.Col_DataAvvisoPromemoria.Name = "Col_DataAvvisoPromemoria"
        Me.Col_DataAvvisoPromemoria.Width = 80
        '
        'colMostraOltreScadenza
        '
        Me.colMostraOltreScadenza.DataPropertyName = "MostraOltrelaScadenza"
        Me.colMostraOltreScadenza.HeaderText = "Mostra oltre la scadenza"
        Me.colMostraOltreScadenza.Name = "colMostraOltreScadenza"
        Me.colMostraOltreScadenza.ReadOnly = True
        '
        'col_Nominativo
        '
        Me.col_Nominativo.DataPropertyName = "Nominativo"
        Me.col_Nominativo.HeaderText = "Nominativo"
        Me.col_Nominativo.Name = "col_Nominativo"
        Me.col_Nominativo.ReadOnly = True
        Me.col_Nominativo.Width = 150
        '
        'col_Descrizione
        '
        Me.col_Descrizione.DataPropertyName = "Descrizione"
        Me.col_Descrizione.HeaderText = "Descrizione"
        Me.col_Descrizione.Name = "col_Descrizione"
        Me.col_Descrizione.Width = 140
        '
        'col_TotAcquistato
        '
        Me.col_TotAcquistato.DataPropertyName = "TotAcquistato"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = "0"
        Me.col_TotAcquistato.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_TotAcquistato.HeaderText = "Da saldare"
        Me.col_TotAcquistato.Name = "col_TotAcquistato"
        Me.col_TotAcquistato.Width = 90
        '
        'col_TotSaldato
        '
        Me.col_TotSaldato.DataPropertyName = "TotSaldato"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = "0"
        Me.col_TotSaldato.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_TotSaldato.HeaderText = "Saldato"
        Me.col_TotSaldato.Name = "col_TotSaldato"
        Me.col_TotSaldato.Width = 80
        '
        'colTotResiduo
        '
        Me.colTotResiduo.HeaderText = "Tot. Residuo"
        Me.colTotResiduo.Name = "colTotResiduo"
        Me.colTotResiduo.ReadOnly = True
        Me.colTotResiduo.Visible = False
        '
        'col_IDAnagrafica
        '
        Me.col_IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.col_IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.col_IDAnagrafica.Name = "col_IDAnagrafica"
        Me.col_IDAnagrafica.ReadOnly = True
        Me.col_IDAnagrafica.Visible = False
        '
        'col_Elimina
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle3.NullValue = CType(resources.GetObject("DataGridViewCellStyle3.NullValue"), Object)
        Me.col_Elimina.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_Elimina.HeaderText = "Elimina"
        Me.col_Elimina.Image = My.Resources.Resources.img_del_in_dg
        Me.col_Elimina.MinimumWidth = 60
        Me.col_Elimina.Name = "col_Elimina"
        Me.col_Elimina.Width = 60
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(0, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(93, 15)
        Me.Label46.TabIndex = 664
        Me.Label46.Text = "Tipo di Contatto"
        '
        'TabSchede
        '
        Me.TabSchede.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabSchede.Controls.Add(Me.TabInsPromemoria)
        Me.TabSchede.Controls.Add(Me.TabGestioneCompnesi)
        Me.TabSchede.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.TabSchede.Location = New System.Drawing.Point(1, 2)
        Me.TabSchede.Name = "TabSchede"
        Me.TabSchede.SelectedIndex = 0
        Me.TabSchede.Size = New System.Drawing.Size(1108, 597)
        Me.TabSchede.TabIndex = 1
        '
        'TabInsPromemoria
        '
        Me.TabInsPromemoria.BackColor = System.Drawing.Color.GhostWhite
        Me.TabInsPromemoria.Controls.Add(Me.FlowPanelFiltri)
        Me.TabInsPromemoria.Controls.Add(Me.dgConti)
        Me.TabInsPromemoria.Controls.Add(Me.Label3)
        Me.TabInsPromemoria.Controls.Add(Me.Label1)
        Me.TabInsPromemoria.Controls.Add(Me.lblTotSaldoResiduo)
        Me.TabInsPromemoria.Controls.Add(Me.lblTotSaldato)
        Me.TabInsPromemoria.Controls.Add(Me.lblTotDaSaldare)
        Me.TabInsPromemoria.Controls.Add(Me.lvlVTot)
        Me.TabInsPromemoria.Location = New System.Drawing.Point(4, 22)
        Me.TabInsPromemoria.Name = "TabInsPromemoria"
        Me.TabInsPromemoria.Padding = New System.Windows.Forms.Padding(3)
        Me.TabInsPromemoria.Size = New System.Drawing.Size(1100, 571)
        Me.TabInsPromemoria.TabIndex = 0
        Me.TabInsPromemoria.Text = "REGISTRA CONTI"
        '
        'FlowPanelFiltri
        '
        Me.FlowPanelFiltri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FlowPanelFiltri.AutoScroll = True
        Me.FlowPanelFiltri.Controls.Add(Me.panTipoContatto)
        Me.FlowPanelFiltri.Controls.Add(Me.panAnagrafica)
        Me.FlowPanelFiltri.Controls.Add(Me.panStatoSaldoResiduo)
        Me.FlowPanelFiltri.Controls.Add(Me.panPeriodo)
        Me.FlowPanelFiltri.Controls.Add(Me.panOrdinamento)
        Me.FlowPanelFiltri.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowPanelFiltri.Location = New System.Drawing.Point(3, 3)
        Me.FlowPanelFiltri.Name = "FlowPanelFiltri"
        Me.FlowPanelFiltri.Size = New System.Drawing.Size(298, 565)
        Me.FlowPanelFiltri.TabIndex = 667
        Me.FlowPanelFiltri.WrapContents = False
        '
        'panTipoContatto
        '
        Me.panTipoContatto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panTipoContatto.BackColor = System.Drawing.SystemColors.Control
        Me.panTipoContatto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panTipoContatto.Controls.Add(Me.opzClienti)
        Me.panTipoContatto.Controls.Add(Me.opzFornitori)
        Me.panTipoContatto.Controls.Add(Me.Label46)
        Me.panTipoContatto.Location = New System.Drawing.Point(3, 3)
        Me.panTipoContatto.Name = "panTipoContatto"
        Me.panTipoContatto.Size = New System.Drawing.Size(290, 62)
        Me.panTipoContatto.TabIndex = 767
        '
        'opzClienti
        '
        Me.opzClienti.AutoSize = True
        Me.opzClienti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzClienti.Checked = True
        Me.opzClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzClienti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzClienti.ForeColor = System.Drawing.Color.White
        Me.opzClienti.Location = New System.Drawing.Point(45, 28)
        Me.opzClienti.Name = "opzClienti"
        Me.opzClienti.Size = New System.Drawing.Size(58, 17)
        Me.opzClienti.TabIndex = 665
        Me.opzClienti.TabStop = True
        Me.opzClienti.Text = "Clienti"
        Me.opzClienti.UseVisualStyleBackColor = False
        '
        'opzFornitori
        '
        Me.opzFornitori.AutoSize = True
        Me.opzFornitori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFornitori.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzFornitori.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzFornitori.Location = New System.Drawing.Point(174, 28)
        Me.opzFornitori.Name = "opzFornitori"
        Me.opzFornitori.Size = New System.Drawing.Size(70, 17)
        Me.opzFornitori.TabIndex = 666
        Me.opzFornitori.Text = "Fornitori"
        Me.opzFornitori.UseVisualStyleBackColor = True
        '
        'panAnagrafica
        '
        Me.panAnagrafica.BackColor = System.Drawing.SystemColors.Control
        Me.panAnagrafica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panAnagrafica.Controls.Add(Me.lnk_AnnullaFIltro)
        Me.panAnagrafica.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.panAnagrafica.Controls.Add(Me.txtCercaXNominativo)
        Me.panAnagrafica.Controls.Add(Me.txtIDAnagrafica)
        Me.panAnagrafica.Controls.Add(Me.btnApriNominativi)
        Me.panAnagrafica.Controls.Add(Me.Label16)
        Me.panAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panAnagrafica.Location = New System.Drawing.Point(3, 71)
        Me.panAnagrafica.Name = "panAnagrafica"
        Me.panAnagrafica.Size = New System.Drawing.Size(290, 59)
        Me.panAnagrafica.TabIndex = 764
        '
        'lnk_AnnullaFIltro
        '
        Me.lnk_AnnullaFIltro.AutoSize = True
        Me.lnk_AnnullaFIltro.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_AnnullaFIltro.Location = New System.Drawing.Point(208, 1)
        Me.lnk_AnnullaFIltro.Name = "lnk_AnnullaFIltro"
        Me.lnk_AnnullaFIltro.Size = New System.Drawing.Size(77, 13)
        Me.lnk_AnnullaFIltro.TabIndex = 742
        Me.lnk_AnnullaFIltro.TabStop = True
        Me.lnk_AnnullaFIltro.Text = "Annulla Filtro"
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(234, 24)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 712
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = True
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(3, 24)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(250, 22)
        Me.txtCercaXNominativo.TabIndex = 711
        '
        'txtIDAnagrafica
        '
        Me.txtIDAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDAnagrafica.Location = New System.Drawing.Point(96, 5)
        Me.txtIDAnagrafica.Name = "txtIDAnagrafica"
        Me.txtIDAnagrafica.Size = New System.Drawing.Size(17, 22)
        Me.txtIDAnagrafica.TabIndex = 564
        Me.txtIDAnagrafica.Visible = False
        '
        'btnApriNominativi
        '
        Me.btnApriNominativi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriNominativi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriNominativi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriNominativi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriNominativi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriNominativi.Image = CType(resources.GetObject("btnApriNominativi.Image"), System.Drawing.Image)
        Me.btnApriNominativi.Location = New System.Drawing.Point(257, 21)
        Me.btnApriNominativi.Name = "btnApriNominativi"
        Me.btnApriNominativi.Size = New System.Drawing.Size(30, 30)
        Me.btnApriNominativi.TabIndex = 548
        Me.btnApriNominativi.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(7, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 13)
        Me.Label16.TabIndex = 561
        Me.Label16.Text = "Nominativo"
        '
        'panStatoSaldoResiduo
        '
        Me.panStatoSaldoResiduo.BackColor = System.Drawing.SystemColors.Control
        Me.panStatoSaldoResiduo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panStatoSaldoResiduo.Controls.Add(Me.opzResiduoUgualeAZero)
        Me.panStatoSaldoResiduo.Controls.Add(Me.Label17)
        Me.panStatoSaldoResiduo.Controls.Add(Me.opzResiduoMaggDiZero)
        Me.panStatoSaldoResiduo.Controls.Add(Me.opzAnnullaFiltroResiduo)
        Me.panStatoSaldoResiduo.Location = New System.Drawing.Point(3, 136)
        Me.panStatoSaldoResiduo.Name = "panStatoSaldoResiduo"
        Me.panStatoSaldoResiduo.Size = New System.Drawing.Size(290, 68)
        Me.panStatoSaldoResiduo.TabIndex = 765
        '
        'opzResiduoUgualeAZero
        '
        Me.opzResiduoUgualeAZero.AutoSize = True
        Me.opzResiduoUgualeAZero.BackColor = System.Drawing.Color.Transparent
        Me.opzResiduoUgualeAZero.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzResiduoUgualeAZero.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzResiduoUgualeAZero.ForeColor = System.Drawing.Color.Black
        Me.opzResiduoUgualeAZero.Location = New System.Drawing.Point(120, 34)
        Me.opzResiduoUgualeAZero.Name = "opzResiduoUgualeAZero"
        Me.opzResiduoUgualeAZero.Size = New System.Drawing.Size(87, 17)
        Me.opzResiduoUgualeAZero.TabIndex = 735
        Me.opzResiduoUgualeAZero.Text = "Residuo = 0"
        Me.opzResiduoUgualeAZero.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(108, 15)
        Me.Label17.TabIndex = 734
        Me.Label17.Text = "Stato saldo residuo"
        '
        'opzResiduoMaggDiZero
        '
        Me.opzResiduoMaggDiZero.AutoSize = True
        Me.opzResiduoMaggDiZero.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzResiduoMaggDiZero.Checked = True
        Me.opzResiduoMaggDiZero.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzResiduoMaggDiZero.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzResiduoMaggDiZero.ForeColor = System.Drawing.Color.White
        Me.opzResiduoMaggDiZero.Location = New System.Drawing.Point(11, 34)
        Me.opzResiduoMaggDiZero.Name = "opzResiduoMaggDiZero"
        Me.opzResiduoMaggDiZero.Size = New System.Drawing.Size(87, 17)
        Me.opzResiduoMaggDiZero.TabIndex = 566
        Me.opzResiduoMaggDiZero.TabStop = True
        Me.opzResiduoMaggDiZero.Text = "Residuo > 0"
        Me.opzResiduoMaggDiZero.UseVisualStyleBackColor = False
        '
        'opzAnnullaFiltroResiduo
        '
        Me.opzAnnullaFiltroResiduo.AutoSize = True
        Me.opzAnnullaFiltroResiduo.BackColor = System.Drawing.Color.Transparent
        Me.opzAnnullaFiltroResiduo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAnnullaFiltroResiduo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAnnullaFiltroResiduo.ForeColor = System.Drawing.Color.Black
        Me.opzAnnullaFiltroResiduo.Location = New System.Drawing.Point(229, 34)
        Me.opzAnnullaFiltroResiduo.Name = "opzAnnullaFiltroResiduo"
        Me.opzAnnullaFiltroResiduo.Size = New System.Drawing.Size(49, 17)
        Me.opzAnnullaFiltroResiduo.TabIndex = 568
        Me.opzAnnullaFiltroResiduo.Text = "Tutti"
        Me.opzAnnullaFiltroResiduo.UseVisualStyleBackColor = False
        '
        'panPeriodo
        '
        Me.panPeriodo.BackColor = System.Drawing.SystemColors.Control
        Me.panPeriodo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPeriodo.Controls.Add(Me.Panel4)
        Me.panPeriodo.Controls.Add(Me.panDateRicerca)
        Me.panPeriodo.Controls.Add(Me.opzDate)
        Me.panPeriodo.Controls.Add(Me.opzAnno)
        Me.panPeriodo.Controls.Add(Me.cmbAnno1)
        Me.panPeriodo.Controls.Add(Me.opzAdOggi)
        Me.panPeriodo.Controls.Add(Me.opzMeseCorrente)
        Me.panPeriodo.Controls.Add(Me.opzGiornoCorr)
        Me.panPeriodo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panPeriodo.Location = New System.Drawing.Point(3, 210)
        Me.panPeriodo.Name = "panPeriodo"
        Me.panPeriodo.Size = New System.Drawing.Size(290, 110)
        Me.panPeriodo.TabIndex = 768
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Info
        Me.Panel4.Controls.Add(Me.opzDataNotifica)
        Me.Panel4.Controls.Add(Me.opzDataRegistraz)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Location = New System.Drawing.Point(2, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(282, 33)
        Me.Panel4.TabIndex = 769
        '
        'opzDataNotifica
        '
        Me.opzDataNotifica.AutoSize = True
        Me.opzDataNotifica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDataNotifica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzDataNotifica.Location = New System.Drawing.Point(185, 7)
        Me.opzDataNotifica.Name = "opzDataNotifica"
        Me.opzDataNotifica.Size = New System.Drawing.Size(91, 17)
        Me.opzDataNotifica.TabIndex = 559
        Me.opzDataNotifica.Text = "Data notifica"
        Me.opzDataNotifica.UseVisualStyleBackColor = True
        '
        'opzDataRegistraz
        '
        Me.opzDataRegistraz.AutoSize = True
        Me.opzDataRegistraz.Checked = True
        Me.opzDataRegistraz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDataRegistraz.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzDataRegistraz.Location = New System.Drawing.Point(80, 7)
        Me.opzDataRegistraz.Name = "opzDataRegistraz"
        Me.opzDataRegistraz.Size = New System.Drawing.Size(99, 17)
        Me.opzDataRegistraz.TabIndex = 558
        Me.opzDataRegistraz.TabStop = True
        Me.opzDataRegistraz.Text = "Data registraz."
        Me.opzDataRegistraz.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(6, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 13)
        Me.Label12.TabIndex = 557
        Me.Label12.Text = "Filtra per"
        '
        'panDateRicerca
        '
        Me.panDateRicerca.Controls.Add(Me.Label14)
        Me.panDateRicerca.Controls.Add(Me.Label15)
        Me.panDateRicerca.Controls.Add(Me.dteDataFine)
        Me.panDateRicerca.Controls.Add(Me.dteDataInizio)
        Me.panDateRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.panDateRicerca.Location = New System.Drawing.Point(6, 109)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.Size = New System.Drawing.Size(253, 40)
        Me.panDateRicerca.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(136, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 15)
        Me.Label14.TabIndex = 566
        Me.Label14.Text = "Data Fine"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(19, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(103, 15)
        Me.Label15.TabIndex = 565
        Me.Label15.Text = "Data Inizio"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dteDataFine
        '
        Me.dteDataFine.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataFine.Location = New System.Drawing.Point(136, 17)
        Me.dteDataFine.Name = "dteDataFine"
        Me.dteDataFine.Size = New System.Drawing.Size(96, 23)
        Me.dteDataFine.TabIndex = 564
        '
        'dteDataInizio
        '
        Me.dteDataInizio.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataInizio.Location = New System.Drawing.Point(19, 17)
        Me.dteDataInizio.Name = "dteDataInizio"
        Me.dteDataInizio.Size = New System.Drawing.Size(103, 23)
        Me.dteDataInizio.TabIndex = 563
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDate.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzDate.Location = New System.Drawing.Point(6, 87)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(100, 17)
        Me.opzDate.TabIndex = 5
        Me.opzDate.Text = "Cerca per Data"
        Me.opzDate.UseVisualStyleBackColor = True
        '
        'opzAnno
        '
        Me.opzAnno.AutoSize = True
        Me.opzAnno.BackColor = System.Drawing.Color.Transparent
        Me.opzAnno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAnno.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAnno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAnno.Location = New System.Drawing.Point(134, 65)
        Me.opzAnno.Name = "opzAnno"
        Me.opzAnno.Size = New System.Drawing.Size(72, 17)
        Me.opzAnno.TabIndex = 3
        Me.opzAnno.Text = "Per Anno"
        Me.opzAnno.UseVisualStyleBackColor = False
        '
        'cmbAnno1
        '
        Me.cmbAnno1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAnno1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbAnno1.FormattingEnabled = True
        Me.cmbAnno1.Items.AddRange(New Object() {"2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.cmbAnno1.Location = New System.Drawing.Point(206, 63)
        Me.cmbAnno1.Name = "cmbAnno1"
        Me.cmbAnno1.Size = New System.Drawing.Size(71, 21)
        Me.cmbAnno1.TabIndex = 4
        Me.cmbAnno1.Visible = False
        '
        'opzAdOggi
        '
        Me.opzAdOggi.AutoSize = True
        Me.opzAdOggi.BackColor = System.Drawing.Color.Transparent
        Me.opzAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAdOggi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAdOggi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAdOggi.Location = New System.Drawing.Point(6, 65)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(93, 17)
        Me.opzAdOggi.TabIndex = 2
        Me.opzAdOggi.Text = "Fino ad Oggi"
        Me.opzAdOggi.UseVisualStyleBackColor = False
        '
        'opzMeseCorrente
        '
        Me.opzMeseCorrente.AutoSize = True
        Me.opzMeseCorrente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMeseCorrente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzMeseCorrente.Location = New System.Drawing.Point(134, 43)
        Me.opzMeseCorrente.Name = "opzMeseCorrente"
        Me.opzMeseCorrente.Size = New System.Drawing.Size(98, 17)
        Me.opzMeseCorrente.TabIndex = 1
        Me.opzMeseCorrente.Text = "Mese corrente"
        Me.opzMeseCorrente.UseVisualStyleBackColor = True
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
        Me.opzGiornoCorr.Location = New System.Drawing.Point(6, 43)
        Me.opzGiornoCorr.Name = "opzGiornoCorr"
        Me.opzGiornoCorr.Size = New System.Drawing.Size(107, 17)
        Me.opzGiornoCorr.TabIndex = 0
        Me.opzGiornoCorr.TabStop = True
        Me.opzGiornoCorr.Text = "Giorno corrente"
        Me.opzGiornoCorr.UseVisualStyleBackColor = False
        '
        'panOrdinamento
        '
        Me.panOrdinamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panOrdinamento.BackColor = System.Drawing.SystemColors.Control
        Me.panOrdinamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panOrdinamento.Controls.Add(Me.Label18)
        Me.panOrdinamento.Controls.Add(Me.cmbOrdinaPer)
        Me.panOrdinamento.Location = New System.Drawing.Point(3, 326)
        Me.panOrdinamento.Name = "panOrdinamento"
        Me.panOrdinamento.Size = New System.Drawing.Size(290, 62)
        Me.panOrdinamento.TabIndex = 766
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(116, 15)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Ordinamento ricerca"
        '
        'cmbOrdinaPer
        '
        Me.cmbOrdinaPer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOrdinaPer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbOrdinaPer.DisplayMember = "Magazzino"
        Me.cmbOrdinaPer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrdinaPer.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOrdinaPer.FormattingEnabled = True
        Me.cmbOrdinaPer.Items.AddRange(New Object() {"Data Registrazione Crescente", "Data Registrazione Decrescente", "Data Notifica Crescente", "Data Notifica Decrescente"})
        Me.cmbOrdinaPer.Location = New System.Drawing.Point(4, 26)
        Me.cmbOrdinaPer.Name = "cmbOrdinaPer"
        Me.cmbOrdinaPer.Size = New System.Drawing.Size(264, 21)
        Me.cmbOrdinaPer.TabIndex = 722
        Me.cmbOrdinaPer.ValueMember = "IDMagazzino"
        '
        'TabGestioneCompnesi
        '
        Me.TabGestioneCompnesi.BackColor = System.Drawing.Color.GhostWhite
        Me.TabGestioneCompnesi.Controls.Add(Me.Panel1)
        Me.TabGestioneCompnesi.Controls.Add(Me.Label5)
        Me.TabGestioneCompnesi.Controls.Add(Me.Label9)
        Me.TabGestioneCompnesi.Controls.Add(Me.lblTotCompSaldoResiduo)
        Me.TabGestioneCompnesi.Controls.Add(Me.lblTotCompSaldati)
        Me.TabGestioneCompnesi.Controls.Add(Me.lblTotCompensi)
        Me.TabGestioneCompnesi.Controls.Add(Me.Label13)
        Me.TabGestioneCompnesi.Controls.Add(Me.dgCompensi)
        Me.TabGestioneCompnesi.Location = New System.Drawing.Point(4, 22)
        Me.TabGestioneCompnesi.Name = "TabGestioneCompnesi"
        Me.TabGestioneCompnesi.Padding = New System.Windows.Forms.Padding(3)
        Me.TabGestioneCompnesi.Size = New System.Drawing.Size(1100, 571)
        Me.TabGestioneCompnesi.TabIndex = 1
        Me.TabGestioneCompnesi.Text = "GESTIONE COMPENSI FORNITORI"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lnk_AnnullaFIltroFornitori)
        Me.Panel1.Controls.Add(Me.btnApriDlgAnagraficaForn)
        Me.Panel1.Controls.Add(Me.txtCercaPerFornitore)
        Me.Panel1.Controls.Add(Me.txtIDForn)
        Me.Panel1.Controls.Add(Me.btnApriFornitori)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(7, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1087, 59)
        Me.Panel1.TabIndex = 904
        '
        'lnk_AnnullaFIltroFornitori
        '
        Me.lnk_AnnullaFIltroFornitori.AutoSize = True
        Me.lnk_AnnullaFIltroFornitori.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_AnnullaFIltroFornitori.Location = New System.Drawing.Point(256, 8)
        Me.lnk_AnnullaFIltroFornitori.Name = "lnk_AnnullaFIltroFornitori"
        Me.lnk_AnnullaFIltroFornitori.Size = New System.Drawing.Size(77, 13)
        Me.lnk_AnnullaFIltroFornitori.TabIndex = 742
        Me.lnk_AnnullaFIltroFornitori.TabStop = True
        Me.lnk_AnnullaFIltroFornitori.Text = "Annulla Filtro"
        '
        'btnApriDlgAnagraficaForn
        '
        Me.btnApriDlgAnagraficaForn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagraficaForn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagraficaForn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagraficaForn.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgAnagraficaForn.Location = New System.Drawing.Point(336, 24)
        Me.btnApriDlgAnagraficaForn.Name = "btnApriDlgAnagraficaForn"
        Me.btnApriDlgAnagraficaForn.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagraficaForn.TabIndex = 712
        Me.btnApriDlgAnagraficaForn.Text = "v"
        Me.btnApriDlgAnagraficaForn.UseVisualStyleBackColor = True
        '
        'txtCercaPerFornitore
        '
        Me.txtCercaPerFornitore.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaPerFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaPerFornitore.Location = New System.Drawing.Point(10, 24)
        Me.txtCercaPerFornitore.Name = "txtCercaPerFornitore"
        Me.txtCercaPerFornitore.ReadOnly = True
        Me.txtCercaPerFornitore.Size = New System.Drawing.Size(345, 22)
        Me.txtCercaPerFornitore.TabIndex = 711
        '
        'txtIDForn
        '
        Me.txtIDForn.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDForn.Location = New System.Drawing.Point(96, 5)
        Me.txtIDForn.Name = "txtIDForn"
        Me.txtIDForn.Size = New System.Drawing.Size(17, 22)
        Me.txtIDForn.TabIndex = 564
        Me.txtIDForn.Visible = False
        '
        'btnApriFornitori
        '
        Me.btnApriFornitori.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriFornitori.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriFornitori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriFornitori.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriFornitori.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriFornitori.Image = CType(resources.GetObject("btnApriFornitori.Image"), System.Drawing.Image)
        Me.btnApriFornitori.Location = New System.Drawing.Point(361, 21)
        Me.btnApriFornitori.Name = "btnApriFornitori"
        Me.btnApriFornitori.Size = New System.Drawing.Size(30, 30)
        Me.btnApriFornitori.TabIndex = 548
        Me.btnApriFornitori.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(7, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 561
        Me.Label4.Text = "Nominativo"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(968, 532)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 13)
        Me.Label5.TabIndex = 903
        Me.Label5.Text = "Tot. Saldo Residuo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(666, 532)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 13)
        Me.Label9.TabIndex = 902
        Me.Label9.Text = "Tot. Importo Compensi"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotCompSaldoResiduo
        '
        Me.lblTotCompSaldoResiduo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotCompSaldoResiduo.BackColor = System.Drawing.Color.White
        Me.lblTotCompSaldoResiduo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotCompSaldoResiduo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotCompSaldoResiduo.ForeColor = System.Drawing.Color.Blue
        Me.lblTotCompSaldoResiduo.Location = New System.Drawing.Point(953, 547)
        Me.lblTotCompSaldoResiduo.Name = "lblTotCompSaldoResiduo"
        Me.lblTotCompSaldoResiduo.Size = New System.Drawing.Size(133, 21)
        Me.lblTotCompSaldoResiduo.TabIndex = 901
        Me.lblTotCompSaldoResiduo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotCompSaldati
        '
        Me.lblTotCompSaldati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotCompSaldati.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotCompSaldati.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotCompSaldati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotCompSaldati.ForeColor = System.Drawing.Color.Blue
        Me.lblTotCompSaldati.Location = New System.Drawing.Point(809, 547)
        Me.lblTotCompSaldati.Name = "lblTotCompSaldati"
        Me.lblTotCompSaldati.Size = New System.Drawing.Size(133, 21)
        Me.lblTotCompSaldati.TabIndex = 898
        Me.lblTotCompSaldati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotCompensi
        '
        Me.lblTotCompensi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotCompensi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotCompensi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotCompensi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotCompensi.ForeColor = System.Drawing.Color.Blue
        Me.lblTotCompensi.Location = New System.Drawing.Point(662, 547)
        Me.lblTotCompensi.Name = "lblTotCompensi"
        Me.lblTotCompensi.Size = New System.Drawing.Size(133, 21)
        Me.lblTotCompensi.TabIndex = 899
        Me.lblTotCompensi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label13.Location = New System.Drawing.Point(841, 532)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 13)
        Me.Label13.TabIndex = 900
        Me.Label13.Text = "Tot. Saldato"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dgCompensi
        '
        Me.dgCompensi.AllowUserToAddRows = False
        Me.dgCompensi.AllowUserToDeleteRows = False
        Me.dgCompensi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgCompensi.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgCompensi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCompensi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDDettDoc, Me.col_IDDoc, Me.colFornitoreRif, Me.col_DataDocRif, Me.col_DocRIferimento, Me.col_Servizio, Me.col_ImportoCompenso, Me.col_CompensoSaldato})
        Me.dgCompensi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgCompensi.Location = New System.Drawing.Point(7, 71)
        Me.dgCompensi.Name = "dgCompensi"
        Me.dgCompensi.RowHeadersVisible = False
        Me.dgCompensi.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgCompensi.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgCompensi.Size = New System.Drawing.Size(1087, 455)
        Me.dgCompensi.TabIndex = 0
        '
        'col_IDDettDoc
        '
        Me.col_IDDettDoc.DataPropertyName = "IDRiga"
        Me.col_IDDettDoc.HeaderText = "IDDett"
        Me.col_IDDettDoc.Name = "col_IDDettDoc"
        Me.col_IDDettDoc.Visible = False
        '
        'col_IDDoc
        '
        Me.col_IDDoc.DataPropertyName = "IDDocumento"
        Me.col_IDDoc.HeaderText = "IDDoc"
        Me.col_IDDoc.Name = "col_IDDoc"
        Me.col_IDDoc.Visible = False
        '
        'colFornitoreRif
        '
        Me.colFornitoreRif.DataPropertyName = "NomeFornitoreRiferimento"
        Me.colFornitoreRif.HeaderText = "Fornitore"
        Me.colFornitoreRif.Name = "colFornitoreRif"
        '
        'col_DataDocRif
        '
        Me.col_DataDocRif.DataPropertyName = "DataDocumento"
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.col_DataDocRif.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_DataDocRif.HeaderText = "Data Doc."
        Me.col_DataDocRif.Name = "col_DataDocRif"
        Me.col_DataDocRif.ReadOnly = True
        '
        'col_DocRIferimento
        '
        Me.col_DocRIferimento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_DocRIferimento.DataPropertyName = "DescrizioneDoc"
        Me.col_DocRIferimento.HeaderText = "Doc. RIferimento"
        Me.col_DocRIferimento.Name = "col_DocRIferimento"
        Me.col_DocRIferimento.ReadOnly = True
        '
        'col_Servizio
        '
        Me.col_Servizio.DataPropertyName = "Descrizione"
        Me.col_Servizio.HeaderText = "Servizio"
        Me.col_Servizio.Name = "col_Servizio"
        Me.col_Servizio.ReadOnly = True
        Me.col_Servizio.Width = 300
        '
        'col_ImportoCompenso
        '
        Me.col_ImportoCompenso.DataPropertyName = "ImportoCompenso"
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.col_ImportoCompenso.DefaultCellStyle = DataGridViewCellStyle7
        Me.col_ImportoCompenso.HeaderText = "Importo Compenso"
        Me.col_ImportoCompenso.Name = "col_ImportoCompenso"
        '
        'col_CompensoSaldato
        '
        Me.col_CompensoSaldato.DataPropertyName = "CompensoServizioSaldato"
        Me.col_CompensoSaldato.FalseValue = "0"
        Me.col_CompensoSaldato.HeaderText = "Saldato"
        Me.col_CompensoSaldato.Name = "col_CompensoSaldato"
        Me.col_CompensoSaldato.ReadOnly = True
        Me.col_CompensoSaldato.TrueValue = "1"
        Me.col_CompensoSaldato.Width = 50
        '
        'DataGridViewImageColumn1
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle8.NullValue = CType(resources.GetObject("DataGridViewCellStyle6.NullValue"), Object)
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewImageColumn1.HeaderText = "Elimina"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.img_del_in_dg
        Me.DataGridViewImageColumn1.MinimumWidth = 60
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDConto"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDConto"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Data"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "DataAvvisoPromemoria"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Avvisami il"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 90
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "TotAcquistato"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = "0"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn5.HeaderText = "Importo da saldare"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "TotSaldato"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn6.HeaderText = "Saldato"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "IDAnagrafica"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn7.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 60
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Nominativo"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Nominativo"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "IDRiga"
        Me.DataGridViewTextBoxColumn9.HeaderText = "IDDett"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn10.HeaderText = "IDDoc"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "DataDocumento"
        DataGridViewCellStyle20.Format = "d"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Doc."
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "DescrizioneDoc"
        DataGridViewCellStyle21.Format = "d"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn12.HeaderText = "Doc. RIferimento"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Descrizione"
        DataGridViewCellStyle22.Format = "d"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn13.HeaderText = "Servizio"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "ImportoCompenso"
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = "0"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn14.HeaderText = "Importo Compenso"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "ImportoCompenso"
        DataGridViewCellStyle28.Format = "N2"
        DataGridViewCellStyle28.NullValue = "0"
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn15.HeaderText = "Importo Compenso"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 300
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "ImportoCompenso"
        DataGridViewCellStyle29.Format = "N2"
        DataGridViewCellStyle29.NullValue = "0"
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn16.HeaderText = "Importo Compenso"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'PromemoriaConti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1110, 661)
        Me.Controls.Add(Me.TabSchede)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "PromemoriaConti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Promemoria Conti"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dgConti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSchede.ResumeLayout(False)
        Me.TabInsPromemoria.ResumeLayout(False)
        Me.TabInsPromemoria.PerformLayout()
        Me.FlowPanelFiltri.ResumeLayout(False)
        Me.panTipoContatto.ResumeLayout(False)
        Me.panTipoContatto.PerformLayout()
        Me.panAnagrafica.ResumeLayout(False)
        Me.panAnagrafica.PerformLayout()
        Me.panStatoSaldoResiduo.ResumeLayout(False)
        Me.panStatoSaldoResiduo.PerformLayout()
        Me.panPeriodo.ResumeLayout(False)
        Me.panPeriodo.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.panDateRicerca.ResumeLayout(False)
        Me.panOrdinamento.ResumeLayout(False)
        Me.panOrdinamento.PerformLayout()
        Me.TabGestioneCompnesi.ResumeLayout(False)
        Me.TabGestioneCompnesi.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgCompensi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
