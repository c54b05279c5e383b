<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTotaliPerCentriCosto
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTotaliPerCentriCosto))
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
        Me.PanCentroDiCosto = New System.Windows.Forms.Panel()
        Me.lnkcancellaCentriCosto = New System.Windows.Forms.LinkLabel()
        Me.mnu_CentrodiCosto = New System.Windows.Forms.LinkLabel()
        Me.btnCentriDiCosto = New System.Windows.Forms.Button()
        Me.cmbCentriDiCosto = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.mnu_TipoConto = New System.Windows.Forms.LinkLabel()
        Me.txtIDConto = New System.Windows.Forms.TextBox()
        Me.lblErr = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.btnApriDlgConti = New System.Windows.Forms.Button()
        Me.btnApriElenco = New System.Windows.Forms.Button()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtConto = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lnkDelFiltroTipoConto = New System.Windows.Forms.LinkLabel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.panOpzFiltraDescrizione = New System.Windows.Forms.Panel()
        Me.opzUgualeDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.txtDescrizioneArticolo = New System.Windows.Forms.TextBox()
        Me.lblDescrizione = New System.Windows.Forms.Label()
        Me.PanelTotali = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTotImponibile = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTotIVA = New System.Windows.Forms.Label()
        Me.etic_lblTotIvato = New System.Windows.Forms.Label()
        Me.lblTotIvato = New System.Windows.Forms.Label()
        Me.pan_ClienteFornitore = New System.Windows.Forms.Panel()
        Me.lnkDelFiltroNominativi = New System.Windows.Forms.LinkLabel()
        Me.btnApriNominativi = New System.Windows.Forms.Button()
        Me.mnu_ClienteFornitore = New System.Windows.Forms.LinkLabel()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtIDAnagr = New System.Windows.Forms.TextBox()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.panelPulsanti = New System.Windows.Forms.Panel()
        Me.btnVisualizzaDoc = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.btStampa = New System.Windows.Forms.Button()
        Me.FlowPanelFiltri = New System.Windows.Forms.FlowLayoutPanel()
        Me.padTipoDoc = New System.Windows.Forms.Panel()
        Me.opzRegDocFornitore = New System.Windows.Forms.RadioButton()
        Me.opzDocEmessi = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgDettagliDoc = New System.Windows.Forms.DataGridView()
        Me.IDRiga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Centrodicosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Nominativio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCentroDicosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleImponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleImposta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Conto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colApriDoc = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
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
        Me.panPeriodo.SuspendLayout()
        Me.panDateRicerca.SuspendLayout()
        Me.PanCentroDiCosto.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.panOpzFiltraDescrizione.SuspendLayout()
        Me.PanelTotali.SuspendLayout()
        Me.pan_ClienteFornitore.SuspendLayout()
        Me.panelPulsanti.SuspendLayout()
        Me.FlowPanelFiltri.SuspendLayout()
        Me.padTipoDoc.SuspendLayout()
        CType(Me.dgDettagliDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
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
        Me.panPeriodo.Location = New System.Drawing.Point(3, 61)
        Me.panPeriodo.Name = "panPeriodo"
        Me.panPeriodo.Size = New System.Drawing.Size(278, 90)
        Me.panPeriodo.TabIndex = 3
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
        Me.opzDate.Size = New System.Drawing.Size(100, 17)
        Me.opzDate.TabIndex = 505
        Me.opzDate.Text = "Cerca per Date"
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
        Me.Label22.Location = New System.Drawing.Point(110, -1)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 15)
        Me.Label22.TabIndex = 743
        Me.Label22.Text = "Periodo"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Size = New System.Drawing.Size(276, 88)
        Me.ShapeContainer1.TabIndex = 744
        Me.ShapeContainer1.TabStop = False
        '
        'PanCentroDiCosto
        '
        Me.PanCentroDiCosto.BackColor = System.Drawing.SystemColors.Control
        Me.PanCentroDiCosto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanCentroDiCosto.Controls.Add(Me.lnkcancellaCentriCosto)
        Me.PanCentroDiCosto.Controls.Add(Me.mnu_CentrodiCosto)
        Me.PanCentroDiCosto.Controls.Add(Me.btnCentriDiCosto)
        Me.PanCentroDiCosto.Controls.Add(Me.cmbCentriDiCosto)
        Me.PanCentroDiCosto.Location = New System.Drawing.Point(3, 157)
        Me.PanCentroDiCosto.Name = "PanCentroDiCosto"
        Me.PanCentroDiCosto.Size = New System.Drawing.Size(278, 64)
        Me.PanCentroDiCosto.TabIndex = 756
        '
        'lnkcancellaCentriCosto
        '
        Me.lnkcancellaCentriCosto.AutoSize = True
        Me.lnkcancellaCentriCosto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkcancellaCentriCosto.LinkColor = System.Drawing.Color.Blue
        Me.lnkcancellaCentriCosto.Location = New System.Drawing.Point(155, 16)
        Me.lnkcancellaCentriCosto.Name = "lnkcancellaCentriCosto"
        Me.lnkcancellaCentriCosto.Size = New System.Drawing.Size(80, 13)
        Me.lnkcancellaCentriCosto.TabIndex = 611
        Me.lnkcancellaCentriCosto.TabStop = True
        Me.lnkcancellaCentriCosto.Text = "Cancella Filtro"
        '
        'mnu_CentrodiCosto
        '
        Me.mnu_CentrodiCosto.AutoSize = True
        Me.mnu_CentrodiCosto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_CentrodiCosto.LinkColor = System.Drawing.Color.Blue
        Me.mnu_CentrodiCosto.Location = New System.Drawing.Point(0, 0)
        Me.mnu_CentrodiCosto.Name = "mnu_CentrodiCosto"
        Me.mnu_CentrodiCosto.Size = New System.Drawing.Size(82, 13)
        Me.mnu_CentrodiCosto.TabIndex = 750
        Me.mnu_CentrodiCosto.TabStop = True
        Me.mnu_CentrodiCosto.Text = "Centri di costo"
        '
        'btnCentriDiCosto
        '
        Me.btnCentriDiCosto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCentriDiCosto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCentriDiCosto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCentriDiCosto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCentriDiCosto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnCentriDiCosto.Image = CType(resources.GetObject("btnCentriDiCosto.Image"), System.Drawing.Image)
        Me.btnCentriDiCosto.Location = New System.Drawing.Point(241, 26)
        Me.btnCentriDiCosto.Name = "btnCentriDiCosto"
        Me.btnCentriDiCosto.Size = New System.Drawing.Size(30, 30)
        Me.btnCentriDiCosto.TabIndex = 610
        Me.btnCentriDiCosto.TabStop = False
        Me.btnCentriDiCosto.UseVisualStyleBackColor = False
        '
        'cmbCentriDiCosto
        '
        Me.cmbCentriDiCosto.BackColor = System.Drawing.Color.Lavender
        Me.cmbCentriDiCosto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCentriDiCosto.DisplayMember = "Magazzino"
        Me.cmbCentriDiCosto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCentriDiCosto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCentriDiCosto.FormattingEnabled = True
        Me.cmbCentriDiCosto.Location = New System.Drawing.Point(3, 32)
        Me.cmbCentriDiCosto.Name = "cmbCentriDiCosto"
        Me.cmbCentriDiCosto.Size = New System.Drawing.Size(234, 21)
        Me.cmbCentriDiCosto.TabIndex = 608
        Me.cmbCentriDiCosto.ValueMember = "IDMagazzino"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.mnu_TipoConto)
        Me.Panel1.Controls.Add(Me.txtIDConto)
        Me.Panel1.Controls.Add(Me.lblErr)
        Me.Panel1.Controls.Add(Me.Label101)
        Me.Panel1.Controls.Add(Me.btnApriDlgConti)
        Me.Panel1.Controls.Add(Me.btnApriElenco)
        Me.Panel1.Controls.Add(Me.txtDescrizione)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.txtConto)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.lnkDelFiltroTipoConto)
        Me.Panel1.Location = New System.Drawing.Point(3, 297)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(278, 150)
        Me.Panel1.TabIndex = 758
        '
        'mnu_TipoConto
        '
        Me.mnu_TipoConto.AutoSize = True
        Me.mnu_TipoConto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_TipoConto.LinkColor = System.Drawing.Color.Blue
        Me.mnu_TipoConto.Location = New System.Drawing.Point(0, 0)
        Me.mnu_TipoConto.Name = "mnu_TipoConto"
        Me.mnu_TipoConto.Size = New System.Drawing.Size(65, 13)
        Me.mnu_TipoConto.TabIndex = 752
        Me.mnu_TipoConto.TabStop = True
        Me.mnu_TipoConto.Text = "Tipo Conto"
        '
        'txtIDConto
        '
        Me.txtIDConto.Location = New System.Drawing.Point(237, 39)
        Me.txtIDConto.Name = "txtIDConto"
        Me.txtIDConto.Size = New System.Drawing.Size(35, 22)
        Me.txtIDConto.TabIndex = 920
        Me.txtIDConto.Visible = False
        '
        'lblErr
        '
        Me.lblErr.AutoSize = True
        Me.lblErr.BackColor = System.Drawing.Color.Transparent
        Me.lblErr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblErr.Location = New System.Drawing.Point(9, 130)
        Me.lblErr.Name = "lblErr"
        Me.lblErr.Size = New System.Drawing.Size(98, 13)
        Me.lblErr.TabIndex = 919
        Me.lblErr.Text = "Conto inesistente"
        Me.lblErr.Visible = False
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.White
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(3, 61)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(110, 15)
        Me.Label101.TabIndex = 918
        Me.Label101.Text = "'Invio' per ricerca"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnApriDlgConti
        '
        Me.btnApriDlgConti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgConti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgConti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgConti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgConti.Location = New System.Drawing.Point(218, 105)
        Me.btnApriDlgConti.Name = "btnApriDlgConti"
        Me.btnApriDlgConti.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgConti.TabIndex = 917
        Me.btnApriDlgConti.Text = "v"
        Me.btnApriDlgConti.UseVisualStyleBackColor = True
        '
        'btnApriElenco
        '
        Me.btnApriElenco.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriElenco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriElenco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriElenco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriElenco.Image = My.Resources.Resources.w10_search_25px
        Me.btnApriElenco.Location = New System.Drawing.Point(241, 101)
        Me.btnApriElenco.Name = "btnApriElenco"
        Me.btnApriElenco.Size = New System.Drawing.Size(32, 30)
        Me.btnApriElenco.TabIndex = 916
        Me.btnApriElenco.TabStop = False
        Me.btnApriElenco.UseVisualStyleBackColor = False
        '
        'txtDescrizione
        '
        Me.txtDescrizione.BackColor = System.Drawing.Color.White
        Me.txtDescrizione.Location = New System.Drawing.Point(3, 105)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.ReadOnly = True
        Me.txtDescrizione.Size = New System.Drawing.Size(234, 22)
        Me.txtDescrizione.TabIndex = 915
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 88)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(66, 13)
        Me.Label24.TabIndex = 914
        Me.Label24.Text = "Descrizione"
        '
        'txtConto
        '
        Me.txtConto.Location = New System.Drawing.Point(3, 39)
        Me.txtConto.Name = "txtConto"
        Me.txtConto.Size = New System.Drawing.Size(234, 22)
        Me.txtConto.TabIndex = 913
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(4, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(77, 13)
        Me.Label25.TabIndex = 912
        Me.Label25.Text = "Codice Conto"
        '
        'lnkDelFiltroTipoConto
        '
        Me.lnkDelFiltroTipoConto.AutoSize = True
        Me.lnkDelFiltroTipoConto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelFiltroTipoConto.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelFiltroTipoConto.Location = New System.Drawing.Point(140, 88)
        Me.lnkDelFiltroTipoConto.Name = "lnkDelFiltroTipoConto"
        Me.lnkDelFiltroTipoConto.Size = New System.Drawing.Size(77, 13)
        Me.lnkDelFiltroTipoConto.TabIndex = 751
        Me.lnkDelFiltroTipoConto.TabStop = True
        Me.lnkDelFiltroTipoConto.Text = "Annulla Filtro"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.Control
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.panOpzFiltraDescrizione)
        Me.Panel7.Controls.Add(Me.txtDescrizioneArticolo)
        Me.Panel7.Controls.Add(Me.lblDescrizione)
        Me.Panel7.Location = New System.Drawing.Point(3, 453)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(278, 146)
        Me.Panel7.TabIndex = 759
        '
        'panOpzFiltraDescrizione
        '
        Me.panOpzFiltraDescrizione.Controls.Add(Me.opzUgualeDescr)
        Me.panOpzFiltraDescrizione.Controls.Add(Me.opzCheContieneDescr)
        Me.panOpzFiltraDescrizione.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.panOpzFiltraDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.panOpzFiltraDescrizione.Location = New System.Drawing.Point(4, 52)
        Me.panOpzFiltraDescrizione.Name = "panOpzFiltraDescrizione"
        Me.panOpzFiltraDescrizione.Size = New System.Drawing.Size(264, 24)
        Me.panOpzFiltraDescrizione.TabIndex = 729
        '
        'opzUgualeDescr
        '
        Me.opzUgualeDescr.AutoSize = True
        Me.opzUgualeDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUgualeDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzUgualeDescr.Location = New System.Drawing.Point(191, 4)
        Me.opzUgualeDescr.Name = "opzUgualeDescr"
        Me.opzUgualeDescr.Size = New System.Drawing.Size(70, 17)
        Me.opzUgualeDescr.TabIndex = 726
        Me.opzUgualeDescr.Text = "uguale a"
        Me.opzUgualeDescr.UseVisualStyleBackColor = True
        '
        'opzCheContieneDescr
        '
        Me.opzCheContieneDescr.AutoSize = True
        Me.opzCheContieneDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheContieneDescr.Location = New System.Drawing.Point(98, 4)
        Me.opzCheContieneDescr.Name = "opzCheContieneDescr"
        Me.opzCheContieneDescr.Size = New System.Drawing.Size(91, 17)
        Me.opzCheContieneDescr.TabIndex = 725
        Me.opzCheContieneDescr.Text = "che contiene"
        Me.opzCheContieneDescr.UseVisualStyleBackColor = True
        '
        'opzCheiniziaPerDescr
        '
        Me.opzCheiniziaPerDescr.AutoSize = True
        Me.opzCheiniziaPerDescr.Checked = True
        Me.opzCheiniziaPerDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPerDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheiniziaPerDescr.Location = New System.Drawing.Point(3, 4)
        Me.opzCheiniziaPerDescr.Name = "opzCheiniziaPerDescr"
        Me.opzCheiniziaPerDescr.Size = New System.Drawing.Size(93, 17)
        Me.opzCheiniziaPerDescr.TabIndex = 724
        Me.opzCheiniziaPerDescr.TabStop = True
        Me.opzCheiniziaPerDescr.Text = "che inizia per"
        Me.opzCheiniziaPerDescr.UseVisualStyleBackColor = True
        '
        'txtDescrizioneArticolo
        '
        Me.txtDescrizioneArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizioneArticolo.Location = New System.Drawing.Point(4, 30)
        Me.txtDescrizioneArticolo.Name = "txtDescrizioneArticolo"
        Me.txtDescrizioneArticolo.Size = New System.Drawing.Size(264, 22)
        Me.txtDescrizioneArticolo.TabIndex = 3
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblDescrizione.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDescrizione.Location = New System.Drawing.Point(4, 13)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(109, 13)
        Me.lblDescrizione.TabIndex = 86
        Me.lblDescrizione.Text = "Descrizione Articolo"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PanelTotali
        '
        Me.PanelTotali.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTotali.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelTotali.Controls.Add(Me.Label1)
        Me.PanelTotali.Controls.Add(Me.lblTotImponibile)
        Me.PanelTotali.Controls.Add(Me.Label3)
        Me.PanelTotali.Controls.Add(Me.lblTotIVA)
        Me.PanelTotali.Controls.Add(Me.etic_lblTotIvato)
        Me.PanelTotali.Controls.Add(Me.lblTotIvato)
        Me.PanelTotali.Location = New System.Drawing.Point(307, 559)
        Me.PanelTotali.Name = "PanelTotali"
        Me.PanelTotali.Size = New System.Drawing.Size(774, 50)
        Me.PanelTotali.TabIndex = 760
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(435, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 508
        Me.Label1.Text = " Totale Imponibile"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotImponibile
        '
        Me.lblTotImponibile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotImponibile.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotImponibile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotImponibile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTotImponibile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotImponibile.ForeColor = System.Drawing.Color.Blue
        Me.lblTotImponibile.Location = New System.Drawing.Point(430, 23)
        Me.lblTotImponibile.Name = "lblTotImponibile"
        Me.lblTotImponibile.Size = New System.Drawing.Size(108, 21)
        Me.lblTotImponibile.TabIndex = 507
        Me.lblTotImponibile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(570, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 506
        Me.Label3.Text = "Totale IVA"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotIVA
        '
        Me.lblTotIVA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotIVA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotIVA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTotIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotIVA.ForeColor = System.Drawing.Color.Blue
        Me.lblTotIVA.Location = New System.Drawing.Point(544, 23)
        Me.lblTotIVA.Name = "lblTotIVA"
        Me.lblTotIVA.Size = New System.Drawing.Size(108, 21)
        Me.lblTotIVA.TabIndex = 505
        Me.lblTotIVA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'etic_lblTotIvato
        '
        Me.etic_lblTotIvato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.etic_lblTotIvato.AutoSize = True
        Me.etic_lblTotIvato.Location = New System.Drawing.Point(675, 7)
        Me.etic_lblTotIvato.Name = "etic_lblTotIvato"
        Me.etic_lblTotIvato.Size = New System.Drawing.Size(74, 13)
        Me.etic_lblTotIvato.TabIndex = 504
        Me.etic_lblTotIvato.Text = " Totale.  Ivato"
        Me.etic_lblTotIvato.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotIvato
        '
        Me.lblTotIvato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotIvato.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotIvato.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotIvato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTotIvato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotIvato.ForeColor = System.Drawing.Color.Blue
        Me.lblTotIvato.Location = New System.Drawing.Point(658, 23)
        Me.lblTotIvato.Name = "lblTotIvato"
        Me.lblTotIvato.Size = New System.Drawing.Size(108, 21)
        Me.lblTotIvato.TabIndex = 503
        Me.lblTotIvato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pan_ClienteFornitore
        '
        Me.pan_ClienteFornitore.BackColor = System.Drawing.SystemColors.Control
        Me.pan_ClienteFornitore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_ClienteFornitore.Controls.Add(Me.lnkDelFiltroNominativi)
        Me.pan_ClienteFornitore.Controls.Add(Me.btnApriNominativi)
        Me.pan_ClienteFornitore.Controls.Add(Me.mnu_ClienteFornitore)
        Me.pan_ClienteFornitore.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.pan_ClienteFornitore.Controls.Add(Me.txtIDAnagr)
        Me.pan_ClienteFornitore.Controls.Add(Me.txtCercaXNominativo)
        Me.pan_ClienteFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pan_ClienteFornitore.Location = New System.Drawing.Point(3, 227)
        Me.pan_ClienteFornitore.Name = "pan_ClienteFornitore"
        Me.pan_ClienteFornitore.Size = New System.Drawing.Size(278, 64)
        Me.pan_ClienteFornitore.TabIndex = 761
        '
        'lnkDelFiltroNominativi
        '
        Me.lnkDelFiltroNominativi.AutoSize = True
        Me.lnkDelFiltroNominativi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelFiltroNominativi.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelFiltroNominativi.Location = New System.Drawing.Point(140, 17)
        Me.lnkDelFiltroNominativi.Name = "lnkDelFiltroNominativi"
        Me.lnkDelFiltroNominativi.Size = New System.Drawing.Size(80, 13)
        Me.lnkDelFiltroNominativi.TabIndex = 753
        Me.lnkDelFiltroNominativi.TabStop = True
        Me.lnkDelFiltroNominativi.Text = "Cancella Filtro"
        '
        'btnApriNominativi
        '
        Me.btnApriNominativi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriNominativi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriNominativi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriNominativi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriNominativi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriNominativi.Image = My.Resources.Resources.w10_search_25px
        Me.btnApriNominativi.Location = New System.Drawing.Point(243, 25)
        Me.btnApriNominativi.Name = "btnApriNominativi"
        Me.btnApriNominativi.Size = New System.Drawing.Size(30, 30)
        Me.btnApriNominativi.TabIndex = 744
        Me.btnApriNominativi.UseVisualStyleBackColor = False
        '
        'mnu_ClienteFornitore
        '
        Me.mnu_ClienteFornitore.AutoSize = True
        Me.mnu_ClienteFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_ClienteFornitore.LinkColor = System.Drawing.Color.Blue
        Me.mnu_ClienteFornitore.Location = New System.Drawing.Point(0, 0)
        Me.mnu_ClienteFornitore.Name = "mnu_ClienteFornitore"
        Me.mnu_ClienteFornitore.Size = New System.Drawing.Size(69, 13)
        Me.mnu_ClienteFornitore.TabIndex = 750
        Me.mnu_ClienteFornitore.TabStop = True
        Me.mnu_ClienteFornitore.Text = "Nominativo"
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.White
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(221, 33)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 712
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        '
        'txtIDAnagr
        '
        Me.txtIDAnagr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDAnagr.Location = New System.Drawing.Point(226, 9)
        Me.txtIDAnagr.Name = "txtIDAnagr"
        Me.txtIDAnagr.Size = New System.Drawing.Size(14, 22)
        Me.txtIDAnagr.TabIndex = 564
        Me.txtIDAnagr.Visible = False
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(4, 33)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(236, 22)
        Me.txtCercaXNominativo.TabIndex = 713
        '
        'panelPulsanti
        '
        Me.panelPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panelPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelPulsanti.Controls.Add(Me.btnVisualizzaDoc)
        Me.panelPulsanti.Controls.Add(Me.btnChiudi)
        Me.panelPulsanti.Controls.Add(Me.btStampa)
        Me.panelPulsanti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelPulsanti.Location = New System.Drawing.Point(3, 615)
        Me.panelPulsanti.Name = "panelPulsanti"
        Me.panelPulsanti.Size = New System.Drawing.Size(1078, 44)
        Me.panelPulsanti.TabIndex = 762
        '
        'btnVisualizzaDoc
        '
        Me.btnVisualizzaDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVisualizzaDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVisualizzaDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisualizzaDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVisualizzaDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisualizzaDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisualizzaDoc.ForeColor = System.Drawing.Color.Black
        Me.btnVisualizzaDoc.Image = My.Resources.Resources.w10_viewallegato32
        Me.btnVisualizzaDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVisualizzaDoc.Location = New System.Drawing.Point(852, 1)
        Me.btnVisualizzaDoc.Name = "btnVisualizzaDoc"
        Me.btnVisualizzaDoc.Size = New System.Drawing.Size(110, 40)
        Me.btnVisualizzaDoc.TabIndex = 898
        Me.btnVisualizzaDoc.TabStop = False
        Me.btnVisualizzaDoc.Text = "Visualizza Documento"
        Me.btnVisualizzaDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVisualizzaDoc.UseVisualStyleBackColor = False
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
        Me.btnChiudi.Location = New System.Drawing.Point(962, 1)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(110, 40)
        Me.btnChiudi.TabIndex = 891
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'btStampa
        '
        Me.btStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btStampa.ForeColor = System.Drawing.Color.Black
        Me.btStampa.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btStampa.Location = New System.Drawing.Point(742, 1)
        Me.btStampa.Name = "btStampa"
        Me.btStampa.Size = New System.Drawing.Size(110, 40)
        Me.btStampa.TabIndex = 893
        Me.btStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btStampa.UseVisualStyleBackColor = False
        '
        'FlowPanelFiltri
        '
        Me.FlowPanelFiltri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FlowPanelFiltri.AutoScroll = True
        Me.FlowPanelFiltri.BackColor = System.Drawing.Color.GhostWhite
        Me.FlowPanelFiltri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowPanelFiltri.Controls.Add(Me.padTipoDoc)
        Me.FlowPanelFiltri.Controls.Add(Me.panPeriodo)
        Me.FlowPanelFiltri.Controls.Add(Me.PanCentroDiCosto)
        Me.FlowPanelFiltri.Controls.Add(Me.pan_ClienteFornitore)
        Me.FlowPanelFiltri.Controls.Add(Me.Panel1)
        Me.FlowPanelFiltri.Controls.Add(Me.Panel7)
        Me.FlowPanelFiltri.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowPanelFiltri.Location = New System.Drawing.Point(3, 3)
        Me.FlowPanelFiltri.Name = "FlowPanelFiltri"
        Me.FlowPanelFiltri.Size = New System.Drawing.Size(298, 606)
        Me.FlowPanelFiltri.TabIndex = 763
        Me.FlowPanelFiltri.WrapContents = False
        '
        'padTipoDoc
        '
        Me.padTipoDoc.BackColor = System.Drawing.SystemColors.Control
        Me.padTipoDoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.padTipoDoc.Controls.Add(Me.opzRegDocFornitore)
        Me.padTipoDoc.Controls.Add(Me.opzDocEmessi)
        Me.padTipoDoc.Controls.Add(Me.Label2)
        Me.padTipoDoc.Location = New System.Drawing.Point(3, 3)
        Me.padTipoDoc.Name = "padTipoDoc"
        Me.padTipoDoc.Size = New System.Drawing.Size(278, 52)
        Me.padTipoDoc.TabIndex = 762
        '
        'opzRegDocFornitore
        '
        Me.opzRegDocFornitore.AutoSize = True
        Me.opzRegDocFornitore.Checked = True
        Me.opzRegDocFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRegDocFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzRegDocFornitore.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzRegDocFornitore.Location = New System.Drawing.Point(15, 30)
        Me.opzRegDocFornitore.Name = "opzRegDocFornitore"
        Me.opzRegDocFornitore.Size = New System.Drawing.Size(125, 17)
        Me.opzRegDocFornitore.TabIndex = 746
        Me.opzRegDocFornitore.TabStop = True
        Me.opzRegDocFornitore.Text = "Reg. Doc. Fornitore"
        Me.opzRegDocFornitore.UseVisualStyleBackColor = True
        '
        'opzDocEmessi
        '
        Me.opzDocEmessi.AutoSize = True
        Me.opzDocEmessi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDocEmessi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDocEmessi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzDocEmessi.Location = New System.Drawing.Point(177, 30)
        Me.opzDocEmessi.Name = "opzDocEmessi"
        Me.opzDocEmessi.Size = New System.Drawing.Size(85, 17)
        Me.opzDocEmessi.TabIndex = 745
        Me.opzDocEmessi.Text = "Doc. Emessi"
        Me.opzDocEmessi.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(89, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 15)
        Me.Label2.TabIndex = 744
        Me.Label2.Text = "Tipo Documento"
        '
        'dgDettagliDoc
        '
        Me.dgDettagliDoc.AllowUserToAddRows = False
        Me.dgDettagliDoc.AllowUserToDeleteRows = False
        Me.dgDettagliDoc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgDettagliDoc.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDettagliDoc.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgDettagliDoc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDettagliDoc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDRiga, Me.IDDocumento, Me.IDTipoDocumento, Me.Codice, Me.Centrodicosto, Me.col_Nominativio, Me.col_DataDoc, Me.NumeroDocumento, Me.Descrizione, Me.IDCentroDicosto, Me.TotaleImponibile, Me.TotaleImposta, Me.CodConto, Me.Conto, Me.colApriDoc})
        Me.dgDettagliDoc.Location = New System.Drawing.Point(307, 30)
        Me.dgDettagliDoc.Name = "dgDettagliDoc"
        Me.dgDettagliDoc.ReadOnly = True
        Me.dgDettagliDoc.RowHeadersVisible = False
        Me.dgDettagliDoc.RowHeadersWidth = 21
        Me.dgDettagliDoc.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgDettagliDoc.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgDettagliDoc.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDettagliDoc.Size = New System.Drawing.Size(774, 523)
        Me.dgDettagliDoc.TabIndex = 764
        '
        'IDRiga
        '
        Me.IDRiga.DataPropertyName = "IDRiga"
        Me.IDRiga.HeaderText = "IDRiga"
        Me.IDRiga.Name = "IDRiga"
        Me.IDRiga.ReadOnly = True
        Me.IDRiga.Visible = False
        '
        'IDDocumento
        '
        Me.IDDocumento.DataPropertyName = "IDDocumento"
        Me.IDDocumento.HeaderText = "IDDocumento"
        Me.IDDocumento.Name = "IDDocumento"
        Me.IDDocumento.ReadOnly = True
        Me.IDDocumento.Visible = False
        '
        'IDTipoDocumento
        '
        Me.IDTipoDocumento.DataPropertyName = "IDTipoDocumento"
        Me.IDTipoDocumento.HeaderText = "IDTipoDocumento"
        Me.IDTipoDocumento.Name = "IDTipoDocumento"
        Me.IDTipoDocumento.ReadOnly = True
        Me.IDTipoDocumento.Visible = False
        '
        'Codice
        '
        Me.Codice.DataPropertyName = "Codice"
        Me.Codice.HeaderText = "Cod. Centro di costo"
        Me.Codice.Name = "Codice"
        Me.Codice.ReadOnly = True
        '
        'Centrodicosto
        '
        Me.Centrodicosto.DataPropertyName = "Centrodicosto"
        Me.Centrodicosto.HeaderText = "Centro di costo"
        Me.Centrodicosto.Name = "Centrodicosto"
        Me.Centrodicosto.ReadOnly = True
        Me.Centrodicosto.Width = 150
        '
        'col_Nominativio
        '
        Me.col_Nominativio.DataPropertyName = "RagSociale_Nominativo"
        Me.col_Nominativio.HeaderText = "Nominativo / Rag.Sociale"
        Me.col_Nominativio.Name = "col_Nominativio"
        Me.col_Nominativio.ReadOnly = True
        Me.col_Nominativio.Width = 180
        '
        'col_DataDoc
        '
        Me.col_DataDoc.DataPropertyName = "DataDocumento"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.col_DataDoc.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_DataDoc.HeaderText = "Data Doc."
        Me.col_DataDoc.Name = "col_DataDoc"
        Me.col_DataDoc.ReadOnly = True
        '
        'NumeroDocumento
        '
        Me.NumeroDocumento.DataPropertyName = "NumeroDocumento"
        Me.NumeroDocumento.HeaderText = "N. Doc."
        Me.NumeroDocumento.Name = "NumeroDocumento"
        Me.NumeroDocumento.ReadOnly = True
        '
        'Descrizione
        '
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        Me.Descrizione.Width = 200
        '
        'IDCentroDicosto
        '
        Me.IDCentroDicosto.DataPropertyName = "IDCentroDicosto"
        Me.IDCentroDicosto.HeaderText = "IDCentroDicosto"
        Me.IDCentroDicosto.Name = "IDCentroDicosto"
        Me.IDCentroDicosto.ReadOnly = True
        Me.IDCentroDicosto.Visible = False
        '
        'TotaleImponibile
        '
        Me.TotaleImponibile.DataPropertyName = "TotaleImponibile"
        DataGridViewCellStyle3.Format = "C2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.TotaleImponibile.DefaultCellStyle = DataGridViewCellStyle3
        Me.TotaleImponibile.HeaderText = "Tot. Imponibile"
        Me.TotaleImponibile.Name = "TotaleImponibile"
        Me.TotaleImponibile.ReadOnly = True
        Me.TotaleImponibile.Width = 150
        '
        'TotaleImposta
        '
        Me.TotaleImposta.DataPropertyName = "TotaleImposta"
        DataGridViewCellStyle4.Format = "C2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.TotaleImposta.DefaultCellStyle = DataGridViewCellStyle4
        Me.TotaleImposta.HeaderText = "Tot. Imposta"
        Me.TotaleImposta.Name = "TotaleImposta"
        Me.TotaleImposta.ReadOnly = True
        Me.TotaleImposta.Width = 150
        '
        'CodConto
        '
        Me.CodConto.DataPropertyName = "CodConto"
        Me.CodConto.HeaderText = "Cod.Conto"
        Me.CodConto.Name = "CodConto"
        Me.CodConto.ReadOnly = True
        '
        'Conto
        '
        Me.Conto.DataPropertyName = "Conto"
        Me.Conto.HeaderText = "Conto"
        Me.Conto.Name = "Conto"
        Me.Conto.ReadOnly = True
        '
        'colApriDoc
        '
        Me.colApriDoc.HeaderText = "Apri Documento"
        Me.colApriDoc.Name = "colApriDoc"
        Me.colApriDoc.ReadOnly = True
        Me.colApriDoc.Text = "Apri Documento"
        Me.colApriDoc.ToolTipText = "Apri Documento"
        Me.colApriDoc.UseColumnTextForLinkValue = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Location = New System.Drawing.Point(307, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(774, 25)
        Me.Panel4.TabIndex = 765
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(7, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(685, 25)
        Me.Label4.TabIndex = 485
        Me.Label4.Text = "DETTAGLIO DOCUMENTI - TOTALI PER CENTRI DI COSTO E TIPOLOGIA CONTO"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDRiga"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDRiga"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "IDTipoDocumento"
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDTipoDocumento"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "NumeroDocumento"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn4.HeaderText = "NumeroDocumento"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "CodiceArticolo"
        Me.DataGridViewTextBoxColumn5.HeaderText = "CodiceArticolo"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Descrizione"
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn6.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 180
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Categoria"
        DataGridViewCellStyle7.Format = "d"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn7.HeaderText = "Categoria"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Quantità"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Quantità"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 200
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "IDCentroDicosto"
        Me.DataGridViewTextBoxColumn9.HeaderText = "IDCentroDicosto"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 200
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "TotaleImposta"
        DataGridViewCellStyle8.Format = "C2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn10.HeaderText = "TotaleImposta"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 150
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "TotaleImponibile"
        DataGridViewCellStyle9.Format = "C2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn11.HeaderText = "TotaleImponibile"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 150
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "AnnoDocumento"
        DataGridViewCellStyle10.Format = "C2"
        DataGridViewCellStyle10.NullValue = "0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn12.HeaderText = "AnnoDocumento"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 150
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Codice"
        DataGridViewCellStyle11.Format = "C2"
        DataGridViewCellStyle11.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn13.HeaderText = "Codice"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 150
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Centrodicosto"
        DataGridViewCellStyle12.Format = "C2"
        DataGridViewCellStyle12.NullValue = "0"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn14.HeaderText = "Centrodicosto"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 150
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Centrodicosto"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Centro di costo"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 150
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Conto"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Conto"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "AnnoDocumento"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Anno"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 80
        '
        'frmTotaliPerCentriCosto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1084, 661)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.dgDettagliDoc)
        Me.Controls.Add(Me.FlowPanelFiltri)
        Me.Controls.Add(Me.panelPulsanti)
        Me.Controls.Add(Me.PanelTotali)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimizeBox = False
        Me.Name = "frmTotaliPerCentriCosto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Totali per Centri di Costo"
        Me.panPeriodo.ResumeLayout(False)
        Me.panPeriodo.PerformLayout()
        Me.panDateRicerca.ResumeLayout(False)
        Me.PanCentroDiCosto.ResumeLayout(False)
        Me.PanCentroDiCosto.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.panOpzFiltraDescrizione.ResumeLayout(False)
        Me.panOpzFiltraDescrizione.PerformLayout()
        Me.PanelTotali.ResumeLayout(False)
        Me.PanelTotali.PerformLayout()
        Me.pan_ClienteFornitore.ResumeLayout(False)
        Me.pan_ClienteFornitore.PerformLayout()
        Me.panelPulsanti.ResumeLayout(False)
        Me.FlowPanelFiltri.ResumeLayout(False)
        Me.padTipoDoc.ResumeLayout(False)
        Me.padTipoDoc.PerformLayout()
        CType(Me.dgDettagliDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panPeriodo As System.Windows.Forms.Panel
    Friend WithEvents opzGiornoCorr As System.Windows.Forms.RadioButton
    Friend WithEvents cmbAnno1 As System.Windows.Forms.ComboBox
    Friend WithEvents panDateRicerca As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dteDataFine As System.Windows.Forms.DateTimePicker
    Friend WithEvents dteDataInizio As System.Windows.Forms.DateTimePicker
    Friend WithEvents opzAdOggi As System.Windows.Forms.RadioButton
    Friend WithEvents opzDate As System.Windows.Forms.RadioButton
    Friend WithEvents opzMeseCorrente As System.Windows.Forms.RadioButton
    Friend WithEvents opzAnno As System.Windows.Forms.RadioButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents PanCentroDiCosto As System.Windows.Forms.Panel
    Friend WithEvents lnkcancellaCentriCosto As System.Windows.Forms.LinkLabel
    Friend WithEvents mnu_CentrodiCosto As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCentriDiCosto As System.Windows.Forms.Button
    Friend WithEvents cmbCentriDiCosto As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents mnu_TipoConto As System.Windows.Forms.LinkLabel
    Friend WithEvents txtIDConto As System.Windows.Forms.TextBox
    Friend WithEvents lblErr As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents btnApriDlgConti As System.Windows.Forms.Button
    Friend WithEvents btnApriElenco As System.Windows.Forms.Button
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtConto As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lnkDelFiltroTipoConto As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents panOpzFiltraDescrizione As System.Windows.Forms.Panel
    Friend WithEvents opzUgualeDescr As System.Windows.Forms.RadioButton
    Friend WithEvents opzCheContieneDescr As System.Windows.Forms.RadioButton
    Friend WithEvents opzCheiniziaPerDescr As System.Windows.Forms.RadioButton
    Friend WithEvents txtDescrizioneArticolo As System.Windows.Forms.TextBox
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents PanelTotali As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTotImponibile As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblTotIVA As System.Windows.Forms.Label
    Friend WithEvents etic_lblTotIvato As System.Windows.Forms.Label
    Friend WithEvents lblTotIvato As System.Windows.Forms.Label
    Friend WithEvents pan_ClienteFornitore As System.Windows.Forms.Panel
    Friend WithEvents lnkDelFiltroNominativi As System.Windows.Forms.LinkLabel
    Friend WithEvents btnApriNominativi As System.Windows.Forms.Button
    Friend WithEvents mnu_ClienteFornitore As System.Windows.Forms.LinkLabel
    Friend WithEvents btnApriDlgAnagrafica As System.Windows.Forms.Button
    Friend WithEvents txtIDAnagr As System.Windows.Forms.TextBox
    Friend WithEvents txtCercaXNominativo As System.Windows.Forms.TextBox
    Friend WithEvents panelPulsanti As System.Windows.Forms.Panel
    Friend WithEvents btnVisualizzaDoc As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents btStampa As System.Windows.Forms.Button
    Friend WithEvents FlowPanelFiltri As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents dgDettagliDoc As System.Windows.Forms.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents padTipoDoc As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents opzDocEmessi As System.Windows.Forms.RadioButton
    Friend WithEvents opzRegDocFornitore As System.Windows.Forms.RadioButton
    Friend WithEvents IDRiga As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDTipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Codice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Centrodicosto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Nominativio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DataDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDCentroDicosto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleImponibile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleImposta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodConto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Conto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colApriDoc As System.Windows.Forms.DataGridViewLinkColumn
End Class
