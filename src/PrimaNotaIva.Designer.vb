<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrimaNotaIVA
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
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrimaNotaIVA))
        Me.TabPrimaNotaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.rptPrimaNota = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.opzTutti = New System.Windows.Forms.RadioButton()
        Me.opzAnnoCorrente = New System.Windows.Forms.RadioButton()
        Me.opzMeseCorrente = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtTotImportoDoc = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txttotIvaADebito = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTotIvaACredito = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSaldoTotIva = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dgPrimaNota = New System.Windows.Forms.DataGridView()
        Me.col_IDPrimaNota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Operazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Importo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ImportoImponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IvaACredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IvaADebito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDCodiceIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Tipologia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.lblRicFiscale = New System.Windows.Forms.Label()
        Me.lblResoalFornitore = New System.Windows.Forms.Label()
        Me.lblNotadiAccredito = New System.Windows.Forms.Label()
        Me.lblVenditaBanco = New System.Windows.Forms.Label()
        Me.lblFattImmAccNotadiAddebito = New System.Windows.Forms.Label()
        Me.lblDDTdiVendita = New System.Windows.Forms.Label()
        Me.lblNotadiAccreditodaFornitore = New System.Windows.Forms.Label()
        Me.lblRegFattdaFornitore = New System.Windows.Forms.Label()
        Me.lblFattCaricoMag = New System.Windows.Forms.Label()
        Me.lblDDTAcquistodaFornitore = New System.Windows.Forms.Label()
        Me.lblAnno = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnStampaDoc = New System.Windows.Forms.Button()
        Me.btnReportPdf = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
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
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.EticDataFine = New System.Windows.Forms.Label()
        Me.eticDataInizio = New System.Windows.Forms.Label()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.dteDataInizio = New System.Windows.Forms.DateTimePicker()
        CType(Me.TabPrimaNotaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.dgPrimaNota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.panDateRicerca.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPrimaNotaBindingSource
        '
        '
        'rptPrimaNota
        '
        Me.rptPrimaNota.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rptPrimaNota.DocumentMapWidth = 64
        ReportDataSource1.Name = "BusinessManager_TabPrimaNota"
        ReportDataSource1.Value = Me.TabPrimaNotaBindingSource
        Me.rptPrimaNota.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptPrimaNota.LocalReport.ReportEmbeddedResource = "BusinessManager.StampaPrimaNotaIVA.rdlc"
        Me.rptPrimaNota.Location = New System.Drawing.Point(370, 20)
        Me.rptPrimaNota.Name = "rptPrimaNota"
        Me.rptPrimaNota.ServerReport.BearerToken = Nothing
        Me.rptPrimaNota.Size = New System.Drawing.Size(70, 12)
        Me.rptPrimaNota.TabIndex = 484
        Me.rptPrimaNota.Visible = False
        '
        'txtID
        '
        Me.txtID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtID.Location = New System.Drawing.Point(370, 3)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(70, 22)
        Me.txtID.TabIndex = 20
        Me.txtID.Visible = False
        '
        'opzTutti
        '
        Me.opzTutti.AutoSize = True
        Me.opzTutti.BackColor = System.Drawing.Color.Transparent
        Me.opzTutti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTutti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzTutti.ForeColor = System.Drawing.Color.Black
        Me.opzTutti.Location = New System.Drawing.Point(12, 54)
        Me.opzTutti.Name = "opzTutti"
        Me.opzTutti.Size = New System.Drawing.Size(68, 17)
        Me.opzTutti.TabIndex = 3
        Me.opzTutti.Text = "Ad Oggi"
        Me.opzTutti.UseVisualStyleBackColor = False
        '
        'opzAnnoCorrente
        '
        Me.opzAnnoCorrente.AutoSize = True
        Me.opzAnnoCorrente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAnnoCorrente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAnnoCorrente.ForeColor = System.Drawing.Color.Black
        Me.opzAnnoCorrente.Location = New System.Drawing.Point(131, 31)
        Me.opzAnnoCorrente.Name = "opzAnnoCorrente"
        Me.opzAnnoCorrente.Size = New System.Drawing.Size(101, 17)
        Me.opzAnnoCorrente.TabIndex = 5
        Me.opzAnnoCorrente.Text = "Anno Corrente"
        Me.opzAnnoCorrente.UseVisualStyleBackColor = True
        '
        'opzMeseCorrente
        '
        Me.opzMeseCorrente.AutoSize = True
        Me.opzMeseCorrente.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzMeseCorrente.Checked = True
        Me.opzMeseCorrente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMeseCorrente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzMeseCorrente.ForeColor = System.Drawing.Color.White
        Me.opzMeseCorrente.Location = New System.Drawing.Point(12, 31)
        Me.opzMeseCorrente.Name = "opzMeseCorrente"
        Me.opzMeseCorrente.Size = New System.Drawing.Size(100, 17)
        Me.opzMeseCorrente.TabIndex = 4
        Me.opzMeseCorrente.TabStop = True
        Me.opzMeseCorrente.Text = "Mese Corrente"
        Me.opzMeseCorrente.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(3, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(162, 25)
        Me.Label9.TabIndex = 492
        Me.Label9.Text = "PRIMA NOTA IVA"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.txtTotImportoDoc)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.txttotIvaADebito)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.txtTotIvaACredito)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.txtSaldoTotIva)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Location = New System.Drawing.Point(319, 546)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(759, 57)
        Me.Panel3.TabIndex = 490
        '
        'txtTotImportoDoc
        '
        Me.txtTotImportoDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotImportoDoc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImportoDoc.Location = New System.Drawing.Point(190, 24)
        Me.txtTotImportoDoc.Name = "txtTotImportoDoc"
        Me.txtTotImportoDoc.ReadOnly = True
        Me.txtTotImportoDoc.Size = New System.Drawing.Size(132, 25)
        Me.txtTotImportoDoc.TabIndex = 21
        Me.txtTotImportoDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(192, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Tot. Importo Doc."
        '
        'txttotIvaADebito
        '
        Me.txttotIvaADebito.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txttotIvaADebito.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txttotIvaADebito.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotIvaADebito.ForeColor = System.Drawing.Color.Red
        Me.txttotIvaADebito.Location = New System.Drawing.Point(466, 24)
        Me.txttotIvaADebito.Name = "txttotIvaADebito"
        Me.txttotIvaADebito.ReadOnly = True
        Me.txttotIvaADebito.Size = New System.Drawing.Size(132, 25)
        Me.txttotIvaADebito.TabIndex = 19
        Me.txttotIvaADebito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(466, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Tot. Iva a Debito"
        '
        'txtTotIvaACredito
        '
        Me.txtTotIvaACredito.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotIvaACredito.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotIvaACredito.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotIvaACredito.Location = New System.Drawing.Point(328, 24)
        Me.txtTotIvaACredito.Name = "txtTotIvaACredito"
        Me.txtTotIvaACredito.ReadOnly = True
        Me.txtTotIvaACredito.Size = New System.Drawing.Size(132, 25)
        Me.txtTotIvaACredito.TabIndex = 17
        Me.txtTotIvaACredito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(332, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Tot. Iva a Credito"
        '
        'txtSaldoTotIva
        '
        Me.txtSaldoTotIva.AcceptsReturn = True
        Me.txtSaldoTotIva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSaldoTotIva.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldoTotIva.Location = New System.Drawing.Point(604, 24)
        Me.txtSaldoTotIva.Name = "txtSaldoTotIva"
        Me.txtSaldoTotIva.ReadOnly = True
        Me.txtSaldoTotIva.Size = New System.Drawing.Size(132, 25)
        Me.txtSaldoTotIva.TabIndex = 15
        Me.txtSaldoTotIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(604, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Saldo Totale Iva"
        '
        'dgPrimaNota
        '
        Me.dgPrimaNota.AllowUserToAddRows = False
        Me.dgPrimaNota.AllowUserToDeleteRows = False
        Me.dgPrimaNota.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgPrimaNota.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPrimaNota.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgPrimaNota.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPrimaNota.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDPrimaNota, Me.Anno, Me.Data, Me.Operazione, Me.col_Importo, Me.col_ImportoImponibile, Me.col_IvaACredito, Me.col_IvaADebito, Me.col_IDDocumento, Me.col_TipoDocumento, Me.col_IDCodiceIva, Me.col_Tipologia})
        Me.dgPrimaNota.Location = New System.Drawing.Point(319, 38)
        Me.dgPrimaNota.Name = "dgPrimaNota"
        Me.dgPrimaNota.ReadOnly = True
        Me.dgPrimaNota.RowHeadersVisible = False
        Me.dgPrimaNota.RowHeadersWidth = 4
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgPrimaNota.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgPrimaNota.RowTemplate.Height = 25
        Me.dgPrimaNota.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPrimaNota.Size = New System.Drawing.Size(759, 502)
        Me.dgPrimaNota.TabIndex = 1
        '
        'col_IDPrimaNota
        '
        Me.col_IDPrimaNota.DataPropertyName = "IDPrimaNota"
        Me.col_IDPrimaNota.HeaderText = "IDPrimaNotaContabile"
        Me.col_IDPrimaNota.Name = "col_IDPrimaNota"
        Me.col_IDPrimaNota.ReadOnly = True
        Me.col_IDPrimaNota.Visible = False
        '
        'Anno
        '
        Me.Anno.DataPropertyName = "Anno"
        Me.Anno.HeaderText = "Anno"
        Me.Anno.Name = "Anno"
        Me.Anno.ReadOnly = True
        Me.Anno.Visible = False
        '
        'Data
        '
        Me.Data.DataPropertyName = "Data"
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        Me.Data.ReadOnly = True
        Me.Data.Width = 70
        '
        'Operazione
        '
        Me.Operazione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Operazione.DataPropertyName = "Operazione"
        Me.Operazione.HeaderText = "Operazione"
        Me.Operazione.Name = "Operazione"
        Me.Operazione.ReadOnly = True
        '
        'col_Importo
        '
        Me.col_Importo.DataPropertyName = "ImportoDoc"
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.col_Importo.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_Importo.HeaderText = "Importo Tot."
        Me.col_Importo.Name = "col_Importo"
        Me.col_Importo.ReadOnly = True
        Me.col_Importo.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_Importo.Width = 80
        '
        'col_ImportoImponibile
        '
        Me.col_ImportoImponibile.DataPropertyName = "ImportoImponibile"
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.col_ImportoImponibile.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_ImportoImponibile.HeaderText = "Tot. Imponibile"
        Me.col_ImportoImponibile.Name = "col_ImportoImponibile"
        Me.col_ImportoImponibile.ReadOnly = True
        '
        'col_IvaACredito
        '
        Me.col_IvaACredito.DataPropertyName = "IvaACredito"
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.col_IvaACredito.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_IvaACredito.HeaderText = "Iva A Credito"
        Me.col_IvaACredito.Name = "col_IvaACredito"
        Me.col_IvaACredito.ReadOnly = True
        Me.col_IvaACredito.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_IvaACredito.Width = 80
        '
        'col_IvaADebito
        '
        Me.col_IvaADebito.DataPropertyName = "IvaADebito"
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.col_IvaADebito.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_IvaADebito.HeaderText = "Iva A Debito"
        Me.col_IvaADebito.Name = "col_IvaADebito"
        Me.col_IvaADebito.ReadOnly = True
        Me.col_IvaADebito.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_IvaADebito.Width = 80
        '
        'col_IDDocumento
        '
        Me.col_IDDocumento.DataPropertyName = "IDDocumento"
        Me.col_IDDocumento.HeaderText = "IDDocumento"
        Me.col_IDDocumento.Name = "col_IDDocumento"
        Me.col_IDDocumento.ReadOnly = True
        Me.col_IDDocumento.Visible = False
        Me.col_IDDocumento.Width = 80
        '
        'col_TipoDocumento
        '
        Me.col_TipoDocumento.DataPropertyName = "TipoDocumento"
        Me.col_TipoDocumento.HeaderText = "TipoDocumento"
        Me.col_TipoDocumento.Name = "col_TipoDocumento"
        Me.col_TipoDocumento.ReadOnly = True
        Me.col_TipoDocumento.Visible = False
        '
        'col_IDCodiceIva
        '
        Me.col_IDCodiceIva.DataPropertyName = "IDCodiceIva"
        Me.col_IDCodiceIva.HeaderText = "IDCodiceIva"
        Me.col_IDCodiceIva.Name = "col_IDCodiceIva"
        Me.col_IDCodiceIva.ReadOnly = True
        Me.col_IDCodiceIva.Visible = False
        '
        'col_Tipologia
        '
        Me.col_Tipologia.DataPropertyName = "Tipologia"
        Me.col_Tipologia.HeaderText = "Tipologia"
        Me.col_Tipologia.Name = "col_Tipologia"
        Me.col_Tipologia.ReadOnly = True
        Me.col_Tipologia.Visible = False
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDate.ForeColor = System.Drawing.Color.Black
        Me.opzDate.Location = New System.Drawing.Point(131, 54)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(100, 17)
        Me.opzDate.TabIndex = 541
        Me.opzDate.Text = "Cerca per Date"
        Me.opzDate.UseVisualStyleBackColor = True
        '
        'lblRicFiscale
        '
        Me.lblRicFiscale.AutoSize = True
        Me.lblRicFiscale.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRicFiscale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRicFiscale.Location = New System.Drawing.Point(10, 111)
        Me.lblRicFiscale.Name = "lblRicFiscale"
        Me.lblRicFiscale.Size = New System.Drawing.Size(104, 17)
        Me.lblRicFiscale.TabIndex = 544
        Me.lblRicFiscale.Text = "Doc. Ric. Fiscale: "
        '
        'lblResoalFornitore
        '
        Me.lblResoalFornitore.AutoSize = True
        Me.lblResoalFornitore.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResoalFornitore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResoalFornitore.Location = New System.Drawing.Point(10, 219)
        Me.lblResoalFornitore.Name = "lblResoalFornitore"
        Me.lblResoalFornitore.Size = New System.Drawing.Size(131, 17)
        Me.lblResoalFornitore.TabIndex = 4
        Me.lblResoalFornitore.Text = "Doc. Reso al Fornitore"
        '
        'lblNotadiAccredito
        '
        Me.lblNotadiAccredito.AutoSize = True
        Me.lblNotadiAccredito.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotadiAccredito.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNotadiAccredito.Location = New System.Drawing.Point(10, 183)
        Me.lblNotadiAccredito.Name = "lblNotadiAccredito"
        Me.lblNotadiAccredito.Size = New System.Drawing.Size(106, 17)
        Me.lblNotadiAccredito.TabIndex = 3
        Me.lblNotadiAccredito.Text = "Nota di Accredito"
        '
        'lblVenditaBanco
        '
        Me.lblVenditaBanco.AutoSize = True
        Me.lblVenditaBanco.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVenditaBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVenditaBanco.Location = New System.Drawing.Point(10, 147)
        Me.lblVenditaBanco.Name = "lblVenditaBanco"
        Me.lblVenditaBanco.Size = New System.Drawing.Size(99, 17)
        Me.lblVenditaBanco.TabIndex = 2
        Me.lblVenditaBanco.Text = "Vendita a Banco"
        '
        'lblFattImmAccNotadiAddebito
        '
        Me.lblFattImmAccNotadiAddebito.AutoSize = True
        Me.lblFattImmAccNotadiAddebito.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFattImmAccNotadiAddebito.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFattImmAccNotadiAddebito.Location = New System.Drawing.Point(10, 75)
        Me.lblFattImmAccNotadiAddebito.Name = "lblFattImmAccNotadiAddebito"
        Me.lblFattImmAccNotadiAddebito.Size = New System.Drawing.Size(208, 17)
        Me.lblFattImmAccNotadiAddebito.TabIndex = 1
        Me.lblFattImmAccNotadiAddebito.Text = "Fatt. Imm. / Acc. / Nota di Addebito"
        '
        'lblDDTdiVendita
        '
        Me.lblDDTdiVendita.AutoSize = True
        Me.lblDDTdiVendita.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDTdiVendita.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDTdiVendita.Location = New System.Drawing.Point(10, 39)
        Me.lblDDTdiVendita.Name = "lblDDTdiVendita"
        Me.lblDDTdiVendita.Size = New System.Drawing.Size(144, 17)
        Me.lblDDTdiVendita.TabIndex = 0
        Me.lblDDTdiVendita.Text = "Documento di Trasporto"
        '
        'lblNotadiAccreditodaFornitore
        '
        Me.lblNotadiAccreditodaFornitore.AutoSize = True
        Me.lblNotadiAccreditodaFornitore.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotadiAccreditodaFornitore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNotadiAccreditodaFornitore.Location = New System.Drawing.Point(10, 141)
        Me.lblNotadiAccreditodaFornitore.Name = "lblNotadiAccreditodaFornitore"
        Me.lblNotadiAccreditodaFornitore.Size = New System.Drawing.Size(178, 17)
        Me.lblNotadiAccreditodaFornitore.TabIndex = 3
        Me.lblNotadiAccreditodaFornitore.Text = "Nota di Accredito da Fornitore"
        '
        'lblRegFattdaFornitore
        '
        Me.lblRegFattdaFornitore.AutoSize = True
        Me.lblRegFattdaFornitore.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegFattdaFornitore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRegFattdaFornitore.Location = New System.Drawing.Point(10, 108)
        Me.lblRegFattdaFornitore.Name = "lblRegFattdaFornitore"
        Me.lblRegFattdaFornitore.Size = New System.Drawing.Size(132, 17)
        Me.lblRegFattdaFornitore.TabIndex = 2
        Me.lblRegFattdaFornitore.Text = "Reg. Fatt. da Fornitore"
        '
        'lblFattCaricoMag
        '
        Me.lblFattCaricoMag.AutoSize = True
        Me.lblFattCaricoMag.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFattCaricoMag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFattCaricoMag.Location = New System.Drawing.Point(10, 75)
        Me.lblFattCaricoMag.Name = "lblFattCaricoMag"
        Me.lblFattCaricoMag.Size = New System.Drawing.Size(199, 17)
        Me.lblFattCaricoMag.TabIndex = 1
        Me.lblFattCaricoMag.Text = "Fatt. Fornitore (Carico Magazzino)"
        '
        'lblDDTAcquistodaFornitore
        '
        Me.lblDDTAcquistodaFornitore.AutoSize = True
        Me.lblDDTAcquistodaFornitore.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDTAcquistodaFornitore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDTAcquistodaFornitore.Location = New System.Drawing.Point(10, 42)
        Me.lblDDTAcquistodaFornitore.Name = "lblDDTAcquistodaFornitore"
        Me.lblDDTAcquistodaFornitore.Size = New System.Drawing.Size(165, 17)
        Me.lblDDTAcquistodaFornitore.TabIndex = 0
        Me.lblDDTAcquistodaFornitore.Text = "D.D.T. Acquisto da Fornitore"
        '
        'lblAnno
        '
        Me.lblAnno.AutoSize = True
        Me.lblAnno.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblAnno.ForeColor = System.Drawing.Color.White
        Me.lblAnno.Location = New System.Drawing.Point(171, 3)
        Me.lblAnno.Name = "lblAnno"
        Me.lblAnno.Size = New System.Drawing.Size(74, 25)
        Me.lblAnno.TabIndex = 488
        Me.lblAnno.Text = "ANNO:"
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel5.Controls.Add(Me.lblAnno)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Location = New System.Drawing.Point(319, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(759, 29)
        Me.Panel5.TabIndex = 493
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.panDateRicerca)
        Me.Panel2.Controls.Add(Me.opzMeseCorrente)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.opzAnnoCorrente)
        Me.Panel2.Controls.Add(Me.opzTutti)
        Me.Panel2.Controls.Add(Me.opzDate)
        Me.Panel2.Location = New System.Drawing.Point(6, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(307, 136)
        Me.Panel2.TabIndex = 494
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(-1, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 15)
        Me.Label16.TabIndex = 671
        Me.Label16.Text = "Cerca per periodo"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.lblRicFiscale)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.lblResoalFornitore)
        Me.Panel6.Controls.Add(Me.lblDDTdiVendita)
        Me.Panel6.Controls.Add(Me.lblNotadiAccredito)
        Me.Panel6.Controls.Add(Me.lblFattImmAccNotadiAddebito)
        Me.Panel6.Controls.Add(Me.lblVenditaBanco)
        Me.Panel6.Location = New System.Drawing.Point(6, 146)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(306, 268)
        Me.Panel6.TabIndex = 495
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(159, 15)
        Me.Label2.TabIndex = 672
        Me.Label2.Text = "Doc. di vendita - iva a debito"
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.SystemColors.Control
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.lblNotadiAccreditodaFornitore)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.lblRegFattdaFornitore)
        Me.Panel7.Controls.Add(Me.lblDDTAcquistodaFornitore)
        Me.Panel7.Controls.Add(Me.lblFattCaricoMag)
        Me.Panel7.Location = New System.Drawing.Point(6, 420)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(306, 183)
        Me.Panel7.TabIndex = 496
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(165, 15)
        Me.Label3.TabIndex = 673
        Me.Label3.Text = "Doc. d'acquisto - iva a credito"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.btnStampaDoc)
        Me.Panel4.Controls.Add(Me.btnReportPdf)
        Me.Panel4.Controls.Add(Me.btnClose)
        Me.Panel4.Controls.Add(Me.txtID)
        Me.Panel4.Controls.Add(Me.rptPrimaNota)
        Me.Panel4.Location = New System.Drawing.Point(6, 609)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1072, 48)
        Me.Panel4.TabIndex = 725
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
        Me.btnStampaDoc.Location = New System.Drawing.Point(850, 4)
        Me.btnStampaDoc.Name = "btnStampaDoc"
        Me.btnStampaDoc.Size = New System.Drawing.Size(108, 40)
        Me.btnStampaDoc.TabIndex = 738
        Me.btnStampaDoc.TabStop = False
        Me.btnStampaDoc.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnStampaDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampaDoc.UseVisualStyleBackColor = False
        '
        'btnReportPdf
        '
        Me.btnReportPdf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReportPdf.BackColor = System.Drawing.Color.GhostWhite
        Me.btnReportPdf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReportPdf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReportPdf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReportPdf.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReportPdf.ForeColor = System.Drawing.Color.Black
        Me.btnReportPdf.Image = My.Resources.Resources.w10_pdf_32px
        Me.btnReportPdf.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReportPdf.Location = New System.Drawing.Point(742, 4)
        Me.btnReportPdf.Name = "btnReportPdf"
        Me.btnReportPdf.Size = New System.Drawing.Size(108, 40)
        Me.btnReportPdf.TabIndex = 740
        Me.btnReportPdf.TabStop = False
        Me.btnReportPdf.Text = "Crea PDF"
        Me.btnReportPdf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnReportPdf.UseVisualStyleBackColor = False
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
        Me.btnClose.Location = New System.Drawing.Point(958, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(108, 40)
        Me.btnClose.TabIndex = 739
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDPrimaNota"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDPrimaNotaContabile"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Anno"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Anno"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Data"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Operazione"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Operazione"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "ImportoDoc"
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn5.HeaderText = "Importo Tot."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "ImportoImponibile"
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tot. Imponibile"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "IvaACredito"
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn7.HeaderText = "Iva A Credito"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "IvaADebito"
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn8.HeaderText = "Iva A Debito"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn9.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "TipoDocumento"
        Me.DataGridViewTextBoxColumn10.HeaderText = "TipoDocumento"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "IDCodiceIva"
        Me.DataGridViewTextBoxColumn11.HeaderText = "IDCodiceIva"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Tipologia"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Tipologia"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'panDateRicerca
        '
        Me.panDateRicerca.Controls.Add(Me.EticDataFine)
        Me.panDateRicerca.Controls.Add(Me.eticDataInizio)
        Me.panDateRicerca.Controls.Add(Me.dteDataFine)
        Me.panDateRicerca.Controls.Add(Me.dteDataInizio)
        Me.panDateRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.panDateRicerca.Location = New System.Drawing.Point(7, 77)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.Size = New System.Drawing.Size(263, 53)
        Me.panDateRicerca.TabIndex = 672
        Me.panDateRicerca.Visible = False
        '
        'EticDataFine
        '
        Me.EticDataFine.BackColor = System.Drawing.Color.PapayaWhip
        Me.EticDataFine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EticDataFine.Location = New System.Drawing.Point(141, 8)
        Me.EticDataFine.Name = "EticDataFine"
        Me.EticDataFine.Size = New System.Drawing.Size(98, 15)
        Me.EticDataFine.TabIndex = 566
        Me.EticDataFine.Text = "Data Fine"
        Me.EticDataFine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'eticDataInizio
        '
        Me.eticDataInizio.BackColor = System.Drawing.Color.PapayaWhip
        Me.eticDataInizio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eticDataInizio.Location = New System.Drawing.Point(24, 8)
        Me.eticDataInizio.Name = "eticDataInizio"
        Me.eticDataInizio.Size = New System.Drawing.Size(103, 15)
        Me.eticDataInizio.TabIndex = 565
        Me.eticDataInizio.Text = "Data Inizio"
        Me.eticDataInizio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'PrimaNotaIVA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1084, 661)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.dgPrimaNota)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "PrimaNotaIVA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Prima Nota IVA"
        CType(Me.TabPrimaNotaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgPrimaNota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.panDateRicerca.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rptPrimaNota As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents txtID As TextBox
    Friend WithEvents opzTutti As RadioButton
    Friend WithEvents opzAnnoCorrente As RadioButton
    Friend WithEvents opzMeseCorrente As RadioButton
    Friend WithEvents Label9 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents dgPrimaNota As DataGridView
    Friend WithEvents TabPrimaNotaBindingSource As BindingSource
    Friend WithEvents lblAnno As Label
    Friend WithEvents opzDate As RadioButton
    Friend WithEvents Panel5 As Panel
    Friend WithEvents lblNotadiAccredito As Label
    Friend WithEvents lblVenditaBanco As Label
    Friend WithEvents lblFattImmAccNotadiAddebito As Label
    Friend WithEvents lblDDTdiVendita As Label
    Friend WithEvents lblNotadiAccreditodaFornitore As Label
    Friend WithEvents lblRegFattdaFornitore As Label
    Friend WithEvents lblFattCaricoMag As Label
    Friend WithEvents lblDDTAcquistodaFornitore As Label
    Friend WithEvents lblResoalFornitore As Label
    Friend WithEvents lblRicFiscale As Label
    Friend WithEvents txtTotImportoDoc As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txttotIvaADebito As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtTotIvaACredito As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtSaldoTotIva As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label16 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnStampaDoc As Button
    Friend WithEvents btnReportPdf As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents col_IDPrimaNota As DataGridViewTextBoxColumn
    Friend WithEvents Anno As DataGridViewTextBoxColumn
    Friend WithEvents Data As DataGridViewTextBoxColumn
    Friend WithEvents Operazione As DataGridViewTextBoxColumn
    Friend WithEvents col_Importo As DataGridViewTextBoxColumn
    Friend WithEvents col_ImportoImponibile As DataGridViewTextBoxColumn
    Friend WithEvents col_IvaACredito As DataGridViewTextBoxColumn
    Friend WithEvents col_IvaADebito As DataGridViewTextBoxColumn
    Friend WithEvents col_IDDocumento As DataGridViewTextBoxColumn
    Friend WithEvents col_TipoDocumento As DataGridViewTextBoxColumn
    Friend WithEvents col_IDCodiceIva As DataGridViewTextBoxColumn
    Friend WithEvents col_Tipologia As DataGridViewTextBoxColumn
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
    Friend WithEvents panDateRicerca As Panel
    Friend WithEvents EticDataFine As Label
    Friend WithEvents eticDataInizio As Label
    Friend WithEvents dteDataFine As DateTimePicker
    Friend WithEvents dteDataInizio As DateTimePicker
End Class
