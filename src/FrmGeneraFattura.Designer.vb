<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGeneraFattura
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGeneraFattura))
        Me.opzFiltraOrdiniNonEvasi = New System.Windows.Forms.CheckBox()
        Me.opzVisDocGenerati = New System.Windows.Forms.CheckBox()
        Me.cmbTipoDoc = New System.Windows.Forms.ComboBox()
        Me.opzMeseCorrente = New System.Windows.Forms.RadioButton()
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lnkOggi1 = New System.Windows.Forms.LinkLabel()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.dteDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.opzAnno = New System.Windows.Forms.RadioButton()
        Me.cmbAnno1 = New System.Windows.Forms.ComboBox()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.txtIDAnagrafica = New System.Windows.Forms.TextBox()
        Me.txtNumDoc = New System.Windows.Forms.TextBox()
        Me.cmbNominativo = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lblDDTNonInclusi = New System.Windows.Forms.Label()
        Me.dgDoc = New System.Windows.Forms.DataGridView()
        Me.chkSelDettagli = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dgDettegli = New System.Windows.Forms.DataGridView()
        Me.Scegli = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnGenFattAcc = New System.Windows.Forms.Button()
        Me.btnGeneraFatt = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTotImponibile = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblTotaleFatt = New System.Windows.Forms.Label()
        Me.lblTotIVA = New System.Windows.Forms.Label()
        Me.lnkTotIvato = New System.Windows.Forms.Label()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnSelNominativo = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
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
        Me.IDRiga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocumento_Dett = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitàMisura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AliquotaIVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantità = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtaConsegnata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtaDaConsegnare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Listino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoUnitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImpostaRiga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleRiga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDarticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScegliDoc = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Numerazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_RagSociale_Nominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Denominazione_D2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmessaFattura = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NumeroIDFattura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataFattura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnnoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleImponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleIVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panDateRicerca.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgDettegli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'opzFiltraOrdiniNonEvasi
        '
        Me.opzFiltraOrdiniNonEvasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzFiltraOrdiniNonEvasi.AutoSize = True
        Me.opzFiltraOrdiniNonEvasi.Checked = True
        Me.opzFiltraOrdiniNonEvasi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzFiltraOrdiniNonEvasi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFiltraOrdiniNonEvasi.Location = New System.Drawing.Point(193, 413)
        Me.opzFiltraOrdiniNonEvasi.Name = "opzFiltraOrdiniNonEvasi"
        Me.opzFiltraOrdiniNonEvasi.Size = New System.Drawing.Size(112, 17)
        Me.opzFiltraOrdiniNonEvasi.TabIndex = 725
        Me.opzFiltraOrdiniNonEvasi.Text = "Ordini Non Evasi"
        Me.opzFiltraOrdiniNonEvasi.UseVisualStyleBackColor = True
        Me.opzFiltraOrdiniNonEvasi.Visible = False
        '
        'opzVisDocGenerati
        '
        Me.opzVisDocGenerati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzVisDocGenerati.AutoSize = True
        Me.opzVisDocGenerati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzVisDocGenerati.Location = New System.Drawing.Point(7, 413)
        Me.opzVisDocGenerati.Name = "opzVisDocGenerati"
        Me.opzVisDocGenerati.Size = New System.Drawing.Size(138, 17)
        Me.opzVisDocGenerati.TabIndex = 724
        Me.opzVisDocGenerati.Text = "Visualizza Doc. Inclusi"
        Me.opzVisDocGenerati.UseVisualStyleBackColor = True
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTipoDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoDoc.DisplayMember = "Magazzino"
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbTipoDoc.FormattingEnabled = True
        Me.cmbTipoDoc.Location = New System.Drawing.Point(9, 27)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(227, 21)
        Me.cmbTipoDoc.TabIndex = 715
        '
        'opzMeseCorrente
        '
        Me.opzMeseCorrente.AutoSize = True
        Me.opzMeseCorrente.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzMeseCorrente.Checked = True
        Me.opzMeseCorrente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMeseCorrente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzMeseCorrente.ForeColor = System.Drawing.Color.White
        Me.opzMeseCorrente.Location = New System.Drawing.Point(9, 31)
        Me.opzMeseCorrente.Name = "opzMeseCorrente"
        Me.opzMeseCorrente.Size = New System.Drawing.Size(98, 17)
        Me.opzMeseCorrente.TabIndex = 507
        Me.opzMeseCorrente.TabStop = True
        Me.opzMeseCorrente.Text = "Mese corrente"
        Me.opzMeseCorrente.UseVisualStyleBackColor = False
        '
        'panDateRicerca
        '
        Me.panDateRicerca.Controls.Add(Me.Label3)
        Me.panDateRicerca.Controls.Add(Me.Label1)
        Me.panDateRicerca.Controls.Add(Me.lnkOggi1)
        Me.panDateRicerca.Controls.Add(Me.dteDataFine)
        Me.panDateRicerca.Controls.Add(Me.dteDataInizio)
        Me.panDateRicerca.Location = New System.Drawing.Point(443, 10)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.Size = New System.Drawing.Size(268, 50)
        Me.panDateRicerca.TabIndex = 506
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(140, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 604
        Me.Label3.Text = "Al"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 603
        Me.Label1.Text = "Dal"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lnkOggi1
        '
        Me.lnkOggi1.AutoSize = True
        Me.lnkOggi1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkOggi1.Location = New System.Drawing.Point(103, 34)
        Me.lnkOggi1.Name = "lnkOggi1"
        Me.lnkOggi1.Size = New System.Drawing.Size(77, 13)
        Me.lnkOggi1.TabIndex = 507
        Me.lnkOggi1.TabStop = True
        Me.lnkOggi1.Text = "Imposta Oggi"
        '
        'dteDataFine
        '
        Me.dteDataFine.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataFine.Location = New System.Drawing.Point(162, 10)
        Me.dteDataFine.Name = "dteDataFine"
        Me.dteDataFine.Size = New System.Drawing.Size(98, 22)
        Me.dteDataFine.TabIndex = 564
        '
        'dteDataInizio
        '
        Me.dteDataInizio.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataInizio.Location = New System.Drawing.Point(30, 10)
        Me.dteDataInizio.Name = "dteDataInizio"
        Me.dteDataInizio.Size = New System.Drawing.Size(103, 22)
        Me.dteDataInizio.TabIndex = 563
        '
        'opzAnno
        '
        Me.opzAnno.AutoSize = True
        Me.opzAnno.BackColor = System.Drawing.Color.Transparent
        Me.opzAnno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAnno.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAnno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAnno.Location = New System.Drawing.Point(212, 31)
        Me.opzAnno.Name = "opzAnno"
        Me.opzAnno.Size = New System.Drawing.Size(72, 17)
        Me.opzAnno.TabIndex = 504
        Me.opzAnno.Text = "Per Anno"
        Me.opzAnno.UseVisualStyleBackColor = False
        '
        'cmbAnno1
        '
        Me.cmbAnno1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAnno1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAnno1.FormattingEnabled = True
        Me.cmbAnno1.Items.AddRange(New Object() {"2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.cmbAnno1.Location = New System.Drawing.Point(282, 29)
        Me.cmbAnno1.Name = "cmbAnno1"
        Me.cmbAnno1.Size = New System.Drawing.Size(78, 21)
        Me.cmbAnno1.TabIndex = 505
        '
        'opzAdOggi
        '
        Me.opzAdOggi.AutoSize = True
        Me.opzAdOggi.BackColor = System.Drawing.Color.Transparent
        Me.opzAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAdOggi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAdOggi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAdOggi.Location = New System.Drawing.Point(113, 31)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(93, 17)
        Me.opzAdOggi.TabIndex = 503
        Me.opzAdOggi.Text = "Fino ad Oggi"
        Me.opzAdOggi.UseVisualStyleBackColor = False
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzDate.Location = New System.Drawing.Point(370, 31)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(68, 17)
        Me.opzDate.TabIndex = 502
        Me.opzDate.Text = "Per Date"
        Me.opzDate.UseVisualStyleBackColor = True
        '
        'txtIDAnagrafica
        '
        Me.txtIDAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAnagrafica.Location = New System.Drawing.Point(375, 0)
        Me.txtIDAnagrafica.Name = "txtIDAnagrafica"
        Me.txtIDAnagrafica.Size = New System.Drawing.Size(10, 22)
        Me.txtIDAnagrafica.TabIndex = 587
        Me.txtIDAnagrafica.Visible = False
        '
        'txtNumDoc
        '
        Me.txtNumDoc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.Location = New System.Drawing.Point(251, 27)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Size = New System.Drawing.Size(137, 21)
        Me.txtNumDoc.TabIndex = 546
        '
        'cmbNominativo
        '
        Me.cmbNominativo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbNominativo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbNominativo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNominativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNominativo.FormattingEnabled = True
        Me.cmbNominativo.Location = New System.Drawing.Point(6, 22)
        Me.cmbNominativo.Name = "cmbNominativo"
        Me.cmbNominativo.Size = New System.Drawing.Size(431, 23)
        Me.cmbNominativo.TabIndex = 589
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(385, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(55, 30)
        Me.Button1.TabIndex = 508
        Me.Button1.Text = "N. elem. selezionati"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(7, 133)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.opzFiltraOrdiniNonEvasi)
        Me.SplitContainer1.Panel1.Controls.Add(Me.opzVisDocGenerati)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblDDTNonInclusi)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgDoc)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkSelDettagli)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgDettegli)
        Me.SplitContainer1.Size = New System.Drawing.Size(1213, 434)
        Me.SplitContainer1.SplitterDistance = 557
        Me.SplitContainer1.TabIndex = 500
        '
        'lblDDTNonInclusi
        '
        Me.lblDDTNonInclusi.AutoSize = True
        Me.lblDDTNonInclusi.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblDDTNonInclusi.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblDDTNonInclusi.Location = New System.Drawing.Point(123, 3)
        Me.lblDDTNonInclusi.Name = "lblDDTNonInclusi"
        Me.lblDDTNonInclusi.Size = New System.Drawing.Size(231, 21)
        Me.lblDDTNonInclusi.TabIndex = 490
        Me.lblDDTNonInclusi.Text = "Elenco Documenti da includere"
        '
        'dgDoc
        '
        Me.dgDoc.AllowUserToAddRows = False
        Me.dgDoc.AllowUserToDeleteRows = False
        Me.dgDoc.AllowUserToResizeRows = False
        Me.dgDoc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgDoc.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgDoc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDoc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDocumento, Me.ScegliDoc, Me.Numerazione, Me.DataDocumento, Me.col_RagSociale_Nominativo, Me.col_Denominazione_D2, Me.EmessaFattura, Me.NumeroIDFattura, Me.DataFattura, Me.AnnoDocumento, Me.TotaleImponibile, Me.TotaleIVA, Me.TotaleIvato, Me.col_IDAnagrafica})
        Me.dgDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgDoc.Location = New System.Drawing.Point(4, 27)
        Me.dgDoc.MultiSelect = False
        Me.dgDoc.Name = "dgDoc"
        Me.dgDoc.ReadOnly = True
        Me.dgDoc.RowHeadersVisible = False
        Me.dgDoc.RowHeadersWidth = 4
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Lavender
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dgDoc.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgDoc.RowTemplate.Height = 20
        Me.dgDoc.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDoc.Size = New System.Drawing.Size(550, 378)
        Me.dgDoc.TabIndex = 489
        '
        'chkSelDettagli
        '
        Me.chkSelDettagli.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkSelDettagli.AutoSize = True
        Me.chkSelDettagli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkSelDettagli.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkSelDettagli.ForeColor = System.Drawing.Color.Black
        Me.chkSelDettagli.Location = New System.Drawing.Point(8, 411)
        Me.chkSelDettagli.Name = "chkSelDettagli"
        Me.chkSelDettagli.Size = New System.Drawing.Size(106, 17)
        Me.chkSelDettagli.TabIndex = 510
        Me.chkSelDettagli.Text = "Seleziona Tutto"
        Me.chkSelDettagli.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label11.Location = New System.Drawing.Point(159, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(180, 21)
        Me.Label11.TabIndex = 492
        Me.Label11.Text = "Dettagli del documento"
        '
        'dgDettegli
        '
        Me.dgDettegli.AllowUserToAddRows = False
        Me.dgDettegli.AllowUserToDeleteRows = False
        Me.dgDettegli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgDettegli.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgDettegli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDettegli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDRiga, Me.IDDocumento_Dett, Me.Scegli, Me.NumeroDocumento, Me.CodiceArticolo, Me.Descrizione, Me.UnitàMisura, Me.AliquotaIVA, Me.Quantità, Me.QtaConsegnata, Me.QtaDaConsegnare, Me.Listino, Me.PrezzoUnitario, Me.Sconto1, Me.ImpostaRiga, Me.TotaleRiga, Me.IDarticolo})
        Me.dgDettegli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgDettegli.Location = New System.Drawing.Point(5, 27)
        Me.dgDettegli.MultiSelect = False
        Me.dgDettegli.Name = "dgDettegli"
        Me.dgDettegli.ReadOnly = True
        Me.dgDettegli.RowHeadersVisible = False
        Me.dgDettegli.RowHeadersWidth = 4
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.dgDettegli.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgDettegli.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgDettegli.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.DarkBlue
        Me.dgDettegli.RowTemplate.Height = 20
        Me.dgDettegli.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDettegli.Size = New System.Drawing.Size(642, 378)
        Me.dgDettegli.TabIndex = 491
        '
        'Scegli
        '
        Me.Scegli.Frozen = True
        Me.Scegli.HeaderText = ""
        Me.Scegli.MinimumWidth = 40
        Me.Scegli.Name = "Scegli"
        Me.Scegli.ReadOnly = True
        Me.Scegli.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Scegli.Width = 40
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnGenFattAcc)
        Me.Panel5.Controls.Add(Me.btnGeneraFatt)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.lblTotImponibile)
        Me.Panel5.Controls.Add(Me.Button1)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.lblTotaleFatt)
        Me.Panel5.Controls.Add(Me.lblTotIVA)
        Me.Panel5.Controls.Add(Me.lnkTotIvato)
        Me.Panel5.Controls.Add(Me.btnChiudi)
        Me.Panel5.Location = New System.Drawing.Point(5, 572)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1218, 44)
        Me.Panel5.TabIndex = 502
        '
        'btnGenFattAcc
        '
        Me.btnGenFattAcc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGenFattAcc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnGenFattAcc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGenFattAcc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGenFattAcc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGenFattAcc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenFattAcc.ForeColor = System.Drawing.Color.Black
        Me.btnGenFattAcc.Image = My.Resources.Resources.w10_file_genDoc_32px
        Me.btnGenFattAcc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGenFattAcc.Location = New System.Drawing.Point(881, 3)
        Me.btnGenFattAcc.Name = "btnGenFattAcc"
        Me.btnGenFattAcc.Size = New System.Drawing.Size(110, 36)
        Me.btnGenFattAcc.TabIndex = 739
        Me.btnGenFattAcc.Text = "Genera " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fatt. Acc."
        Me.btnGenFattAcc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGenFattAcc.UseVisualStyleBackColor = False
        '
        'btnGeneraFatt
        '
        Me.btnGeneraFatt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGeneraFatt.BackColor = System.Drawing.Color.GhostWhite
        Me.btnGeneraFatt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGeneraFatt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGeneraFatt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGeneraFatt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGeneraFatt.ForeColor = System.Drawing.Color.Black
        Me.btnGeneraFatt.Image = My.Resources.Resources.w10_file_genDoc_32px
        Me.btnGeneraFatt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGeneraFatt.Location = New System.Drawing.Point(991, 3)
        Me.btnGeneraFatt.Name = "btnGeneraFatt"
        Me.btnGeneraFatt.Size = New System.Drawing.Size(110, 36)
        Me.btnGeneraFatt.TabIndex = 738
        Me.btnGeneraFatt.Text = "Genera " & Global.Microsoft.VisualBasic.ChrW(13) & "Fattura"
        Me.btnGeneraFatt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGeneraFatt.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(41, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 13)
        Me.Label5.TabIndex = 737
        Me.Label5.Text = " Totale Imponibile"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotImponibile
        '
        Me.lblTotImponibile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotImponibile.BackColor = System.Drawing.Color.White
        Me.lblTotImponibile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotImponibile.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotImponibile.ForeColor = System.Drawing.Color.Blue
        Me.lblTotImponibile.Location = New System.Drawing.Point(40, 18)
        Me.lblTotImponibile.Name = "lblTotImponibile"
        Me.lblTotImponibile.Size = New System.Drawing.Size(100, 21)
        Me.lblTotImponibile.TabIndex = 736
        Me.lblTotImponibile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(167, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 735
        Me.Label4.Text = "Totale IVA"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotaleFatt
        '
        Me.lblTotaleFatt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotaleFatt.BackColor = System.Drawing.Color.White
        Me.lblTotaleFatt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotaleFatt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotaleFatt.ForeColor = System.Drawing.Color.Blue
        Me.lblTotaleFatt.Location = New System.Drawing.Point(255, 18)
        Me.lblTotaleFatt.Name = "lblTotaleFatt"
        Me.lblTotaleFatt.Size = New System.Drawing.Size(100, 21)
        Me.lblTotaleFatt.TabIndex = 732
        Me.lblTotaleFatt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotIVA
        '
        Me.lblTotIVA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotIVA.BackColor = System.Drawing.Color.White
        Me.lblTotIVA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotIVA.ForeColor = System.Drawing.Color.Blue
        Me.lblTotIVA.Location = New System.Drawing.Point(145, 18)
        Me.lblTotIVA.Name = "lblTotIVA"
        Me.lblTotIVA.Size = New System.Drawing.Size(100, 21)
        Me.lblTotIVA.TabIndex = 734
        Me.lblTotIVA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lnkTotIvato
        '
        Me.lnkTotIvato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkTotIvato.AutoSize = True
        Me.lnkTotIvato.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkTotIvato.ForeColor = System.Drawing.Color.White
        Me.lnkTotIvato.Location = New System.Drawing.Point(268, 3)
        Me.lnkTotIvato.Name = "lnkTotIvato"
        Me.lnkTotIvato.Size = New System.Drawing.Size(76, 13)
        Me.lnkTotIvato.TabIndex = 733
        Me.lnkTotIvato.Text = " Totale.  Ivato"
        Me.lnkTotIvato.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnChiudi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChiudi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.ForeColor = System.Drawing.Color.Black
        Me.btnChiudi.Image = My.Resources.Resources.win10_exit_32px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(1101, 3)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(110, 36)
        Me.btnChiudi.TabIndex = 5
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox2.Controls.Add(Me.btnSelNominativo)
        Me.GroupBox2.Controls.Add(Me.cmbNominativo)
        Me.GroupBox2.Controls.Add(Me.txtIDAnagrafica)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(482, 54)
        Me.GroupBox2.TabIndex = 730
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtra per Nominativo  / Rag. sociale"
        '
        'btnSelNominativo
        '
        Me.btnSelNominativo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelNominativo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelNominativo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelNominativo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelNominativo.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelNominativo.Location = New System.Drawing.Point(440, 18)
        Me.btnSelNominativo.Name = "btnSelNominativo"
        Me.btnSelNominativo.Size = New System.Drawing.Size(30, 30)
        Me.btnSelNominativo.TabIndex = 8
        Me.btnSelNominativo.TabStop = False
        Me.btnSelNominativo.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.cmbTipoDoc)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtNumDoc)
        Me.GroupBox1.Location = New System.Drawing.Point(493, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(725, 54)
        Me.GroupBox1.TabIndex = 731
        Me.GroupBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(11, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 13)
        Me.Label7.TabIndex = 716
        Me.Label7.Text = "Tipo Documento"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(250, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 547
        Me.Label8.Text = "Numero Doc."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.panDateRicerca)
        Me.GroupBox4.Controls.Add(Me.opzMeseCorrente)
        Me.GroupBox4.Controls.Add(Me.cmbAnno1)
        Me.GroupBox4.Controls.Add(Me.opzAnno)
        Me.GroupBox4.Controls.Add(Me.opzDate)
        Me.GroupBox4.Controls.Add(Me.opzAdOggi)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(5, 65)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1213, 62)
        Me.GroupBox4.TabIndex = 732
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Ricerca per Periodo"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Numerazione"
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "N°Doc"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "DataDocumento"
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Doc."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "RagSociale_Nominativo"
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "Rag. Sociale"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "NumeroIDFattura"
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Num.IDDocumento"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "DataFattura"
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Data Fattura"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "AnnoDocumento"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn7.HeaderText = "Anno "
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "TotaleImponibile"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn8.HeaderText = "Tot.Imponibile"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "TotaleIVA"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tot.IVA"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "TotaleIvato"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn10.HeaderText = "Tot.Ivato"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "IDAnagrafica"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn11.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "IDRiga"
        Me.DataGridViewTextBoxColumn12.Frozen = True
        Me.DataGridViewTextBoxColumn12.HeaderText = "IDRiga"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 50
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn13.Frozen = True
        Me.DataGridViewTextBoxColumn13.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 50
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "NumeroDocumento"
        Me.DataGridViewTextBoxColumn14.Frozen = True
        Me.DataGridViewTextBoxColumn14.HeaderText = "NumeroDocumento"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 50
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "CodiceArticolo"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Cod.Articolo"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 140
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "UnitàMisura"
        Me.DataGridViewTextBoxColumn17.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 50
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "AliquotaIVA"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Aliq.IVA"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 60
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Quantità"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn19.HeaderText = "Qtà"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 50
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "QtaConsegnata"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn20.HeaderText = "Qtà Consegnata"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 110
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "QtaDaConsegnare"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = "0"
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn21.HeaderText = "Qtà Da Consegnare"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 110
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Listino"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = "0"
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn22.HeaderText = "Listino"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 110
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "PrezzoUnitario"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = "0"
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn23.HeaderText = "Prz. Unit."
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Sconto1"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn24.HeaderText = "Sconto"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Width = 70
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "ImpostaRiga"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn25.HeaderText = "ImpostaRiga"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 70
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "TotaleRiga"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn26.HeaderText = "TotaleRiga"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "IDarticolo"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn27.HeaderText = "IDarticolo"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "IDarticolo"
        Me.DataGridViewTextBoxColumn28.HeaderText = "IDarticolo"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'IDRiga
        '
        Me.IDRiga.DataPropertyName = "IDRiga"
        Me.IDRiga.Frozen = True
        Me.IDRiga.HeaderText = "IDRiga"
        Me.IDRiga.MinimumWidth = 50
        Me.IDRiga.Name = "IDRiga"
        Me.IDRiga.ReadOnly = True
        Me.IDRiga.Visible = False
        Me.IDRiga.Width = 50
        '
        'IDDocumento_Dett
        '
        Me.IDDocumento_Dett.DataPropertyName = "IDDocumento"
        Me.IDDocumento_Dett.Frozen = True
        Me.IDDocumento_Dett.HeaderText = "IDDocumento"
        Me.IDDocumento_Dett.Name = "IDDocumento_Dett"
        Me.IDDocumento_Dett.ReadOnly = True
        Me.IDDocumento_Dett.Visible = False
        Me.IDDocumento_Dett.Width = 50
        '
        'NumeroDocumento
        '
        Me.NumeroDocumento.DataPropertyName = "NumeroDocumento"
        Me.NumeroDocumento.HeaderText = "NumeroDocumento"
        Me.NumeroDocumento.Name = "NumeroDocumento"
        Me.NumeroDocumento.ReadOnly = True
        Me.NumeroDocumento.Visible = False
        '
        'CodiceArticolo
        '
        Me.CodiceArticolo.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticolo.HeaderText = "Cod.Articolo"
        Me.CodiceArticolo.Name = "CodiceArticolo"
        Me.CodiceArticolo.ReadOnly = True
        Me.CodiceArticolo.Width = 80
        '
        'Descrizione
        '
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        Me.Descrizione.Width = 140
        '
        'UnitàMisura
        '
        Me.UnitàMisura.DataPropertyName = "UnitàMisura"
        Me.UnitàMisura.HeaderText = "UM"
        Me.UnitàMisura.Name = "UnitàMisura"
        Me.UnitàMisura.ReadOnly = True
        Me.UnitàMisura.Width = 50
        '
        'AliquotaIVA
        '
        Me.AliquotaIVA.DataPropertyName = "AliquotaIVA"
        Me.AliquotaIVA.HeaderText = "Aliq.IVA"
        Me.AliquotaIVA.Name = "AliquotaIVA"
        Me.AliquotaIVA.ReadOnly = True
        Me.AliquotaIVA.Width = 60
        '
        'Quantità
        '
        Me.Quantità.DataPropertyName = "Quantità"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Quantità.DefaultCellStyle = DataGridViewCellStyle17
        Me.Quantità.HeaderText = "Qtà"
        Me.Quantità.Name = "Quantità"
        Me.Quantità.ReadOnly = True
        Me.Quantità.Width = 50
        '
        'QtaConsegnata
        '
        Me.QtaConsegnata.DataPropertyName = "QtaConsegnata"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = "0"
        Me.QtaConsegnata.DefaultCellStyle = DataGridViewCellStyle18
        Me.QtaConsegnata.HeaderText = "Qtà Consegnata"
        Me.QtaConsegnata.Name = "QtaConsegnata"
        Me.QtaConsegnata.ReadOnly = True
        Me.QtaConsegnata.Width = 110
        '
        'QtaDaConsegnare
        '
        Me.QtaDaConsegnare.DataPropertyName = "QtaDaConsegnare"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = "0"
        Me.QtaDaConsegnare.DefaultCellStyle = DataGridViewCellStyle19
        Me.QtaDaConsegnare.HeaderText = "Qtà Da Consegnare"
        Me.QtaDaConsegnare.Name = "QtaDaConsegnare"
        Me.QtaDaConsegnare.ReadOnly = True
        Me.QtaDaConsegnare.Width = 110
        '
        'Listino
        '
        Me.Listino.DataPropertyName = "Listino"
        Me.Listino.HeaderText = "Listino"
        Me.Listino.Name = "Listino"
        Me.Listino.ReadOnly = True
        Me.Listino.Visible = False
        '
        'PrezzoUnitario
        '
        Me.PrezzoUnitario.DataPropertyName = "PrezzoUnitario"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = "0"
        Me.PrezzoUnitario.DefaultCellStyle = DataGridViewCellStyle20
        Me.PrezzoUnitario.HeaderText = "Prz. Unit."
        Me.PrezzoUnitario.Name = "PrezzoUnitario"
        Me.PrezzoUnitario.ReadOnly = True
        Me.PrezzoUnitario.Width = 80
        '
        'Sconto1
        '
        Me.Sconto1.DataPropertyName = "Sconto1"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Sconto1.DefaultCellStyle = DataGridViewCellStyle21
        Me.Sconto1.HeaderText = "Sconto"
        Me.Sconto1.Name = "Sconto1"
        Me.Sconto1.ReadOnly = True
        Me.Sconto1.Width = 70
        '
        'ImpostaRiga
        '
        Me.ImpostaRiga.DataPropertyName = "ImpostaRiga"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ImpostaRiga.DefaultCellStyle = DataGridViewCellStyle22
        Me.ImpostaRiga.HeaderText = "ImpostaRiga"
        Me.ImpostaRiga.Name = "ImpostaRiga"
        Me.ImpostaRiga.ReadOnly = True
        Me.ImpostaRiga.Visible = False
        '
        'TotaleRiga
        '
        Me.TotaleRiga.DataPropertyName = "TotaleRiga"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TotaleRiga.DefaultCellStyle = DataGridViewCellStyle23
        Me.TotaleRiga.HeaderText = "TotaleRiga"
        Me.TotaleRiga.Name = "TotaleRiga"
        Me.TotaleRiga.ReadOnly = True
        Me.TotaleRiga.Visible = False
        '
        'IDarticolo
        '
        Me.IDarticolo.DataPropertyName = "IDarticolo"
        Me.IDarticolo.HeaderText = "IDarticolo"
        Me.IDarticolo.Name = "IDarticolo"
        Me.IDarticolo.ReadOnly = True
        Me.IDarticolo.Visible = False
        '
        'IDDocumento
        '
        Me.IDDocumento.DataPropertyName = "IDDocumento"
        Me.IDDocumento.Frozen = True
        Me.IDDocumento.HeaderText = "IDDocumento"
        Me.IDDocumento.Name = "IDDocumento"
        Me.IDDocumento.ReadOnly = True
        Me.IDDocumento.Visible = False
        '
        'ScegliDoc
        '
        Me.ScegliDoc.Frozen = True
        Me.ScegliDoc.HeaderText = ""
        Me.ScegliDoc.Name = "ScegliDoc"
        Me.ScegliDoc.ReadOnly = True
        Me.ScegliDoc.Width = 40
        '
        'Numerazione
        '
        Me.Numerazione.DataPropertyName = "Numerazione"
        Me.Numerazione.Frozen = True
        Me.Numerazione.HeaderText = "N°Doc"
        Me.Numerazione.Name = "Numerazione"
        Me.Numerazione.ReadOnly = True
        Me.Numerazione.Width = 60
        '
        'DataDocumento
        '
        Me.DataDocumento.DataPropertyName = "DataDocumento"
        Me.DataDocumento.Frozen = True
        Me.DataDocumento.HeaderText = "Data Doc."
        Me.DataDocumento.Name = "DataDocumento"
        Me.DataDocumento.ReadOnly = True
        Me.DataDocumento.Width = 80
        '
        'col_RagSociale_Nominativo
        '
        Me.col_RagSociale_Nominativo.DataPropertyName = "RagSociale_Nominativo"
        Me.col_RagSociale_Nominativo.Frozen = True
        Me.col_RagSociale_Nominativo.HeaderText = "Rag. Sociale"
        Me.col_RagSociale_Nominativo.Name = "col_RagSociale_Nominativo"
        Me.col_RagSociale_Nominativo.ReadOnly = True
        '
        'col_Denominazione_D2
        '
        Me.col_Denominazione_D2.DataPropertyName = "Denominazione_D2"
        Me.col_Denominazione_D2.Frozen = True
        Me.col_Denominazione_D2.HeaderText = "Destinazione merce"
        Me.col_Denominazione_D2.Name = "col_Denominazione_D2"
        Me.col_Denominazione_D2.ReadOnly = True
        '
        'EmessaFattura
        '
        Me.EmessaFattura.DataPropertyName = "EmessaFattura"
        Me.EmessaFattura.Frozen = True
        Me.EmessaFattura.HeaderText = "Emessa Fattura"
        Me.EmessaFattura.Name = "EmessaFattura"
        Me.EmessaFattura.ReadOnly = True
        Me.EmessaFattura.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.EmessaFattura.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.EmessaFattura.Width = 60
        '
        'NumeroIDFattura
        '
        Me.NumeroIDFattura.DataPropertyName = "NumeroIDFattura"
        Me.NumeroIDFattura.Frozen = True
        Me.NumeroIDFattura.HeaderText = "Num.IDDocumento"
        Me.NumeroIDFattura.Name = "NumeroIDFattura"
        Me.NumeroIDFattura.ReadOnly = True
        Me.NumeroIDFattura.Visible = False
        '
        'DataFattura
        '
        Me.DataFattura.DataPropertyName = "DataFattura"
        Me.DataFattura.HeaderText = "Data Fattura"
        Me.DataFattura.Name = "DataFattura"
        Me.DataFattura.ReadOnly = True
        '
        'AnnoDocumento
        '
        Me.AnnoDocumento.DataPropertyName = "AnnoDocumento"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.AnnoDocumento.DefaultCellStyle = DataGridViewCellStyle24
        Me.AnnoDocumento.HeaderText = "Anno "
        Me.AnnoDocumento.Name = "AnnoDocumento"
        Me.AnnoDocumento.ReadOnly = True
        '
        'TotaleImponibile
        '
        Me.TotaleImponibile.DataPropertyName = "TotaleImponibile"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = "0"
        Me.TotaleImponibile.DefaultCellStyle = DataGridViewCellStyle25
        Me.TotaleImponibile.HeaderText = "Tot.Imponibile"
        Me.TotaleImponibile.Name = "TotaleImponibile"
        Me.TotaleImponibile.ReadOnly = True
        Me.TotaleImponibile.Width = 80
        '
        'TotaleIVA
        '
        Me.TotaleIVA.DataPropertyName = "TotaleIVA"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N2"
        DataGridViewCellStyle26.NullValue = "0"
        Me.TotaleIVA.DefaultCellStyle = DataGridViewCellStyle26
        Me.TotaleIVA.HeaderText = "Tot.IVA"
        Me.TotaleIVA.Name = "TotaleIVA"
        Me.TotaleIVA.ReadOnly = True
        Me.TotaleIVA.Width = 80
        '
        'TotaleIvato
        '
        Me.TotaleIvato.DataPropertyName = "TotaleIvato"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "N2"
        DataGridViewCellStyle27.NullValue = "0"
        Me.TotaleIvato.DefaultCellStyle = DataGridViewCellStyle27
        Me.TotaleIvato.HeaderText = "Tot.Ivato"
        Me.TotaleIvato.Name = "TotaleIvato"
        Me.TotaleIvato.ReadOnly = True
        Me.TotaleIvato.Width = 80
        '
        'col_IDAnagrafica
        '
        Me.col_IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.col_IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.col_IDAnagrafica.Name = "col_IDAnagrafica"
        Me.col_IDAnagrafica.ReadOnly = True
        Me.col_IDAnagrafica.Visible = False
        '
        'FrmGeneraFattura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1227, 621)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmGeneraFattura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Elenco Documenti da Includere"
        Me.panDateRicerca.ResumeLayout(False)
        Me.panDateRicerca.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgDettegli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtNumDoc As TextBox
    Friend WithEvents cmbNominativo As ComboBox
    Friend WithEvents txtIDAnagrafica As TextBox
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents panDateRicerca As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lnkOggi1 As LinkLabel
    Friend WithEvents dteDataFine As DateTimePicker
    Friend WithEvents dteDataInizio As DateTimePicker
    Friend WithEvents opzAnno As RadioButton
    Friend WithEvents cmbAnno1 As ComboBox
    Friend WithEvents opzAdOggi As RadioButton
    Friend WithEvents opzDate As RadioButton
    Friend WithEvents Button1 As Button
    Friend WithEvents dgDoc As DataGridView
    Friend WithEvents dgDettegli As DataGridView
    Friend WithEvents opzMeseCorrente As RadioButton
    Friend WithEvents cmbTipoDoc As ComboBox
    Friend WithEvents opzFiltraOrdiniNonEvasi As CheckBox
    Friend WithEvents opzVisDocGenerati As CheckBox
    Friend WithEvents chkSelDettagli As CheckBox
    Friend WithEvents IDRiga As DataGridViewTextBoxColumn
    Friend WithEvents IDDocumento_Dett As DataGridViewTextBoxColumn
    Friend WithEvents Scegli As DataGridViewCheckBoxColumn
    Friend WithEvents NumeroDocumento As DataGridViewTextBoxColumn
    Friend WithEvents CodiceArticolo As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As DataGridViewTextBoxColumn
    Friend WithEvents UnitàMisura As DataGridViewTextBoxColumn
    Friend WithEvents AliquotaIVA As DataGridViewTextBoxColumn
    Friend WithEvents Quantità As DataGridViewTextBoxColumn
    Friend WithEvents QtaConsegnata As DataGridViewTextBoxColumn
    Friend WithEvents QtaDaConsegnare As DataGridViewTextBoxColumn
    Friend WithEvents Listino As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoUnitario As DataGridViewTextBoxColumn
    Friend WithEvents Sconto1 As DataGridViewTextBoxColumn
    Friend WithEvents ImpostaRiga As DataGridViewTextBoxColumn
    Friend WithEvents TotaleRiga As DataGridViewTextBoxColumn
    Friend WithEvents IDarticolo As DataGridViewTextBoxColumn
    Friend WithEvents Panel5 As Panel
    Friend WithEvents btnChiudi As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents lblTotImponibile As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblTotaleFatt As Label
    Friend WithEvents lblTotIVA As Label
    Friend WithEvents lnkTotIvato As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents btnSelNominativo As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents lblDDTNonInclusi As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents btnGeneraFatt As Button
    Friend WithEvents btnGenFattAcc As Button
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As DataGridViewTextBoxColumn
    Friend WithEvents IDDocumento As DataGridViewTextBoxColumn
    Friend WithEvents ScegliDoc As DataGridViewCheckBoxColumn
    Friend WithEvents Numerazione As DataGridViewTextBoxColumn
    Friend WithEvents DataDocumento As DataGridViewTextBoxColumn
    Friend WithEvents col_RagSociale_Nominativo As DataGridViewTextBoxColumn
    Friend WithEvents col_Denominazione_D2 As DataGridViewTextBoxColumn
    Friend WithEvents EmessaFattura As DataGridViewCheckBoxColumn
    Friend WithEvents NumeroIDFattura As DataGridViewTextBoxColumn
    Friend WithEvents DataFattura As DataGridViewTextBoxColumn
    Friend WithEvents AnnoDocumento As DataGridViewTextBoxColumn
    Friend WithEvents TotaleImponibile As DataGridViewTextBoxColumn
    Friend WithEvents TotaleIVA As DataGridViewTextBoxColumn
    Friend WithEvents TotaleIvato As DataGridViewTextBoxColumn
    Friend WithEvents col_IDAnagrafica As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As DataGridViewTextBoxColumn
End Class
