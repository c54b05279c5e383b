Partial Class Form_ElencoProvvigioni
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_ElencoProvvigioni))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.btnLiquida = New System.Windows.Forms.Button()
        Me.btnAnteprimaStampa = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.chkRaggruppaPerCliente = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvlVTot = New System.Windows.Forms.Label()
        Me.lblAgente = New System.Windows.Forms.Label()
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.dteDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.cmbAgente = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.chkMostraProvvCorrispettivi = New System.Windows.Forms.CheckBox()
        Me.chkSoloFattureInteramenteSaldate = New System.Windows.Forms.CheckBox()
        Me.grpFiltriLottiESeriali = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.opzCheiniziaPer_SerialeLotto = New System.Windows.Forms.RadioButton()
        Me.opzUgualeA_SerialeLotto = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtLottoSeriale = New System.Windows.Forms.TextBox()
        Me.grpDatiArticolo = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.lblDescrizione = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.lblCodArt = New System.Windows.Forms.Label()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.panOpzFiltraCodArt = New System.Windows.Forms.Panel()
        Me.opzUgualeACodArt = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneCodArt = New System.Windows.Forms.RadioButton()
        Me.opzCheIniziaPerCodArt = New System.Windows.Forms.RadioButton()
        Me.panOpzFiltraDescrizione = New System.Windows.Forms.Panel()
        Me.opzUgualeDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lnkDelFiltroCliente = New System.Windows.Forms.LinkLabel()
        Me.lnkDelFiltroAgente = New System.Windows.Forms.LinkLabel()
        Me.cmbNominativo = New System.Windows.Forms.ComboBox()
        Me.lblFiltroCLiente = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.opzAnno = New System.Windows.Forms.RadioButton()
        Me.cmbAnno1 = New System.Windows.Forms.ComboBox()
        Me.opzMeseCorrente = New System.Windows.Forms.RadioButton()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.grp_StatoProvvigione = New System.Windows.Forms.GroupBox()
        Me.opzTutte = New System.Windows.Forms.RadioButton()
        Me.opzLiquidate = New System.Windows.Forms.RadioButton()
        Me.opzDaLiquidare = New System.Windows.Forms.RadioButton()
        Me.lblTotProvvigione = New System.Windows.Forms.Label()
        Me.lblTotImponibileDoc = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblTotDaLiquidare = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTotLiquidate = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TAbSchede = New System.Windows.Forms.TabControl()
        Me.TabElencoDoc = New System.Windows.Forms.TabPage()
        Me.dgElencoProvvigioni = New System.Windows.Forms.DataGridView()
        Me.TabDettagliDoc = New System.Windows.Forms.TabPage()
        Me.dgArticoliVenduti = New System.Windows.Forms.DataGridView()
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
        Me.IDAgente_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Agente_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArticolo_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Categoria_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantità_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SerialeLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Taglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Colore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDElencoProvv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDAgente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Agente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Documento = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.col_DataDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TotaleImponibileDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TotaleIvaDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TotaleIvatoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TotImportoProvvigione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_LiquidaProvvigione = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_DataLiquidazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TipoCalcolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PercProvvSuInteroDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CodCategProvv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDPrimaNotaContabile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2.SuspendLayout()
        Me.panDateRicerca.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.grpFiltriLottiESeriali.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.grpDatiArticolo.SuspendLayout()
        Me.panOpzFiltraCodArt.SuspendLayout()
        Me.panOpzFiltraDescrizione.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grp_StatoProvvigione.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TAbSchede.SuspendLayout()
        Me.TabElencoDoc.SuspendLayout()
        CType(Me.dgElencoProvvigioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDettagliDoc.SuspendLayout()
        CType(Me.dgArticoliVenduti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(44, 149, 207)
        Me.Panel2.Controls.Add(Me.btnElimina)
        Me.Panel2.Controls.Add(Me.btnLiquida)
        Me.Panel2.Controls.Add(Me.btnAnteprimaStampa)
        Me.Panel2.Controls.Add(Me.Cancel_Button)
        Me.Panel2.Controls.Add(Me.chkRaggruppaPerCliente)
        Me.Panel2.Location = New System.Drawing.Point(275, 612)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(712, 45)
        Me.Panel2.TabIndex = 7
        '
        'btnElimina
        '
        Me.btnElimina.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElimina.ForeColor = System.Drawing.Color.Black
        Me.btnElimina.Image = My.Resources.Resources.w10_trash_32px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(374, 2)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(110, 40)
        Me.btnElimina.TabIndex = 898
        Me.btnElimina.Text = "    Elimina"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'btnLiquida
        '
        Me.btnLiquida.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnLiquida.BackColor = System.Drawing.Color.GhostWhite
        Me.btnLiquida.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLiquida.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLiquida.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLiquida.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLiquida.ForeColor = System.Drawing.Color.Black
        Me.btnLiquida.Image = My.Resources.Resources.w10_sales_performance_32px
        Me.btnLiquida.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLiquida.Location = New System.Drawing.Point(264, 2)
        Me.btnLiquida.Name = "btnLiquida"
        Me.btnLiquida.Size = New System.Drawing.Size(110, 40)
        Me.btnLiquida.TabIndex = 63
        Me.btnLiquida.Text = "Liquida" & vbCrLf & "Provvigione"
        Me.btnLiquida.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLiquida.UseVisualStyleBackColor = False
        '
        'btnAnteprimaStampa
        '
        Me.btnAnteprimaStampa.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnAnteprimaStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnteprimaStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnteprimaStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnteprimaStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnteprimaStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnteprimaStampa.ForeColor = System.Drawing.Color.Black
        Me.btnAnteprimaStampa.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnAnteprimaStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnteprimaStampa.Location = New System.Drawing.Point(484, 2)
        Me.btnAnteprimaStampa.Name = "btnAnteprimaStampa"
        Me.btnAnteprimaStampa.Size = New System.Drawing.Size(110, 40)
        Me.btnAnteprimaStampa.TabIndex = 895
        Me.btnAnteprimaStampa.Text = "Anteprima Stampa"
        Me.btnAnteprimaStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnteprimaStampa.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.Cancel_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.Image = My.Resources.Resources.win10_exit_32px
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(594, 2)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(110, 40)
        Me.Cancel_Button.TabIndex = 894
        Me.Cancel_Button.Text = "Chiudi"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'chkRaggruppaPerCliente
        '
        Me.chkRaggruppaPerCliente.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.chkRaggruppaPerCliente.AutoSize = True
        Me.chkRaggruppaPerCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkRaggruppaPerCliente.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRaggruppaPerCliente.ForeColor = System.Drawing.Color.White
        Me.chkRaggruppaPerCliente.Location = New System.Drawing.Point(6, 7)
        Me.chkRaggruppaPerCliente.Name = "chkRaggruppaPerCliente"
        Me.chkRaggruppaPerCliente.Size = New System.Drawing.Size(186, 24)
        Me.chkRaggruppaPerCliente.TabIndex = 897
        Me.chkRaggruppaPerCliente.Text = "Raggruppa per cliente"
        Me.chkRaggruppaPerCliente.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(75, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 486
        Me.Label1.Text = "Tot Imponibile Doc."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lvlVTot
        '
        Me.lvlVTot.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.lvlVTot.AutoSize = True
        Me.lvlVTot.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvlVTot.Location = New System.Drawing.Point(197, 5)
        Me.lvlVTot.Name = "lvlVTot"
        Me.lvlVTot.Size = New System.Drawing.Size(128, 13)
        Me.lvlVTot.TabIndex = 484
        Me.lvlVTot.Text = "Tot Provv. su Imponibile"
        Me.lvlVTot.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblAgente
        '
        Me.lblAgente.AutoSize = True
        Me.lblAgente.BackColor = System.Drawing.Color.Transparent
        Me.lblAgente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAgente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAgente.Location = New System.Drawing.Point(4, 20)
        Me.lblAgente.Name = "lblAgente"
        Me.lblAgente.Size = New System.Drawing.Size(44, 13)
        Me.lblAgente.TabIndex = 484
        Me.lblAgente.Text = "Agente"
        Me.lblAgente.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'panDateRicerca
        '
        Me.panDateRicerca.Controls.Add(Me.Label9)
        Me.panDateRicerca.Controls.Add(Me.Label10)
        Me.panDateRicerca.Controls.Add(Me.dteDataFine)
        Me.panDateRicerca.Controls.Add(Me.dteDataInizio)
        Me.panDateRicerca.Enabled = False
        Me.panDateRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panDateRicerca.Location = New System.Drawing.Point(6, 69)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.Size = New System.Drawing.Size(216, 43)
        Me.panDateRicerca.TabIndex = 507
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(114, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 15)
        Me.Label9.TabIndex = 566
        Me.Label9.Text = "Data Fine"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(6, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 15)
        Me.Label10.TabIndex = 565
        Me.Label10.Text = "Data Inizio"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dteDataFine
        '
        Me.dteDataFine.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dteDataFine.Location = New System.Drawing.Point(114, 17)
        Me.dteDataFine.Name = "dteDataFine"
        Me.dteDataFine.Size = New System.Drawing.Size(96, 21)
        Me.dteDataFine.TabIndex = 564
        '
        'dteDataInizio
        '
        Me.dteDataInizio.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dteDataInizio.Location = New System.Drawing.Point(6, 17)
        Me.dteDataInizio.Name = "dteDataInizio"
        Me.dteDataInizio.Size = New System.Drawing.Size(96, 21)
        Me.dteDataInizio.TabIndex = 563
        '
        'cmbAgente
        '
        Me.cmbAgente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbAgente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbAgente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAgente.DisplayMember = "RagSociale"
        Me.cmbAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAgente.FormattingEnabled = True
        Me.cmbAgente.Location = New System.Drawing.Point(4, 36)
        Me.cmbAgente.Name = "cmbAgente"
        Me.cmbAgente.Size = New System.Drawing.Size(250, 21)
        Me.cmbAgente.TabIndex = 6
        Me.cmbAgente.ValueMember = "IDAgente"
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.Panel4.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel4.Controls.Add(Me.chkMostraProvvCorrispettivi)
        Me.Panel4.Controls.Add(Me.chkSoloFattureInteramenteSaldate)
        Me.Panel4.Controls.Add(Me.grpFiltriLottiESeriali)
        Me.Panel4.Controls.Add(Me.grpDatiArticolo)
        Me.Panel4.Controls.Add(Me.GroupBox4)
        Me.Panel4.Controls.Add(Me.GroupBox2)
        Me.Panel4.Controls.Add(Me.grp_StatoProvvigione)
        Me.Panel4.Location = New System.Drawing.Point(2, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(271, 655)
        Me.Panel4.TabIndex = 491
        '
        'chkMostraProvvCorrispettivi
        '
        Me.chkMostraProvvCorrispettivi.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.chkMostraProvvCorrispettivi.AutoSize = True
        Me.chkMostraProvvCorrispettivi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMostraProvvCorrispettivi.Location = New System.Drawing.Point(7, 561)
        Me.chkMostraProvvCorrispettivi.Name = "chkMostraProvvCorrispettivi"
        Me.chkMostraProvvCorrispettivi.Size = New System.Drawing.Size(186, 17)
        Me.chkMostraProvvCorrispettivi.TabIndex = 705
        Me.chkMostraProvvCorrispettivi.Text = "Mostra provvigioni corrispettivi"
        Me.chkMostraProvvCorrispettivi.UseVisualStyleBackColor = True
        '
        'chkSoloFattureInteramenteSaldate
        '
        Me.chkSoloFattureInteramenteSaldate.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.chkSoloFattureInteramenteSaldate.AutoSize = True
        Me.chkSoloFattureInteramenteSaldate.Checked = True
        Me.chkSoloFattureInteramenteSaldate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSoloFattureInteramenteSaldate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkSoloFattureInteramenteSaldate.Location = New System.Drawing.Point(7, 585)
        Me.chkSoloFattureInteramenteSaldate.Name = "chkSoloFattureInteramenteSaldate"
        Me.chkSoloFattureInteramenteSaldate.Size = New System.Drawing.Size(192, 17)
        Me.chkSoloFattureInteramenteSaldate.TabIndex = 704
        Me.chkSoloFattureInteramenteSaldate.Text = "Solo fatture interamente saldate"
        Me.chkSoloFattureInteramenteSaldate.UseVisualStyleBackColor = True
        '
        'grpFiltriLottiESeriali
        '
        Me.grpFiltriLottiESeriali.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grpFiltriLottiESeriali.Controls.Add(Me.Panel5)
        Me.grpFiltriLottiESeriali.Controls.Add(Me.Label7)
        Me.grpFiltriLottiESeriali.Controls.Add(Me.txtLottoSeriale)
        Me.grpFiltriLottiESeriali.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.grpFiltriLottiESeriali.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpFiltriLottiESeriali.Location = New System.Drawing.Point(3, 470)
        Me.grpFiltriLottiESeriali.Name = "grpFiltriLottiESeriali"
        Me.grpFiltriLottiESeriali.Size = New System.Drawing.Size(264, 90)
        Me.grpFiltriLottiESeriali.TabIndex = 703
        Me.grpFiltriLottiESeriali.TabStop = False
        Me.grpFiltriLottiESeriali.Text = "Dati Art. Lotto / Seriali "
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.opzCheiniziaPer_SerialeLotto)
        Me.Panel5.Controls.Add(Me.opzUgualeA_SerialeLotto)
        Me.Panel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(5, 61)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(254, 25)
        Me.Panel5.TabIndex = 736
        '
        'opzCheiniziaPer_SerialeLotto
        '
        Me.opzCheiniziaPer_SerialeLotto.AutoSize = True
        Me.opzCheiniziaPer_SerialeLotto.Checked = True
        Me.opzCheiniziaPer_SerialeLotto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPer_SerialeLotto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCheiniziaPer_SerialeLotto.Location = New System.Drawing.Point(40, 4)
        Me.opzCheiniziaPer_SerialeLotto.Name = "opzCheiniziaPer_SerialeLotto"
        Me.opzCheiniziaPer_SerialeLotto.Size = New System.Drawing.Size(96, 17)
        Me.opzCheiniziaPer_SerialeLotto.TabIndex = 729
        Me.opzCheiniziaPer_SerialeLotto.TabStop = True
        Me.opzCheiniziaPer_SerialeLotto.Text = "che inizia per..."
        Me.opzCheiniziaPer_SerialeLotto.UseVisualStyleBackColor = True
        '
        'opzUgualeA_SerialeLotto
        '
        Me.opzUgualeA_SerialeLotto.AutoSize = True
        Me.opzUgualeA_SerialeLotto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUgualeA_SerialeLotto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzUgualeA_SerialeLotto.Location = New System.Drawing.Point(157, 4)
        Me.opzUgualeA_SerialeLotto.Name = "opzUgualeA_SerialeLotto"
        Me.opzUgualeA_SerialeLotto.Size = New System.Drawing.Size(75, 17)
        Me.opzUgualeA_SerialeLotto.TabIndex = 730
        Me.opzUgualeA_SerialeLotto.Text = "uguale a..."
        Me.opzUgualeA_SerialeLotto.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(4, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 13)
        Me.Label7.TabIndex = 734
        Me.Label7.Text = "Lotto / Seriale"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtLottoSeriale
        '
        Me.txtLottoSeriale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtLottoSeriale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLottoSeriale.Location = New System.Drawing.Point(4, 38)
        Me.txtLottoSeriale.Name = "txtLottoSeriale"
        Me.txtLottoSeriale.Size = New System.Drawing.Size(256, 22)
        Me.txtLottoSeriale.TabIndex = 733
        '
        'grpDatiArticolo
        '
        Me.grpDatiArticolo.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grpDatiArticolo.Controls.Add(Me.Label5)
        Me.grpDatiArticolo.Controls.Add(Me.cmbCategoria)
        Me.grpDatiArticolo.Controls.Add(Me.Label3)
        Me.grpDatiArticolo.Controls.Add(Me.txtBarcode)
        Me.grpDatiArticolo.Controls.Add(Me.lblDescrizione)
        Me.grpDatiArticolo.Controls.Add(Me.txtDescrizione)
        Me.grpDatiArticolo.Controls.Add(Me.lblCodArt)
        Me.grpDatiArticolo.Controls.Add(Me.txtCodArticolo)
        Me.grpDatiArticolo.Controls.Add(Me.panOpzFiltraCodArt)
        Me.grpDatiArticolo.Controls.Add(Me.panOpzFiltraDescrizione)
        Me.grpDatiArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.grpDatiArticolo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpDatiArticolo.Location = New System.Drawing.Point(3, 231)
        Me.grpDatiArticolo.Name = "grpDatiArticolo"
        Me.grpDatiArticolo.Size = New System.Drawing.Size(264, 235)
        Me.grpDatiArticolo.TabIndex = 567
        Me.grpDatiArticolo.TabStop = False
        Me.grpDatiArticolo.Text = "Dati Articolo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(4, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 725
        Me.Label5.Text = "Categoria"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbCategoria
        '
        Me.cmbCategoria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCategoria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCategoria.DisplayMember = "SocietàF"
        Me.cmbCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCategoria.FormattingEnabled = True
        Me.cmbCategoria.Location = New System.Drawing.Point(4, 208)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(255, 21)
        Me.cmbCategoria.TabIndex = 4
        Me.cmbCategoria.ValueMember = "IDFornitore"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(4, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 87
        Me.Label3.Text = "Codice a Barre"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        Me.txtBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarcode.Location = New System.Drawing.Point(4, 34)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(255, 22)
        Me.txtBarcode.TabIndex = 1
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrizione.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDescrizione.Location = New System.Drawing.Point(4, 122)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(66, 13)
        Me.lblDescrizione.TabIndex = 86
        Me.lblDescrizione.Text = "Descrizione"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizione.Location = New System.Drawing.Point(4, 136)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(256, 22)
        Me.txtDescrizione.TabIndex = 3
        '
        'lblCodArt
        '
        Me.lblCodArt.AutoSize = True
        Me.lblCodArt.BackColor = System.Drawing.Color.Transparent
        Me.lblCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodArt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCodArt.Location = New System.Drawing.Point(4, 57)
        Me.lblCodArt.Name = "lblCodArt"
        Me.lblCodArt.Size = New System.Drawing.Size(85, 13)
        Me.lblCodArt.TabIndex = 82
        Me.lblCodArt.Text = "Codice Articolo"
        Me.lblCodArt.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodArticolo.Location = New System.Drawing.Point(4, 73)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(256, 22)
        Me.txtCodArticolo.TabIndex = 2
        '
        'panOpzFiltraCodArt
        '
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzUgualeACodArt)
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheContieneCodArt)
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheIniziaPerCodArt)
        Me.panOpzFiltraCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panOpzFiltraCodArt.Location = New System.Drawing.Point(5, 96)
        Me.panOpzFiltraCodArt.Name = "panOpzFiltraCodArt"
        Me.panOpzFiltraCodArt.Size = New System.Drawing.Size(259, 24)
        Me.panOpzFiltraCodArt.TabIndex = 728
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
        'panOpzFiltraDescrizione
        '
        Me.panOpzFiltraDescrizione.Controls.Add(Me.opzUgualeDescr)
        Me.panOpzFiltraDescrizione.Controls.Add(Me.opzCheContieneDescr)
        Me.panOpzFiltraDescrizione.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.panOpzFiltraDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panOpzFiltraDescrizione.Location = New System.Drawing.Point(4, 160)
        Me.panOpzFiltraDescrizione.Name = "panOpzFiltraDescrizione"
        Me.panOpzFiltraDescrizione.Size = New System.Drawing.Size(260, 24)
        Me.panOpzFiltraDescrizione.TabIndex = 729
        '
        'opzUgualeDescr
        '
        Me.opzUgualeDescr.AutoSize = True
        Me.opzUgualeDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUgualeDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzUgualeDescr.Location = New System.Drawing.Point(192, 2)
        Me.opzUgualeDescr.Name = "opzUgualeDescr"
        Me.opzUgualeDescr.Size = New System.Drawing.Size(66, 17)
        Me.opzUgualeDescr.TabIndex = 726
        Me.opzUgualeDescr.Text = "uguale a"
        Me.opzUgualeDescr.UseVisualStyleBackColor = True
        '
        'opzCheContieneDescr
        '
        Me.opzCheContieneDescr.AutoSize = True
        Me.opzCheContieneDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCheContieneDescr.Location = New System.Drawing.Point(98, 2)
        Me.opzCheContieneDescr.Name = "opzCheContieneDescr"
        Me.opzCheContieneDescr.Size = New System.Drawing.Size(87, 17)
        Me.opzCheContieneDescr.TabIndex = 725
        Me.opzCheContieneDescr.Text = "che contiene"
        Me.opzCheContieneDescr.UseVisualStyleBackColor = True
        '
        'opzCheiniziaPerDescr
        '
        Me.opzCheiniziaPerDescr.AutoSize = True
        Me.opzCheiniziaPerDescr.Checked = True
        Me.opzCheiniziaPerDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPerDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCheiniziaPerDescr.Location = New System.Drawing.Point(4, 2)
        Me.opzCheiniziaPerDescr.Name = "opzCheiniziaPerDescr"
        Me.opzCheiniziaPerDescr.Size = New System.Drawing.Size(87, 17)
        Me.opzCheiniziaPerDescr.TabIndex = 724
        Me.opzCheiniziaPerDescr.TabStop = True
        Me.opzCheiniziaPerDescr.Text = "che inizia per"
        Me.opzCheiniziaPerDescr.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.lnkDelFiltroCliente)
        Me.GroupBox4.Controls.Add(Me.lnkDelFiltroAgente)
        Me.GroupBox4.Controls.Add(Me.cmbNominativo)
        Me.GroupBox4.Controls.Add(Me.lblFiltroCLiente)
        Me.GroupBox4.Controls.Add(Me.cmbAgente)
        Me.GroupBox4.Controls.Add(Me.lblAgente)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 122)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(264, 105)
        Me.GroupBox4.TabIndex = 494
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Filtra per Nominativo"
        '
        'lnkDelFiltroCliente
        '
        Me.lnkDelFiltroCliente.AutoSize = True
        Me.lnkDelFiltroCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelFiltroCliente.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelFiltroCliente.Location = New System.Drawing.Point(171, 64)
        Me.lnkDelFiltroCliente.Name = "lnkDelFiltroCliente"
        Me.lnkDelFiltroCliente.Size = New System.Drawing.Size(80, 13)
        Me.lnkDelFiltroCliente.TabIndex = 613
        Me.lnkDelFiltroCliente.TabStop = True
        Me.lnkDelFiltroCliente.Text = "Cancella Filtro"
        '
        'lnkDelFiltroAgente
        '
        Me.lnkDelFiltroAgente.AutoSize = True
        Me.lnkDelFiltroAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelFiltroAgente.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelFiltroAgente.Location = New System.Drawing.Point(171, 20)
        Me.lnkDelFiltroAgente.Name = "lnkDelFiltroAgente"
        Me.lnkDelFiltroAgente.Size = New System.Drawing.Size(80, 13)
        Me.lnkDelFiltroAgente.TabIndex = 612
        Me.lnkDelFiltroAgente.TabStop = True
        Me.lnkDelFiltroAgente.Text = "Cancella Filtro"
        '
        'cmbNominativo
        '
        Me.cmbNominativo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbNominativo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbNominativo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNominativo.DisplayMember = "SocietàCL"
        Me.cmbNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNominativo.FormattingEnabled = True
        Me.cmbNominativo.Location = New System.Drawing.Point(4, 80)
        Me.cmbNominativo.Name = "cmbNominativo"
        Me.cmbNominativo.Size = New System.Drawing.Size(250, 21)
        Me.cmbNominativo.TabIndex = 7
        Me.cmbNominativo.ValueMember = "IDAnagrafica"
        '
        'lblFiltroCLiente
        '
        Me.lblFiltroCLiente.AutoSize = True
        Me.lblFiltroCLiente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFiltroCLiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFiltroCLiente.Location = New System.Drawing.Point(4, 64)
        Me.lblFiltroCLiente.Name = "lblFiltroCLiente"
        Me.lblFiltroCLiente.Size = New System.Drawing.Size(46, 13)
        Me.lblFiltroCLiente.TabIndex = 563
        Me.lblFiltroCLiente.Text = " Cliente"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox2.Controls.Add(Me.opzAnno)
        Me.GroupBox2.Controls.Add(Me.cmbAnno1)
        Me.GroupBox2.Controls.Add(Me.opzMeseCorrente)
        Me.GroupBox2.Controls.Add(Me.opzAdOggi)
        Me.GroupBox2.Controls.Add(Me.opzDate)
        Me.GroupBox2.Controls.Add(Me.panDateRicerca)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(264, 115)
        Me.GroupBox2.TabIndex = 487
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtra Periodo"
        '
        'opzAnno
        '
        Me.opzAnno.AutoSize = True
        Me.opzAnno.BackColor = System.Drawing.Color.Transparent
        Me.opzAnno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAnno.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAnno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAnno.Location = New System.Drawing.Point(115, 21)
        Me.opzAnno.Name = "opzAnno"
        Me.opzAnno.Size = New System.Drawing.Size(72, 17)
        Me.opzAnno.TabIndex = 2
        Me.opzAnno.Text = "Per Anno"
        Me.opzAnno.UseVisualStyleBackColor = False
        '
        'cmbAnno1
        '
        Me.cmbAnno1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAnno1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAnno1.FormattingEnabled = True
        Me.cmbAnno1.Items.AddRange(New Object() {"2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.cmbAnno1.Location = New System.Drawing.Point(187, 21)
        Me.cmbAnno1.Name = "cmbAnno1"
        Me.cmbAnno1.Size = New System.Drawing.Size(71, 21)
        Me.cmbAnno1.TabIndex = 3
        Me.cmbAnno1.Visible = False
        '
        'opzMeseCorrente
        '
        Me.opzMeseCorrente.AutoSize = True
        Me.opzMeseCorrente.BackColor = System.Drawing.Color.FromArgb(44, 149, 207)
        Me.opzMeseCorrente.Checked = True
        Me.opzMeseCorrente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMeseCorrente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzMeseCorrente.ForeColor = System.Drawing.Color.White
        Me.opzMeseCorrente.Location = New System.Drawing.Point(9, 21)
        Me.opzMeseCorrente.Name = "opzMeseCorrente"
        Me.opzMeseCorrente.Size = New System.Drawing.Size(98, 17)
        Me.opzMeseCorrente.TabIndex = 1
        Me.opzMeseCorrente.TabStop = True
        Me.opzMeseCorrente.Text = "Mese corrente"
        Me.opzMeseCorrente.UseVisualStyleBackColor = False
        '
        'opzAdOggi
        '
        Me.opzAdOggi.AutoSize = True
        Me.opzAdOggi.BackColor = System.Drawing.Color.Transparent
        Me.opzAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAdOggi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAdOggi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAdOggi.Location = New System.Drawing.Point(115, 48)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(93, 17)
        Me.opzAdOggi.TabIndex = 4
        Me.opzAdOggi.Text = "Fino ad Oggi"
        Me.opzAdOggi.UseVisualStyleBackColor = False
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDate.Location = New System.Drawing.Point(9, 48)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(100, 17)
        Me.opzDate.TabIndex = 5
        Me.opzDate.Text = "Cerca per Date"
        Me.opzDate.UseVisualStyleBackColor = True
        '
        'grp_StatoProvvigione
        '
        Me.grp_StatoProvvigione.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.grp_StatoProvvigione.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grp_StatoProvvigione.Controls.Add(Me.opzTutte)
        Me.grp_StatoProvvigione.Controls.Add(Me.opzLiquidate)
        Me.grp_StatoProvvigione.Controls.Add(Me.opzDaLiquidare)
        Me.grp_StatoProvvigione.Location = New System.Drawing.Point(3, 606)
        Me.grp_StatoProvvigione.Name = "grp_StatoProvvigione"
        Me.grp_StatoProvvigione.Size = New System.Drawing.Size(264, 45)
        Me.grp_StatoProvvigione.TabIndex = 486
        Me.grp_StatoProvvigione.TabStop = False
        Me.grp_StatoProvvigione.Text = "Filtra per Stato Provvigione"
        '
        'opzTutte
        '
        Me.opzTutte.AutoSize = True
        Me.opzTutte.BackColor = System.Drawing.Color.FromArgb(44, 149, 207)
        Me.opzTutte.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.opzTutte.Checked = True
        Me.opzTutte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTutte.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzTutte.ForeColor = System.Drawing.Color.White
        Me.opzTutte.Location = New System.Drawing.Point(7, 24)
        Me.opzTutte.Name = "opzTutte"
        Me.opzTutte.Size = New System.Drawing.Size(51, 17)
        Me.opzTutte.TabIndex = 8
        Me.opzTutte.TabStop = True
        Me.opzTutte.Text = "Tutte"
        Me.opzTutte.UseVisualStyleBackColor = False
        '
        'opzLiquidate
        '
        Me.opzLiquidate.AutoSize = True
        Me.opzLiquidate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzLiquidate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzLiquidate.Location = New System.Drawing.Point(176, 24)
        Me.opzLiquidate.Name = "opzLiquidate"
        Me.opzLiquidate.Size = New System.Drawing.Size(73, 17)
        Me.opzLiquidate.TabIndex = 10
        Me.opzLiquidate.Text = "Liquidate"
        Me.opzLiquidate.UseVisualStyleBackColor = True
        '
        'opzDaLiquidare
        '
        Me.opzDaLiquidare.AutoSize = True
        Me.opzDaLiquidare.BackColor = System.Drawing.Color.Transparent
        Me.opzDaLiquidare.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.opzDaLiquidare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDaLiquidare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDaLiquidare.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzDaLiquidare.Location = New System.Drawing.Point(81, 24)
        Me.opzDaLiquidare.Name = "opzDaLiquidare"
        Me.opzDaLiquidare.Size = New System.Drawing.Size(90, 17)
        Me.opzDaLiquidare.TabIndex = 9
        Me.opzDaLiquidare.Text = "Da Liquidare"
        Me.opzDaLiquidare.UseVisualStyleBackColor = False
        '
        'lblTotProvvigione
        '
        Me.lblTotProvvigione.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.lblTotProvvigione.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lblTotProvvigione.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotProvvigione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotProvvigione.ForeColor = System.Drawing.Color.Blue
        Me.lblTotProvvigione.Location = New System.Drawing.Point(198, 20)
        Me.lblTotProvvigione.Name = "lblTotProvvigione"
        Me.lblTotProvvigione.Size = New System.Drawing.Size(127, 22)
        Me.lblTotProvvigione.TabIndex = 0
        Me.lblTotProvvigione.Text = "0,00"
        Me.lblTotProvvigione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotImponibileDoc
        '
        Me.lblTotImponibileDoc.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.lblTotImponibileDoc.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lblTotImponibileDoc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotImponibileDoc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotImponibileDoc.ForeColor = System.Drawing.Color.Blue
        Me.lblTotImponibileDoc.Location = New System.Drawing.Point(65, 20)
        Me.lblTotImponibileDoc.Name = "lblTotImponibileDoc"
        Me.lblTotImponibileDoc.Size = New System.Drawing.Size(127, 22)
        Me.lblTotImponibileDoc.TabIndex = 485
        Me.lblTotImponibileDoc.Text = "0,00"
        Me.lblTotImponibileDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Panel3.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel3.Controls.Add(Me.lblTotDaLiquidare)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.lblTotLiquidate)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.lblTotProvvigione)
        Me.Panel3.Controls.Add(Me.lvlVTot)
        Me.Panel3.Controls.Add(Me.lblTotImponibileDoc)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(2, 531)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(702, 45)
        Me.Panel3.TabIndex = 492
        '
        'lblTotDaLiquidare
        '
        Me.lblTotDaLiquidare.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.lblTotDaLiquidare.BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
        Me.lblTotDaLiquidare.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotDaLiquidare.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotDaLiquidare.ForeColor = System.Drawing.Color.Blue
        Me.lblTotDaLiquidare.Location = New System.Drawing.Point(522, 20)
        Me.lblTotDaLiquidare.Name = "lblTotDaLiquidare"
        Me.lblTotDaLiquidare.Size = New System.Drawing.Size(127, 22)
        Me.lblTotDaLiquidare.TabIndex = 489
        Me.lblTotDaLiquidare.Text = "0,00"
        Me.lblTotDaLiquidare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(524, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 13)
        Me.Label6.TabIndex = 490
        Me.Label6.Text = "Tot Provv. da Liquidare"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotLiquidate
        '
        Me.lblTotLiquidate.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.lblTotLiquidate.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.lblTotLiquidate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotLiquidate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotLiquidate.ForeColor = System.Drawing.Color.Blue
        Me.lblTotLiquidate.Location = New System.Drawing.Point(389, 20)
        Me.lblTotLiquidate.Name = "lblTotLiquidate"
        Me.lblTotLiquidate.Size = New System.Drawing.Size(127, 22)
        Me.lblTotLiquidate.TabIndex = 487
        Me.lblTotLiquidate.Text = "0,00"
        Me.lblTotLiquidate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(399, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 13)
        Me.Label4.TabIndex = 488
        Me.Label4.Text = "Tot Provv. Liquidate"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TAbSchede
        '
        Me.TAbSchede.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.TAbSchede.Controls.Add(Me.TabElencoDoc)
        Me.TAbSchede.Controls.Add(Me.TabDettagliDoc)
        Me.TAbSchede.Location = New System.Drawing.Point(275, 5)
        Me.TAbSchede.Name = "TAbSchede"
        Me.TAbSchede.SelectedIndex = 0
        Me.TAbSchede.Size = New System.Drawing.Size(712, 605)
        Me.TAbSchede.TabIndex = 493
        '
        'TabElencoDoc
        '
        Me.TabElencoDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.TabElencoDoc.Controls.Add(Me.dgElencoProvvigioni)
        Me.TabElencoDoc.Controls.Add(Me.Panel3)
        Me.TabElencoDoc.Location = New System.Drawing.Point(4, 22)
        Me.TabElencoDoc.Name = "TabElencoDoc"
        Me.TabElencoDoc.Padding = New System.Windows.Forms.Padding(3)
        Me.TabElencoDoc.Size = New System.Drawing.Size(704, 579)
        Me.TabElencoDoc.TabIndex = 0
        Me.TabElencoDoc.Text = "ELENCO DOCUMENTI"
        '
        'dgElencoProvvigioni
        '
        Me.dgElencoProvvigioni.AllowUserToAddRows = False
        Me.dgElencoProvvigioni.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.dgElencoProvvigioni.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgElencoProvvigioni.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.dgElencoProvvigioni.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.True
        Me.dgElencoProvvigioni.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgElencoProvvigioni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElencoProvvigioni.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDElencoProvv, Me.col_IDAgente, Me.col_IDAnagrafica, Me.col_IDDoc, Me.col_Agente, Me.col_Cliente, Me.col_TipoDocumento, Me.col_Documento, Me.col_DataDoc, Me.col_TotaleImponibileDoc, Me.col_TotaleIvaDoc, Me.col_TotaleIvatoDoc, Me.col_TotImportoProvvigione, Me.col_LiquidaProvvigione, Me.col_DataLiquidazione, Me.col_TipoCalcolo, Me.col_PercProvvSuInteroDoc, Me.col_CodCategProvv, Me.IDPrimaNotaContabile})
        Me.dgElencoProvvigioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElencoProvvigioni.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgElencoProvvigioni.Location = New System.Drawing.Point(3, 3)
        Me.dgElencoProvvigioni.Name = "dgElencoProvvigioni"
        Me.dgElencoProvvigioni.ReadOnly = True
        Me.dgElencoProvvigioni.RowHeadersVisible = False
        Me.dgElencoProvvigioni.RowHeadersWidth = 4
        Me.dgElencoProvvigioni.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgElencoProvvigioni.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElencoProvvigioni.RowTemplate.Height = 20
        Me.dgElencoProvvigioni.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElencoProvvigioni.Size = New System.Drawing.Size(699, 525)
        Me.dgElencoProvvigioni.TabIndex = 489
        '
        'TabDettagliDoc
        '
        Me.TabDettagliDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.TabDettagliDoc.Controls.Add(Me.dgArticoliVenduti)
        Me.TabDettagliDoc.Location = New System.Drawing.Point(4, 22)
        Me.TabDettagliDoc.Name = "TabDettagliDoc"
        Me.TabDettagliDoc.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDettagliDoc.Size = New System.Drawing.Size(704, 579)
        Me.TabDettagliDoc.TabIndex = 1
        Me.TabDettagliDoc.Text = "ARTICOLI VENDUTI PER AGENTE"
        '
        'dgArticoliVenduti
        '
        Me.dgArticoliVenduti.AllowUserToAddRows = False
        Me.dgArticoliVenduti.AllowUserToDeleteRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.dgArticoliVenduti.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgArticoliVenduti.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.dgArticoliVenduti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.True
        Me.dgArticoliVenduti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgArticoliVenduti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArticoliVenduti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDAgente_2, Me.Agente_2, Me.CodiceArticolo_2, Me.Categoria_2, Me.Descrizione_2, Me.Quantità_2, Me.col_SerialeLotto, Me.col_Taglia, Me.col_Colore})
        Me.dgArticoliVenduti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgArticoliVenduti.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgArticoliVenduti.Location = New System.Drawing.Point(3, 3)
        Me.dgArticoliVenduti.Name = "dgArticoliVenduti"
        Me.dgArticoliVenduti.ReadOnly = True
        Me.dgArticoliVenduti.RowHeadersVisible = False
        Me.dgArticoliVenduti.RowHeadersWidth = 4
        Me.dgArticoliVenduti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgArticoliVenduti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgArticoliVenduti.RowTemplate.Height = 20
        Me.dgArticoliVenduti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgArticoliVenduti.Size = New System.Drawing.Size(698, 573)
        Me.dgArticoliVenduti.TabIndex = 490
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDElencoProvv"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDElencoProvv"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDAgente"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDAgente"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "IDDoc"
        Me.DataGridViewTextBoxColumn4.HeaderText = "IDDoc"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Agente"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Agente"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 130
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Cliente"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 130
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TipoDoc"
        Me.DataGridViewTextBoxColumn7.HeaderText = "TipoDoc"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "DataDoc"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Doc"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "TotImpDoc"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tot. Imponibile Doc."
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 110
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "TotIvaDoc"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn10.HeaderText = "Tot. Iva Doc."
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "TotDocIvato"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn11.HeaderText = "Tot. Doc. Ivato"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "TotProvvigione"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.NullValue = "0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn12.HeaderText = "Totale Provvigione"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 70
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "DataLiquidazione"
        DataGridViewCellStyle10.Format = "d"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Liquidazione"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "TipoCalcolo"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Tipo Calcolo"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "PercProvvSuInteroDoc"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn15.HeaderText = "% Provv. su Doc"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "CodCategProvv"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Cod Categ. Provv."
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "IDPrimaNotaContabile"
        DataGridViewCellStyle12.NullValue = "0"
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn17.HeaderText = "IDPrimaNotaContabile"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "IDAgente"
        Me.DataGridViewTextBoxColumn18.HeaderText = "IDAgente"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Agente"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Agente"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 130
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "CodiceArticolo"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Codice Articolo"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "categoria"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Categoria"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 150
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Width = 200
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Quantità"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Quantità"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "SerialeLotto"
        Me.DataGridViewTextBoxColumn24.HeaderText = "SerialeLotto"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Taglia"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Taglia"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Colore"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Colore"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'IDAgente_2
        '
        Me.IDAgente_2.DataPropertyName = "IDAgente"
        Me.IDAgente_2.HeaderText = "IDAgente"
        Me.IDAgente_2.Name = "IDAgente_2"
        Me.IDAgente_2.ReadOnly = True
        Me.IDAgente_2.Visible = False
        '
        'Agente_2
        '
        Me.Agente_2.DataPropertyName = "Agente"
        Me.Agente_2.HeaderText = "Agente"
        Me.Agente_2.Name = "Agente_2"
        Me.Agente_2.ReadOnly = True
        Me.Agente_2.Width = 130
        '
        'CodiceArticolo_2
        '
        Me.CodiceArticolo_2.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticolo_2.HeaderText = "Codice Articolo"
        Me.CodiceArticolo_2.Name = "CodiceArticolo_2"
        Me.CodiceArticolo_2.ReadOnly = True
        '
        'Categoria_2
        '
        Me.Categoria_2.DataPropertyName = "categoria"
        Me.Categoria_2.HeaderText = "Categoria"
        Me.Categoria_2.Name = "Categoria_2"
        Me.Categoria_2.ReadOnly = True
        Me.Categoria_2.Width = 150
        '
        'Descrizione_2
        '
        Me.Descrizione_2.DataPropertyName = "Descrizione"
        Me.Descrizione_2.HeaderText = "Descrizione"
        Me.Descrizione_2.Name = "Descrizione_2"
        Me.Descrizione_2.ReadOnly = True
        Me.Descrizione_2.Width = 200
        '
        'Quantità_2
        '
        Me.Quantità_2.DataPropertyName = "Quantità"
        Me.Quantità_2.HeaderText = "Quantità"
        Me.Quantità_2.Name = "Quantità_2"
        Me.Quantità_2.ReadOnly = True
        '
        'col_SerialeLotto
        '
        Me.col_SerialeLotto.DataPropertyName = "SerialeLotto"
        Me.col_SerialeLotto.HeaderText = "SerialeLotto"
        Me.col_SerialeLotto.Name = "col_SerialeLotto"
        Me.col_SerialeLotto.ReadOnly = True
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
        'IDElencoProvv
        '
        Me.IDElencoProvv.DataPropertyName = "IDElencoProvv"
        Me.IDElencoProvv.HeaderText = "IDElencoProvv"
        Me.IDElencoProvv.Name = "IDElencoProvv"
        Me.IDElencoProvv.ReadOnly = True
        Me.IDElencoProvv.Visible = False
        '
        'col_IDAgente
        '
        Me.col_IDAgente.DataPropertyName = "IDAgente"
        Me.col_IDAgente.HeaderText = "IDAgente"
        Me.col_IDAgente.Name = "col_IDAgente"
        Me.col_IDAgente.ReadOnly = True
        Me.col_IDAgente.Visible = False
        '
        'col_IDAnagrafica
        '
        Me.col_IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.col_IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.col_IDAnagrafica.Name = "col_IDAnagrafica"
        Me.col_IDAnagrafica.ReadOnly = True
        Me.col_IDAnagrafica.Visible = False
        '
        'col_IDDoc
        '
        Me.col_IDDoc.DataPropertyName = "IDDoc"
        Me.col_IDDoc.HeaderText = "IDDoc"
        Me.col_IDDoc.Name = "col_IDDoc"
        Me.col_IDDoc.ReadOnly = True
        '
        'col_Agente
        '
        Me.col_Agente.DataPropertyName = "Agente"
        Me.col_Agente.HeaderText = "Agente"
        Me.col_Agente.Name = "col_Agente"
        Me.col_Agente.ReadOnly = True
        Me.col_Agente.Width = 130
        '
        'col_Cliente
        '
        Me.col_Cliente.DataPropertyName = "Cliente"
        Me.col_Cliente.HeaderText = "Cliente"
        Me.col_Cliente.Name = "col_Cliente"
        Me.col_Cliente.ReadOnly = True
        Me.col_Cliente.Width = 130
        '
        'col_TipoDocumento
        '
        Me.col_TipoDocumento.DataPropertyName = "TipoDoc"
        Me.col_TipoDocumento.HeaderText = "TipoDoc"
        Me.col_TipoDocumento.Name = "col_TipoDocumento"
        Me.col_TipoDocumento.ReadOnly = True
        '
        'col_Documento
        '
        Me.col_Documento.DataPropertyName = "Documento"
        Me.col_Documento.HeaderText = "Documento (doppio clic per aprire)"
        Me.col_Documento.Name = "col_Documento"
        Me.col_Documento.ReadOnly = True
        Me.col_Documento.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.col_Documento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Documento.Width = 200
        '
        'col_DataDoc
        '
        Me.col_DataDoc.DataPropertyName = "DataDoc"
        DataGridViewCellStyle13.Format = "d"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.col_DataDoc.DefaultCellStyle = DataGridViewCellStyle13
        Me.col_DataDoc.HeaderText = "Data Doc"
        Me.col_DataDoc.Name = "col_DataDoc"
        Me.col_DataDoc.ReadOnly = True
        Me.col_DataDoc.Width = 80
        '
        'col_TotaleImponibileDoc
        '
        Me.col_TotaleImponibileDoc.DataPropertyName = "TotImpDoc"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.NullValue = "0"
        Me.col_TotaleImponibileDoc.DefaultCellStyle = DataGridViewCellStyle14
        Me.col_TotaleImponibileDoc.HeaderText = "Tot. Imponibile Doc."
        Me.col_TotaleImponibileDoc.Name = "col_TotaleImponibileDoc"
        Me.col_TotaleImponibileDoc.ReadOnly = True
        Me.col_TotaleImponibileDoc.Width = 110
        '
        'col_TotaleIvaDoc
        '
        Me.col_TotaleIvaDoc.DataPropertyName = "TotIvaDoc"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.NullValue = "0"
        Me.col_TotaleIvaDoc.DefaultCellStyle = DataGridViewCellStyle15
        Me.col_TotaleIvaDoc.HeaderText = "Tot. Iva Doc."
        Me.col_TotaleIvaDoc.Name = "col_TotaleIvaDoc"
        Me.col_TotaleIvaDoc.ReadOnly = True
        '
        'col_TotaleIvatoDoc
        '
        Me.col_TotaleIvatoDoc.DataPropertyName = "TotDocIvato"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.NullValue = "0"
        Me.col_TotaleIvatoDoc.DefaultCellStyle = DataGridViewCellStyle16
        Me.col_TotaleIvatoDoc.HeaderText = "Tot. Doc. Ivato"
        Me.col_TotaleIvatoDoc.Name = "col_TotaleIvatoDoc"
        Me.col_TotaleIvatoDoc.ReadOnly = True
        '
        'col_TotImportoProvvigione
        '
        Me.col_TotImportoProvvigione.DataPropertyName = "TotProvvigione"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.NullValue = "0"
        Me.col_TotImportoProvvigione.DefaultCellStyle = DataGridViewCellStyle17
        Me.col_TotImportoProvvigione.HeaderText = "Totale Provvigione"
        Me.col_TotImportoProvvigione.Name = "col_TotImportoProvvigione"
        Me.col_TotImportoProvvigione.ReadOnly = True
        Me.col_TotImportoProvvigione.Width = 70
        '
        'col_LiquidaProvvigione
        '
        Me.col_LiquidaProvvigione.DataPropertyName = "ProvvLiquidata"
        Me.col_LiquidaProvvigione.HeaderText = "Provv. Liquidata"
        Me.col_LiquidaProvvigione.Name = "col_LiquidaProvvigione"
        Me.col_LiquidaProvvigione.ReadOnly = True
        Me.col_LiquidaProvvigione.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.col_LiquidaProvvigione.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_LiquidaProvvigione.Width = 60
        '
        'col_DataLiquidazione
        '
        Me.col_DataLiquidazione.DataPropertyName = "DataLiquidazione"
        DataGridViewCellStyle18.Format = "d"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.col_DataLiquidazione.DefaultCellStyle = DataGridViewCellStyle18
        Me.col_DataLiquidazione.HeaderText = "Data Liquidazione"
        Me.col_DataLiquidazione.Name = "col_DataLiquidazione"
        Me.col_DataLiquidazione.ReadOnly = True
        Me.col_DataLiquidazione.Width = 80
        '
        'col_TipoCalcolo
        '
        Me.col_TipoCalcolo.DataPropertyName = "TipoCalcolo"
        Me.col_TipoCalcolo.HeaderText = "Tipo Calcolo"
        Me.col_TipoCalcolo.Name = "col_TipoCalcolo"
        Me.col_TipoCalcolo.ReadOnly = True
        '
        'col_PercProvvSuInteroDoc
        '
        Me.col_PercProvvSuInteroDoc.DataPropertyName = "PercProvvSuInteroDoc"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col_PercProvvSuInteroDoc.DefaultCellStyle = DataGridViewCellStyle19
        Me.col_PercProvvSuInteroDoc.HeaderText = "% Provv. su Doc"
        Me.col_PercProvvSuInteroDoc.Name = "col_PercProvvSuInteroDoc"
        Me.col_PercProvvSuInteroDoc.ReadOnly = True
        Me.col_PercProvvSuInteroDoc.Width = 80
        '
        'col_CodCategProvv
        '
        Me.col_CodCategProvv.DataPropertyName = "CodCategProvv"
        Me.col_CodCategProvv.HeaderText = "Cod Categ. Provv."
        Me.col_CodCategProvv.Name = "col_CodCategProvv"
        Me.col_CodCategProvv.ReadOnly = True
        Me.col_CodCategProvv.Width = 80
        '
        'IDPrimaNotaContabile
        '
        Me.IDPrimaNotaContabile.DataPropertyName = "IDPrimaNotaContabile"
        DataGridViewCellStyle20.NullValue = "0"
        Me.IDPrimaNotaContabile.DefaultCellStyle = DataGridViewCellStyle20
        Me.IDPrimaNotaContabile.HeaderText = "IDPrimaNotaContabile"
        Me.IDPrimaNotaContabile.Name = "IDPrimaNotaContabile"
        Me.IDPrimaNotaContabile.ReadOnly = True
        Me.IDPrimaNotaContabile.Visible = False
        '
        'Form_ElencoProvvigioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(991, 661)
        Me.Controls.Add(Me.TAbSchede)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_ElencoProvvigioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Provvigioni"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.panDateRicerca.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.grpFiltriLottiESeriali.ResumeLayout(False)
        Me.grpFiltriLottiESeriali.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.grpDatiArticolo.ResumeLayout(False)
        Me.grpDatiArticolo.PerformLayout()
        Me.panOpzFiltraCodArt.ResumeLayout(False)
        Me.panOpzFiltraCodArt.PerformLayout()
        Me.panOpzFiltraDescrizione.ResumeLayout(False)
        Me.panOpzFiltraDescrizione.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grp_StatoProvvigione.ResumeLayout(False)
        Me.grp_StatoProvvigione.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TAbSchede.ResumeLayout(False)
        Me.TabElencoDoc.ResumeLayout(False)
        CType(Me.dgElencoProvvigioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDettagliDoc.ResumeLayout(False)
        CType(Me.dgArticoliVenduti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
