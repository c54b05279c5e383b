<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_StornaInFatturaForn
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_StornaInFatturaForn))
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDescrizioneDOc = New System.Windows.Forms.TextBox()
        Me.txtSaldoResiduo = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtTotSaldato = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtImportoDoc = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dgRatePagamenti = New System.Windows.Forms.DataGridView()
        Me.IDPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDModPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizionePagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataScadenzaRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Saldato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Entrata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Uscita = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataFattura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccreditoIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bloccato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoSaldato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoResiduo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDBancaNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDBancaAzienda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrBancaAzienda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrbancaNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDoc = New System.Windows.Forms.DataGridView()
        Me.IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumFattFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataFattFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RagSociale_Nominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnnoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleImponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleIVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RitAcconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NettoAPagare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleSaldato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleSaldoResiduo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblDDTNonInclusi = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblNomeFornitore = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTotImpNC = New System.Windows.Forms.Label()
        Me.txtNumFattForn = New System.Windows.Forms.TextBox()
        Me.opzMeseCorrente = New System.Windows.Forms.RadioButton()
        Me.opzAnno = New System.Windows.Forms.RadioButton()
        Me.cmbAnno1 = New System.Windows.Forms.ComboBox()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lnkOggi1 = New System.Windows.Forms.LinkLabel()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.dteDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnAggiungiAlDoc = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.dgRatePagamenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.panDateRicerca.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 602
        Me.Label10.Text = "Descrizione"
        '
        'txtDescrizioneDOc
        '
        Me.txtDescrizioneDOc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDescrizioneDOc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizioneDOc.Location = New System.Drawing.Point(14, 44)
        Me.txtDescrizioneDOc.Name = "txtDescrizioneDOc"
        Me.txtDescrizioneDOc.ReadOnly = True
        Me.txtDescrizioneDOc.Size = New System.Drawing.Size(521, 22)
        Me.txtDescrizioneDOc.TabIndex = 1
        '
        'txtSaldoResiduo
        '
        Me.txtSaldoResiduo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSaldoResiduo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldoResiduo.ForeColor = System.Drawing.Color.Black
        Me.txtSaldoResiduo.Location = New System.Drawing.Point(258, 90)
        Me.txtSaldoResiduo.Name = "txtSaldoResiduo"
        Me.txtSaldoResiduo.ReadOnly = True
        Me.txtSaldoResiduo.Size = New System.Drawing.Size(104, 23)
        Me.txtSaldoResiduo.TabIndex = 621
        Me.txtSaldoResiduo.Text = "0,00"
        Me.txtSaldoResiduo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(257, 73)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 13)
        Me.Label15.TabIndex = 622
        Me.Label15.Text = "Saldo Residuo"
        '
        'txtTotSaldato
        '
        Me.txtTotSaldato.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotSaldato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotSaldato.ForeColor = System.Drawing.Color.Black
        Me.txtTotSaldato.Location = New System.Drawing.Point(135, 89)
        Me.txtTotSaldato.Name = "txtTotSaldato"
        Me.txtTotSaldato.ReadOnly = True
        Me.txtTotSaldato.Size = New System.Drawing.Size(104, 23)
        Me.txtTotSaldato.TabIndex = 619
        Me.txtTotSaldato.Text = "0,00"
        Me.txtTotSaldato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(134, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 13)
        Me.Label11.TabIndex = 620
        Me.Label11.Text = "Tot. Saldato"
        '
        'txtImportoDoc
        '
        Me.txtImportoDoc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtImportoDoc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoDoc.ForeColor = System.Drawing.Color.Black
        Me.txtImportoDoc.Location = New System.Drawing.Point(14, 89)
        Me.txtImportoDoc.Name = "txtImportoDoc"
        Me.txtImportoDoc.ReadOnly = True
        Me.txtImportoDoc.Size = New System.Drawing.Size(104, 23)
        Me.txtImportoDoc.TabIndex = 3
        Me.txtImportoDoc.Text = "0,00"
        Me.txtImportoDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 13)
        Me.Label9.TabIndex = 618
        Me.Label9.Text = "Importo Doc."
        '
        'dgRatePagamenti
        '
        Me.dgRatePagamenti.AllowUserToAddRows = False
        Me.dgRatePagamenti.AllowUserToDeleteRows = False
        Me.dgRatePagamenti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgRatePagamenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgRatePagamenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDPagamento, Me.IDModPagamento, Me.DescrizionePagamento, Me.DataScadenzaRata, Me.ImportoRata, Me.DataPagamento, Me.Saldato, Me.Entrata, Me.Uscita, Me.TipoDocumento, Me.DescrizioneDoc, Me.NumeroDocumento, Me.DataFattura, Me.ImportoDocumento, Me.IDAnagrafica_, Me.AccreditoIn, Me.Bloccato, Me.IDTipoConto, Me.ImportoSaldato, Me.ImportoResiduo, Me.IDBancaNominativo, Me.IDBancaAzienda, Me.DescrBancaAzienda, Me.DescrbancaNominativo})
        Me.dgRatePagamenti.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgRatePagamenti.Location = New System.Drawing.Point(3, 29)
        Me.dgRatePagamenti.MultiSelect = False
        Me.dgRatePagamenti.Name = "dgRatePagamenti"
        Me.dgRatePagamenti.ReadOnly = True
        Me.dgRatePagamenti.RowHeadersVisible = False
        Me.dgRatePagamenti.RowHeadersWidth = 4
        Me.dgRatePagamenti.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgRatePagamenti.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgRatePagamenti.RowTemplate.Height = 20
        Me.dgRatePagamenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgRatePagamenti.Size = New System.Drawing.Size(538, 293)
        Me.dgRatePagamenti.TabIndex = 615
        '
        'IDPagamento
        '
        Me.IDPagamento.DataPropertyName = "IDPagamento"
        Me.IDPagamento.HeaderText = "IDPagamento"
        Me.IDPagamento.Name = "IDPagamento"
        Me.IDPagamento.ReadOnly = True
        Me.IDPagamento.Visible = False
        '
        'IDModPagamento
        '
        Me.IDModPagamento.DataPropertyName = "IDModPagamento"
        Me.IDModPagamento.HeaderText = "IDModPagamento"
        Me.IDModPagamento.Name = "IDModPagamento"
        Me.IDModPagamento.ReadOnly = True
        Me.IDModPagamento.Visible = False
        '
        'DescrizionePagamento
        '
        Me.DescrizionePagamento.DataPropertyName = "DescrizionePagamento"
        Me.DescrizionePagamento.HeaderText = "DescrizionePagamento"
        Me.DescrizionePagamento.Name = "DescrizionePagamento"
        Me.DescrizionePagamento.ReadOnly = True
        Me.DescrizionePagamento.Visible = False
        '
        'DataScadenzaRata
        '
        Me.DataScadenzaRata.DataPropertyName = "DataScadenzaRata"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataScadenzaRata.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataScadenzaRata.HeaderText = "Data Scad.Rata"
        Me.DataScadenzaRata.Name = "DataScadenzaRata"
        Me.DataScadenzaRata.ReadOnly = True
        Me.DataScadenzaRata.Width = 80
        '
        'ImportoRata
        '
        Me.ImportoRata.DataPropertyName = "ImportoRata"
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "3"
        Me.ImportoRata.DefaultCellStyle = DataGridViewCellStyle5
        Me.ImportoRata.HeaderText = "Importo Rata"
        Me.ImportoRata.Name = "ImportoRata"
        Me.ImportoRata.ReadOnly = True
        Me.ImportoRata.Width = 80
        '
        'DataPagamento
        '
        Me.DataPagamento.DataPropertyName = "DataPagamento"
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataPagamento.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataPagamento.HeaderText = "Data Pagamento"
        Me.DataPagamento.Name = "DataPagamento"
        Me.DataPagamento.ReadOnly = True
        Me.DataPagamento.Width = 80
        '
        'Saldato
        '
        Me.Saldato.DataPropertyName = "Saldato"
        Me.Saldato.HeaderText = "Saldato"
        Me.Saldato.Name = "Saldato"
        Me.Saldato.ReadOnly = True
        Me.Saldato.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Saldato.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Saldato.Width = 60
        '
        'Entrata
        '
        Me.Entrata.DataPropertyName = "Entrata"
        Me.Entrata.HeaderText = "Entrata"
        Me.Entrata.Name = "Entrata"
        Me.Entrata.ReadOnly = True
        Me.Entrata.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Entrata.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Entrata.Width = 50
        '
        'Uscita
        '
        Me.Uscita.DataPropertyName = "Uscita"
        Me.Uscita.HeaderText = "Uscita"
        Me.Uscita.Name = "Uscita"
        Me.Uscita.ReadOnly = True
        Me.Uscita.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Uscita.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Uscita.Width = 50
        '
        'TipoDocumento
        '
        Me.TipoDocumento.DataPropertyName = "TipoDocumento"
        Me.TipoDocumento.HeaderText = "TipoDocumento"
        Me.TipoDocumento.Name = "TipoDocumento"
        Me.TipoDocumento.ReadOnly = True
        Me.TipoDocumento.Visible = False
        '
        'DescrizioneDoc
        '
        Me.DescrizioneDoc.DataPropertyName = "DescrizioneDoc"
        Me.DescrizioneDoc.HeaderText = "DescrizioneDoc"
        Me.DescrizioneDoc.Name = "DescrizioneDoc"
        Me.DescrizioneDoc.ReadOnly = True
        Me.DescrizioneDoc.Visible = False
        '
        'NumeroDocumento
        '
        Me.NumeroDocumento.DataPropertyName = "NumeroDocumento"
        Me.NumeroDocumento.HeaderText = "NumeroDocumento"
        Me.NumeroDocumento.Name = "NumeroDocumento"
        Me.NumeroDocumento.ReadOnly = True
        Me.NumeroDocumento.Visible = False
        '
        'DataFattura
        '
        Me.DataFattura.DataPropertyName = "DataFattura"
        Me.DataFattura.HeaderText = "DataFattura"
        Me.DataFattura.Name = "DataFattura"
        Me.DataFattura.ReadOnly = True
        Me.DataFattura.Visible = False
        '
        'ImportoDocumento
        '
        Me.ImportoDocumento.DataPropertyName = "ImportoDocumento"
        Me.ImportoDocumento.HeaderText = "ImportoDocumento"
        Me.ImportoDocumento.Name = "ImportoDocumento"
        Me.ImportoDocumento.ReadOnly = True
        Me.ImportoDocumento.Visible = False
        '
        'IDAnagrafica_
        '
        Me.IDAnagrafica_.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica_.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica_.Name = "IDAnagrafica_"
        Me.IDAnagrafica_.ReadOnly = True
        Me.IDAnagrafica_.Visible = False
        '
        'AccreditoIn
        '
        Me.AccreditoIn.DataPropertyName = "AccreditoIn"
        Me.AccreditoIn.HeaderText = "Accredito In"
        Me.AccreditoIn.Name = "AccreditoIn"
        Me.AccreditoIn.ReadOnly = True
        Me.AccreditoIn.Width = 90
        '
        'Bloccato
        '
        Me.Bloccato.DataPropertyName = "Bloccato"
        Me.Bloccato.HeaderText = "Bloccato"
        Me.Bloccato.Name = "Bloccato"
        Me.Bloccato.ReadOnly = True
        Me.Bloccato.Visible = False
        '
        'IDTipoConto
        '
        Me.IDTipoConto.DataPropertyName = "IDTipoConto"
        Me.IDTipoConto.HeaderText = "IDTipoConto"
        Me.IDTipoConto.Name = "IDTipoConto"
        Me.IDTipoConto.ReadOnly = True
        Me.IDTipoConto.Visible = False
        '
        'ImportoSaldato
        '
        Me.ImportoSaldato.DataPropertyName = "ImportoSaldato"
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.ImportoSaldato.DefaultCellStyle = DataGridViewCellStyle8
        Me.ImportoSaldato.HeaderText = "Importo Saldato"
        Me.ImportoSaldato.Name = "ImportoSaldato"
        Me.ImportoSaldato.ReadOnly = True
        Me.ImportoSaldato.Width = 70
        '
        'ImportoResiduo
        '
        Me.ImportoResiduo.DataPropertyName = "ImportoResiduo"
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.ImportoResiduo.DefaultCellStyle = DataGridViewCellStyle9
        Me.ImportoResiduo.HeaderText = "Importo Rata Residuo"
        Me.ImportoResiduo.Name = "ImportoResiduo"
        Me.ImportoResiduo.ReadOnly = True
        Me.ImportoResiduo.Width = 70
        '
        'IDBancaNominativo
        '
        Me.IDBancaNominativo.DataPropertyName = "IDBancaNominativo"
        Me.IDBancaNominativo.HeaderText = "IDBancaNominativo"
        Me.IDBancaNominativo.Name = "IDBancaNominativo"
        Me.IDBancaNominativo.ReadOnly = True
        Me.IDBancaNominativo.Visible = False
        '
        'IDBancaAzienda
        '
        Me.IDBancaAzienda.DataPropertyName = "IDBancaAzienda"
        Me.IDBancaAzienda.HeaderText = "IDBancaAzienda"
        Me.IDBancaAzienda.Name = "IDBancaAzienda"
        Me.IDBancaAzienda.ReadOnly = True
        Me.IDBancaAzienda.Visible = False
        '
        'DescrBancaAzienda
        '
        Me.DescrBancaAzienda.DataPropertyName = "DescrBancaAzienda"
        Me.DescrBancaAzienda.HeaderText = "Banca Azienda"
        Me.DescrBancaAzienda.Name = "DescrBancaAzienda"
        Me.DescrBancaAzienda.ReadOnly = True
        Me.DescrBancaAzienda.Width = 200
        '
        'DescrbancaNominativo
        '
        Me.DescrbancaNominativo.DataPropertyName = "DescrbancaNominativo"
        Me.DescrbancaNominativo.HeaderText = "Dati Banca Nominativo"
        Me.DescrbancaNominativo.Name = "DescrbancaNominativo"
        Me.DescrbancaNominativo.ReadOnly = True
        Me.DescrbancaNominativo.Width = 200
        '
        'dgDoc
        '
        Me.dgDoc.AllowUserToAddRows = False
        Me.dgDoc.AllowUserToDeleteRows = False
        Me.dgDoc.AllowUserToResizeRows = False
        Me.dgDoc.BackgroundColor = System.Drawing.SystemColors.Info
        Me.dgDoc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDoc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDocumento, Me.IDAnagrafica, Me.NumFattFornitore, Me.DataFattFornitore, Me.RagSociale_Nominativo, Me.AnnoDocumento, Me.TotaleImponibile, Me.TotaleIVA, Me.TotaleIvato, Me.RitAcconto, Me.NettoAPagare, Me.TotaleSaldato, Me.TotaleSaldoResiduo, Me.IDTipoDoc})
        Me.dgDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgDoc.Location = New System.Drawing.Point(1, 29)
        Me.dgDoc.MultiSelect = False
        Me.dgDoc.Name = "dgDoc"
        Me.dgDoc.ReadOnly = True
        Me.dgDoc.RowHeadersVisible = False
        Me.dgDoc.RowHeadersWidth = 4
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgDoc.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgDoc.RowTemplate.Height = 20
        Me.dgDoc.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDoc.Size = New System.Drawing.Size(482, 422)
        Me.dgDoc.TabIndex = 489
        '
        'IDDocumento
        '
        Me.IDDocumento.DataPropertyName = "IDDocumento"
        Me.IDDocumento.Frozen = True
        Me.IDDocumento.HeaderText = "IDRegFatt"
        Me.IDDocumento.Name = "IDDocumento"
        Me.IDDocumento.ReadOnly = True
        Me.IDDocumento.Visible = False
        '
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica.HeaderText = "IDFornitore"
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.ReadOnly = True
        Me.IDAnagrafica.Visible = False
        '
        'NumFattFornitore
        '
        Me.NumFattFornitore.DataPropertyName = "NumFattFornitore"
        Me.NumFattFornitore.HeaderText = "Num.Fattura"
        Me.NumFattFornitore.Name = "NumFattFornitore"
        Me.NumFattFornitore.ReadOnly = True
        Me.NumFattFornitore.Width = 80
        '
        'DataFattFornitore
        '
        Me.DataFattFornitore.DataPropertyName = "DataFattFornitore"
        DataGridViewCellStyle11.Format = "d"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataFattFornitore.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataFattFornitore.HeaderText = "Data Fattura"
        Me.DataFattFornitore.Name = "DataFattFornitore"
        Me.DataFattFornitore.ReadOnly = True
        Me.DataFattFornitore.Width = 80
        '
        'RagSociale_Nominativo
        '
        Me.RagSociale_Nominativo.DataPropertyName = "RagSociale_Nominativo"
        Me.RagSociale_Nominativo.HeaderText = "Fornitore"
        Me.RagSociale_Nominativo.Name = "RagSociale_Nominativo"
        Me.RagSociale_Nominativo.ReadOnly = True
        Me.RagSociale_Nominativo.Visible = False
        Me.RagSociale_Nominativo.Width = 150
        '
        'AnnoDocumento
        '
        Me.AnnoDocumento.DataPropertyName = "AnnoDocumento"
        Me.AnnoDocumento.HeaderText = "Anno "
        Me.AnnoDocumento.Name = "AnnoDocumento"
        Me.AnnoDocumento.ReadOnly = True
        Me.AnnoDocumento.Visible = False
        Me.AnnoDocumento.Width = 60
        '
        'TotaleImponibile
        '
        Me.TotaleImponibile.DataPropertyName = "TotaleImponibile"
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = "0"
        Me.TotaleImponibile.DefaultCellStyle = DataGridViewCellStyle12
        Me.TotaleImponibile.HeaderText = "Tot.Imponibile"
        Me.TotaleImponibile.Name = "TotaleImponibile"
        Me.TotaleImponibile.ReadOnly = True
        Me.TotaleImponibile.Width = 80
        '
        'TotaleIVA
        '
        Me.TotaleIVA.DataPropertyName = "TotaleIVA"
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = "0"
        Me.TotaleIVA.DefaultCellStyle = DataGridViewCellStyle13
        Me.TotaleIVA.HeaderText = "Tot.IVA"
        Me.TotaleIVA.Name = "TotaleIVA"
        Me.TotaleIVA.ReadOnly = True
        Me.TotaleIVA.Width = 80
        '
        'TotaleIvato
        '
        Me.TotaleIvato.DataPropertyName = "TotaleIvato"
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = "0"
        Me.TotaleIvato.DefaultCellStyle = DataGridViewCellStyle14
        Me.TotaleIvato.HeaderText = "Tot.Ivato"
        Me.TotaleIvato.Name = "TotaleIvato"
        Me.TotaleIvato.ReadOnly = True
        Me.TotaleIvato.Width = 80
        '
        'RitAcconto
        '
        Me.RitAcconto.DataPropertyName = "RitAcconto"
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = "0"
        Me.RitAcconto.DefaultCellStyle = DataGridViewCellStyle16
        Me.RitAcconto.HeaderText = "Rit.Acconto"
        Me.RitAcconto.Name = "RitAcconto"
        Me.RitAcconto.ReadOnly = True
        '
        'NettoAPagare
        '
        Me.NettoAPagare.DataPropertyName = "NettoAPagare"
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = "0"
        Me.NettoAPagare.DefaultCellStyle = DataGridViewCellStyle17
        Me.NettoAPagare.HeaderText = "Netto A Pagare"
        Me.NettoAPagare.Name = "NettoAPagare"
        Me.NettoAPagare.ReadOnly = True
        Me.NettoAPagare.Width = 120
        '
        'TotaleSaldato
        '
        Me.TotaleSaldato.DataPropertyName = "TotaleSaldato"
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = "0"
        Me.TotaleSaldato.DefaultCellStyle = DataGridViewCellStyle18
        Me.TotaleSaldato.HeaderText = "Tot.Saldato"
        Me.TotaleSaldato.Name = "TotaleSaldato"
        Me.TotaleSaldato.ReadOnly = True
        '
        'TotaleSaldoResiduo
        '
        Me.TotaleSaldoResiduo.DataPropertyName = "TotaleSaldoResiduo"
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = "0"
        Me.TotaleSaldoResiduo.DefaultCellStyle = DataGridViewCellStyle19
        Me.TotaleSaldoResiduo.HeaderText = "Tot.Saldo Residuo"
        Me.TotaleSaldoResiduo.Name = "TotaleSaldoResiduo"
        Me.TotaleSaldoResiduo.ReadOnly = True
        Me.TotaleSaldoResiduo.Width = 120
        '
        'IDTipoDoc
        '
        Me.IDTipoDoc.DataPropertyName = "TipoDocumento"
        Me.IDTipoDoc.HeaderText = "IDTipoDoc"
        Me.IDTipoDoc.Name = "IDTipoDoc"
        Me.IDTipoDoc.ReadOnly = True
        Me.IDTipoDoc.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dgDoc)
        Me.Panel3.Controls.Add(Me.lblDDTNonInclusi)
        Me.Panel3.Location = New System.Drawing.Point(6, 136)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(485, 451)
        Me.Panel3.TabIndex = 618
        '
        'lblDDTNonInclusi
        '
        Me.lblDDTNonInclusi.AutoSize = True
        Me.lblDDTNonInclusi.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDTNonInclusi.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblDDTNonInclusi.Location = New System.Drawing.Point(6, 2)
        Me.lblDDTNonInclusi.Name = "lblDDTNonInclusi"
        Me.lblDDTNonInclusi.Size = New System.Drawing.Size(228, 21)
        Me.lblDDTNonInclusi.TabIndex = 487
        Me.lblDDTNonInclusi.Text = "ELENCO FATTURE FORNITORE"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lblNomeFornitore)
        Me.Panel4.Controls.Add(Me.Label74)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.txtTotImpNC)
        Me.Panel4.Location = New System.Drawing.Point(6, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1032, 60)
        Me.Panel4.TabIndex = 660
        '
        'lblNomeFornitore
        '
        Me.lblNomeFornitore.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblNomeFornitore.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNomeFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeFornitore.ForeColor = System.Drawing.Color.Black
        Me.lblNomeFornitore.Location = New System.Drawing.Point(6, 20)
        Me.lblNomeFornitore.Name = "lblNomeFornitore"
        Me.lblNomeFornitore.Size = New System.Drawing.Size(725, 32)
        Me.lblNomeFornitore.TabIndex = 730
        Me.lblNomeFornitore.Text = "Nominativo Fornitore"
        Me.lblNomeFornitore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(3, 4)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(138, 13)
        Me.Label74.TabIndex = 588
        Me.Label74.Text = "Nominativo / Rag. Sociale"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(736, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 13)
        Me.Label3.TabIndex = 733
        Me.Label3.Text = "Totale da stornare"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTotImpNC
        '
        Me.txtTotImpNC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTotImpNC.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImpNC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotImpNC.Location = New System.Drawing.Point(737, 20)
        Me.txtTotImpNC.Name = "txtTotImpNC"
        Me.txtTotImpNC.Size = New System.Drawing.Size(288, 32)
        Me.txtTotImpNC.TabIndex = 732
        Me.txtTotImpNC.Text = "Eur 0.00"
        Me.txtTotImpNC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNumFattForn
        '
        Me.txtNumFattForn.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumFattForn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumFattForn.Location = New System.Drawing.Point(21, 28)
        Me.txtNumFattForn.Name = "txtNumFattForn"
        Me.txtNumFattForn.Size = New System.Drawing.Size(154, 21)
        Me.txtNumFattForn.TabIndex = 10
        '
        'opzMeseCorrente
        '
        Me.opzMeseCorrente.AutoSize = True
        Me.opzMeseCorrente.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzMeseCorrente.Checked = True
        Me.opzMeseCorrente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMeseCorrente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzMeseCorrente.ForeColor = System.Drawing.Color.White
        Me.opzMeseCorrente.Location = New System.Drawing.Point(6, 28)
        Me.opzMeseCorrente.Name = "opzMeseCorrente"
        Me.opzMeseCorrente.Size = New System.Drawing.Size(98, 17)
        Me.opzMeseCorrente.TabIndex = 1
        Me.opzMeseCorrente.TabStop = True
        Me.opzMeseCorrente.Text = "Mese corrente"
        Me.opzMeseCorrente.UseVisualStyleBackColor = False
        '
        'opzAnno
        '
        Me.opzAnno.AutoSize = True
        Me.opzAnno.BackColor = System.Drawing.Color.Transparent
        Me.opzAnno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAnno.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAnno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAnno.Location = New System.Drawing.Point(243, 28)
        Me.opzAnno.Name = "opzAnno"
        Me.opzAnno.Size = New System.Drawing.Size(72, 17)
        Me.opzAnno.TabIndex = 3
        Me.opzAnno.Text = "Per Anno"
        Me.opzAnno.UseVisualStyleBackColor = False
        '
        'cmbAnno1
        '
        Me.cmbAnno1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAnno1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAnno1.FormattingEnabled = True
        Me.cmbAnno1.Items.AddRange(New Object() {"2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.cmbAnno1.Location = New System.Drawing.Point(318, 26)
        Me.cmbAnno1.Name = "cmbAnno1"
        Me.cmbAnno1.Size = New System.Drawing.Size(78, 21)
        Me.cmbAnno1.TabIndex = 4
        '
        'opzAdOggi
        '
        Me.opzAdOggi.AutoSize = True
        Me.opzAdOggi.BackColor = System.Drawing.Color.Transparent
        Me.opzAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAdOggi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAdOggi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAdOggi.Location = New System.Drawing.Point(127, 28)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(93, 17)
        Me.opzAdOggi.TabIndex = 2
        Me.opzAdOggi.Text = "Fino ad Oggi"
        Me.opzAdOggi.UseVisualStyleBackColor = False
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzDate.Location = New System.Drawing.Point(415, 28)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(100, 17)
        Me.opzDate.TabIndex = 5
        Me.opzDate.Text = "Cerca per Date"
        Me.opzDate.UseVisualStyleBackColor = True
        '
        'panDateRicerca
        '
        Me.panDateRicerca.Controls.Add(Me.Label22)
        Me.panDateRicerca.Controls.Add(Me.Label23)
        Me.panDateRicerca.Controls.Add(Me.lnkOggi1)
        Me.panDateRicerca.Controls.Add(Me.dteDataFine)
        Me.panDateRicerca.Controls.Add(Me.dteDataInizio)
        Me.panDateRicerca.Location = New System.Drawing.Point(519, 4)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.Size = New System.Drawing.Size(285, 55)
        Me.panDateRicerca.TabIndex = 6
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(148, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(18, 15)
        Me.Label22.TabIndex = 604
        Me.Label22.Text = "Al"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 17)
        Me.Label23.TabIndex = 603
        Me.Label23.Text = "Dal"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lnkOggi1
        '
        Me.lnkOggi1.AutoSize = True
        Me.lnkOggi1.Location = New System.Drawing.Point(113, 37)
        Me.lnkOggi1.Name = "lnkOggi1"
        Me.lnkOggi1.Size = New System.Drawing.Size(77, 13)
        Me.lnkOggi1.TabIndex = 507
        Me.lnkOggi1.TabStop = True
        Me.lnkOggi1.Text = "Imposta Oggi"
        '
        'dteDataFine
        '
        Me.dteDataFine.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataFine.Location = New System.Drawing.Point(171, 8)
        Me.dteDataFine.Name = "dteDataFine"
        Me.dteDataFine.Size = New System.Drawing.Size(98, 23)
        Me.dteDataFine.TabIndex = 564
        '
        'dteDataInizio
        '
        Me.dteDataInizio.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataInizio.Location = New System.Drawing.Point(38, 8)
        Me.dteDataInizio.Name = "dteDataInizio"
        Me.dteDataInizio.Size = New System.Drawing.Size(103, 23)
        Me.dteDataInizio.TabIndex = 563
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dgRatePagamenti)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(494, 136)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(544, 325)
        Me.Panel1.TabIndex = 619
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(6, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(190, 21)
        Me.Label1.TabIndex = 487
        Me.Label1.Text = "DETTAGLIO PAGAMENTI"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDPagamento"
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDPagamento"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDModPagamento"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDModPagamento"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "DescrizionePagamento"
        Me.DataGridViewTextBoxColumn3.HeaderText = "DescrizionePagamento"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DataScadenzaRata"
        DataGridViewCellStyle21.Format = "d"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Scad.Rata"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "ImportoRata"
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = "3"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn5.HeaderText = "Importo Rata"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "DataPagamento"
        DataGridViewCellStyle24.Format = "d"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn6.HeaderText = "Data Pagamento"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TipoDocumento"
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn7.HeaderText = "TipoDocumento"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "DescrizioneDoc"
        DataGridViewCellStyle26.Format = "N2"
        DataGridViewCellStyle26.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn8.HeaderText = "DescrizioneDoc"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "NumeroDocumento"
        DataGridViewCellStyle27.Format = "N2"
        DataGridViewCellStyle27.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn9.HeaderText = "NumeroDocumento"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "DataFattura"
        DataGridViewCellStyle28.Format = "N2"
        DataGridViewCellStyle28.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn10.HeaderText = "DataFattura"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "ImportoDocumento"
        DataGridViewCellStyle29.Format = "N2"
        DataGridViewCellStyle29.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn11.HeaderText = "ImportoDocumento"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "IDAnagrafica"
        DataGridViewCellStyle30.Format = "N2"
        DataGridViewCellStyle30.NullValue = "0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn12.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "AccreditoIn"
        DataGridViewCellStyle31.Format = "N2"
        DataGridViewCellStyle31.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn13.HeaderText = "Accredito In"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 90
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Bloccato"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Bloccato"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "IDTipoConto"
        Me.DataGridViewTextBoxColumn15.HeaderText = "IDTipoConto"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "ImportoSaldato"
        DataGridViewCellStyle32.Format = "N2"
        DataGridViewCellStyle32.NullValue = "0"
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn16.HeaderText = "Importo Saldato"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 70
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "ImportoResiduo"
        DataGridViewCellStyle33.Format = "N2"
        DataGridViewCellStyle33.NullValue = "0"
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn17.HeaderText = "Importo Rata Residuo"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 70
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "IDBancaNominativo"
        DataGridViewCellStyle34.Format = "N2"
        DataGridViewCellStyle34.NullValue = "3"
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn18.HeaderText = "IDBancaNominativo"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "IDBancaAzienda"
        DataGridViewCellStyle35.Format = "d"
        DataGridViewCellStyle35.NullValue = Nothing
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn19.HeaderText = "IDBancaAzienda"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 80
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "DescrBancaAzienda"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Banca Azienda"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 200
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "DescrbancaNominativo"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Dati Banca Nominativo"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 200
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn22.Frozen = True
        Me.DataGridViewTextBoxColumn22.HeaderText = "IDRegFatt"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn23.HeaderText = "IDFornitore"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "NumFattFornitore"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Num.Fattura"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 80
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "DataFattFornitore"
        DataGridViewCellStyle49.Format = "d"
        DataGridViewCellStyle49.NullValue = Nothing
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn25.HeaderText = "Data Fattura"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 80
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "RagSociale_Nominativo"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Fornitore"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 150
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "AnnoDocumento"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Anno "
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 60
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "TotaleImponibile"
        DataGridViewCellStyle50.Format = "N2"
        DataGridViewCellStyle50.NullValue = "0"
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn28.HeaderText = "Tot.Imponibile"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        Me.DataGridViewTextBoxColumn28.Width = 80
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "TotaleIVA"
        DataGridViewCellStyle51.Format = "N2"
        DataGridViewCellStyle51.NullValue = "0"
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn29.HeaderText = "Tot.IVA"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 80
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "TotaleIvato"
        DataGridViewCellStyle52.Format = "N2"
        DataGridViewCellStyle52.NullValue = "0"
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn30.HeaderText = "Tot.Ivato"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 80
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "RitAcconto"
        DataGridViewCellStyle53.Format = "N2"
        DataGridViewCellStyle53.NullValue = "0"
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn31.HeaderText = "Rit.Acconto"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "NettoAPagare"
        DataGridViewCellStyle54.Format = "N2"
        DataGridViewCellStyle54.NullValue = "0"
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn32.HeaderText = "Netto A Pagare"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 120
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "TotaleSaldato"
        DataGridViewCellStyle55.Format = "N2"
        DataGridViewCellStyle55.NullValue = "0"
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn33.HeaderText = "Tot.Saldato"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Width = 200
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "TotaleSaldoResiduo"
        DataGridViewCellStyle56.Format = "N2"
        DataGridViewCellStyle56.NullValue = "0"
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn34.HeaderText = "Tot.Saldo Residuo"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Width = 120
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnChiudi)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.btnAggiungiAlDoc)
        Me.Panel2.Location = New System.Drawing.Point(5, 593)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1032, 50)
        Me.Panel2.TabIndex = 662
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
        Me.btnChiudi.Location = New System.Drawing.Point(916, 5)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(110, 40)
        Me.btnChiudi.TabIndex = 889
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.SystemColors.Info
        Me.Label2.Location = New System.Drawing.Point(590, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 40)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Esegui Operazione di storno sulla Fattura Selezionata"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAggiungiAlDoc
        '
        Me.btnAggiungiAlDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiungiAlDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiAlDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungiAlDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiAlDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiAlDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungiAlDoc.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungiAlDoc.Image = My.Resources.Resources.w10_file_invoice_dollar_32px
        Me.btnAggiungiAlDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungiAlDoc.Location = New System.Drawing.Point(791, 5)
        Me.btnAggiungiAlDoc.Name = "btnAggiungiAlDoc"
        Me.btnAggiungiAlDoc.Size = New System.Drawing.Size(125, 40)
        Me.btnAggiungiAlDoc.TabIndex = 8
        Me.btnAggiungiAlDoc.Text = "Storna fattura"
        Me.btnAggiungiAlDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungiAlDoc.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.txtSaldoResiduo)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.txtTotSaldato)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.txtDescrizioneDOc)
        Me.Panel5.Controls.Add(Me.txtImportoDoc)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Location = New System.Drawing.Point(494, 467)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(544, 120)
        Me.Panel5.TabIndex = 663
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(268, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Informazioni Documento Selezionato dall'Elenco"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.txtNumFattForn)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Location = New System.Drawing.Point(6, 67)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(212, 64)
        Me.Panel6.TabIndex = 734
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 15)
        Me.Label6.TabIndex = 734
        Me.Label6.Text = "Filtra per numero fattura"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.Control
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.panDateRicerca)
        Me.Panel7.Controls.Add(Me.opzMeseCorrente)
        Me.Panel7.Controls.Add(Me.opzAnno)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.cmbAnno1)
        Me.Panel7.Controls.Add(Me.opzDate)
        Me.Panel7.Controls.Add(Me.opzAdOggi)
        Me.Panel7.Location = New System.Drawing.Point(222, 67)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(816, 64)
        Me.Panel7.TabIndex = 735
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, -1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 15)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Filtra periodo"
        '
        'Form_StornaInFatturaForn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1043, 648)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_StornaInFatturaForn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione dei Pagamenti"
        CType(Me.dgRatePagamenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.panDateRicerca.ResumeLayout(False)
        Me.panDateRicerca.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label10 As Label
    Friend WithEvents txtDescrizioneDOc As TextBox
    Friend WithEvents txtImportoDoc As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents dgRatePagamenti As DataGridView
    Friend WithEvents txtSaldoResiduo As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtTotSaldato As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents ImportoRataPagatoDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents IDFatturaDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents IDFornitoreDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents RagSocialeDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents dgDoc As DataGridView
    Friend WithEvents Panel3 As Panel
    Friend WithEvents lblDDTNonInclusi As Label
    Friend WithEvents IDPagamento As DataGridViewTextBoxColumn
    Friend WithEvents IDModPagamento As DataGridViewTextBoxColumn
    Friend WithEvents DescrizionePagamento As DataGridViewTextBoxColumn
    Friend WithEvents DataScadenzaRata As DataGridViewTextBoxColumn
    Friend WithEvents ImportoRata As DataGridViewTextBoxColumn
    Friend WithEvents DataPagamento As DataGridViewTextBoxColumn
    Friend WithEvents Saldato As DataGridViewCheckBoxColumn
    Friend WithEvents Entrata As DataGridViewCheckBoxColumn
    Friend WithEvents Uscita As DataGridViewCheckBoxColumn
    Friend WithEvents TipoDocumento As DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneDoc As DataGridViewTextBoxColumn
    Friend WithEvents NumeroDocumento As DataGridViewTextBoxColumn
    Friend WithEvents DataFattura As DataGridViewTextBoxColumn
    Friend WithEvents ImportoDocumento As DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica_ As DataGridViewTextBoxColumn
    Friend WithEvents AccreditoIn As DataGridViewTextBoxColumn
    Friend WithEvents Bloccato As DataGridViewTextBoxColumn
    Friend WithEvents IDTipoConto As DataGridViewTextBoxColumn
    Friend WithEvents ImportoSaldato As DataGridViewTextBoxColumn
    Friend WithEvents ImportoResiduo As DataGridViewTextBoxColumn
    Friend WithEvents IDBancaNominativo As DataGridViewTextBoxColumn
    Friend WithEvents IDBancaAzienda As DataGridViewTextBoxColumn
    Friend WithEvents DescrBancaAzienda As DataGridViewTextBoxColumn
    Friend WithEvents DescrbancaNominativo As DataGridViewTextBoxColumn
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
    Friend WithEvents DataGridViewTextBoxColumn28 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As DataGridViewTextBoxColumn
    Friend WithEvents Panel4 As Panel
    Friend WithEvents txtNumFattForn As TextBox
    Friend WithEvents opzMeseCorrente As RadioButton
    Friend WithEvents opzAnno As RadioButton
    Friend WithEvents cmbAnno1 As ComboBox
    Friend WithEvents opzAdOggi As RadioButton
    Friend WithEvents opzDate As RadioButton
    Friend WithEvents panDateRicerca As Panel
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents lnkOggi1 As LinkLabel
    Friend WithEvents dteDataFine As DateTimePicker
    Friend WithEvents dteDataInizio As DateTimePicker
    Friend WithEvents Label74 As Label
    Friend WithEvents lblNomeFornitore As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtTotImpNC As Label
    Friend WithEvents IDDocumento As DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica As DataGridViewTextBoxColumn
    Friend WithEvents NumFattFornitore As DataGridViewTextBoxColumn
    Friend WithEvents DataFattFornitore As DataGridViewTextBoxColumn
    Friend WithEvents RagSociale_Nominativo As DataGridViewTextBoxColumn
    Friend WithEvents AnnoDocumento As DataGridViewTextBoxColumn
    Friend WithEvents TotaleImponibile As DataGridViewTextBoxColumn
    Friend WithEvents TotaleIVA As DataGridViewTextBoxColumn
    Friend WithEvents TotaleIvato As DataGridViewTextBoxColumn
    Friend WithEvents RitAcconto As DataGridViewTextBoxColumn
    Friend WithEvents NettoAPagare As DataGridViewTextBoxColumn
    Friend WithEvents TotaleSaldato As DataGridViewTextBoxColumn
    Friend WithEvents TotaleSaldoResiduo As DataGridViewTextBoxColumn
    Friend WithEvents IDTipoDoc As DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents btnAggiungiAlDoc As Button
    Friend WithEvents btnChiudi As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label

End Class
