<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDettRate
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDettRate))
        Me.dgRatePagamenti = New System.Windows.Forms.DataGridView()
        Me.PanTotaliRate = New System.Windows.Forms.Panel()
        Me.lblNotaRate = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.txtTotImportoPagamento = New System.Windows.Forms.TextBox()
        Me.txtTotImportoRate = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAcconto = New System.Windows.Forms.TextBox()
        Me.panStatoDoc = New System.Windows.Forms.Panel()
        Me.txtDataSaldoDoc = New System.Windows.Forms.MaskedTextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.linkModDataSaldoDoc = New System.Windows.Forms.LinkLabel()
        Me.panInfoPagDoc = New System.Windows.Forms.Panel()
        Me.opzDocSaldato = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSaldato = New System.Windows.Forms.TextBox()
        Me.txtDaSaldare = New System.Windows.Forms.TextBox()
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
        Me.btnAcconto = New System.Windows.Forms.Button()
        Me.btnAggiungiPagamento = New System.Windows.Forms.Button()
        Me.btnEliminaPagamento = New System.Windows.Forms.Button()
        Me.btnModificaPagamento = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnCLose = New System.Windows.Forms.Button()
        Me.dgIDPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgIDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgIDModPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDataRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDataPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgImportoRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDescrizionePagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgTipoPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgAcconto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgSaldato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgEntrata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgUscita = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgTipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDescrizioneDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgNumeroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgImportoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgIDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgIDFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgRagSociale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDataFattura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgAccreditoInConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgTipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgBloccato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgImportoSaldato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgImportoResiduo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgIDBancaNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgIDBancaAzienda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDescrBancaAzienda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDescrbancaNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDataVersAssegni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAssegnoIncassato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colRibaEmessa = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        CType(Me.dgRatePagamenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanTotaliRate.SuspendLayout()
        Me.panStatoDoc.SuspendLayout()
        Me.panInfoPagDoc.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgRatePagamenti
        '
        Me.dgRatePagamenti.AllowUserToAddRows = False
        Me.dgRatePagamenti.AllowUserToDeleteRows = False
        Me.dgRatePagamenti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgRatePagamenti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgRatePagamenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgRatePagamenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgIDPagamento, Me.dgIDDocumento, Me.dgIDModPagamento, Me.dgDataRata, Me.dgDataPagamento, Me.dgImportoRata, Me.dgDescrizionePagamento, Me.dgTipoPagamento, Me.dgAcconto, Me.dgSaldato, Me.dgEntrata, Me.dgUscita, Me.dgTipoDocumento, Me.dgDescrizioneDoc, Me.dgNumeroDocumento, Me.dgImportoDocumento, Me.dgIDAnagrafica, Me.dgIDFornitore, Me.dgRagSociale, Me.dgDataFattura, Me.dgAccreditoInConto, Me.dgTipoConto, Me.dgBloccato, Me.dgImportoSaldato, Me.dgImportoResiduo, Me.dgIDBancaNominativo, Me.dgIDBancaAzienda, Me.dgDescrBancaAzienda, Me.dgDescrbancaNominativo, Me.dgNote, Me.ColDataVersAssegni, Me.ColAssegnoIncassato, Me.colRibaEmessa})
        Me.dgRatePagamenti.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgRatePagamenti.Location = New System.Drawing.Point(3, 4)
        Me.dgRatePagamenti.MultiSelect = False
        Me.dgRatePagamenti.Name = "dgRatePagamenti"
        Me.dgRatePagamenti.ReadOnly = True
        Me.dgRatePagamenti.RowHeadersVisible = False
        Me.dgRatePagamenti.RowHeadersWidth = 4
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgRatePagamenti.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgRatePagamenti.RowTemplate.Height = 20
        Me.dgRatePagamenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgRatePagamenti.Size = New System.Drawing.Size(767, 210)
        Me.dgRatePagamenti.TabIndex = 483
        '
        'PanTotaliRate
        '
        Me.PanTotaliRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanTotaliRate.BackColor = System.Drawing.SystemColors.Control
        Me.PanTotaliRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanTotaliRate.Controls.Add(Me.lblNotaRate)
        Me.PanTotaliRate.Controls.Add(Me.Label76)
        Me.PanTotaliRate.Controls.Add(Me.txtTotImportoPagamento)
        Me.PanTotaliRate.Controls.Add(Me.txtTotImportoRate)
        Me.PanTotaliRate.Controls.Add(Me.Label3)
        Me.PanTotaliRate.Controls.Add(Me.txtAcconto)
        Me.PanTotaliRate.Controls.Add(Me.panStatoDoc)
        Me.PanTotaliRate.Controls.Add(Me.Label7)
        Me.PanTotaliRate.Controls.Add(Me.Label6)
        Me.PanTotaliRate.Controls.Add(Me.txtSaldato)
        Me.PanTotaliRate.Controls.Add(Me.txtDaSaldare)
        Me.PanTotaliRate.Location = New System.Drawing.Point(3, 217)
        Me.PanTotaliRate.Name = "PanTotaliRate"
        Me.PanTotaliRate.Size = New System.Drawing.Size(767, 71)
        Me.PanTotaliRate.TabIndex = 495
        '
        'lblNotaRate
        '
        Me.lblNotaRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNotaRate.AutoSize = True
        Me.lblNotaRate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotaRate.ForeColor = System.Drawing.Color.Blue
        Me.lblNotaRate.Location = New System.Drawing.Point(3, 53)
        Me.lblNotaRate.Name = "lblNotaRate"
        Me.lblNotaRate.Size = New System.Drawing.Size(232, 13)
        Me.lblNotaRate.TabIndex = 901
        Me.lblNotaRate.Text = "Tot. rate è maggiore del Tot. del documento"
        '
        'Label76
        '
        Me.Label76.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(125, 13)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(64, 13)
        Me.Label76.TabIndex = 667
        Me.Label76.Text = "Totale Rate"
        '
        'txtTotImportoPagamento
        '
        Me.txtTotImportoPagamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotImportoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImportoPagamento.ForeColor = System.Drawing.Color.Blue
        Me.txtTotImportoPagamento.Location = New System.Drawing.Point(211, 2)
        Me.txtTotImportoPagamento.Name = "txtTotImportoPagamento"
        Me.txtTotImportoPagamento.Size = New System.Drawing.Size(24, 22)
        Me.txtTotImportoPagamento.TabIndex = 456
        Me.txtTotImportoPagamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotImportoPagamento.Visible = False
        '
        'txtTotImportoRate
        '
        Me.txtTotImportoRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotImportoRate.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtTotImportoRate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImportoRate.ForeColor = System.Drawing.Color.Blue
        Me.txtTotImportoRate.Location = New System.Drawing.Point(121, 30)
        Me.txtTotImportoRate.Name = "txtTotImportoRate"
        Me.txtTotImportoRate.ReadOnly = True
        Me.txtTotImportoRate.Size = New System.Drawing.Size(109, 22)
        Me.txtTotImportoRate.TabIndex = 666
        Me.txtTotImportoRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 665
        Me.Label3.Text = "Totale Acconto"
        '
        'txtAcconto
        '
        Me.txtAcconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAcconto.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtAcconto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcconto.ForeColor = System.Drawing.Color.Blue
        Me.txtAcconto.Location = New System.Drawing.Point(6, 30)
        Me.txtAcconto.Name = "txtAcconto"
        Me.txtAcconto.ReadOnly = True
        Me.txtAcconto.Size = New System.Drawing.Size(109, 22)
        Me.txtAcconto.TabIndex = 664
        Me.txtAcconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'panStatoDoc
        '
        Me.panStatoDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panStatoDoc.Controls.Add(Me.txtDataSaldoDoc)
        Me.panStatoDoc.Controls.Add(Me.Label43)
        Me.panStatoDoc.Controls.Add(Me.linkModDataSaldoDoc)
        Me.panStatoDoc.Controls.Add(Me.panInfoPagDoc)
        Me.panStatoDoc.Location = New System.Drawing.Point(472, -1)
        Me.panStatoDoc.Name = "panStatoDoc"
        Me.panStatoDoc.Size = New System.Drawing.Size(288, 70)
        Me.panStatoDoc.TabIndex = 663
        '
        'txtDataSaldoDoc
        '
        Me.txtDataSaldoDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDataSaldoDoc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDataSaldoDoc.Enabled = False
        Me.txtDataSaldoDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataSaldoDoc.Location = New System.Drawing.Point(8, 31)
        Me.txtDataSaldoDoc.Mask = "00/00/0000"
        Me.txtDataSaldoDoc.Name = "txtDataSaldoDoc"
        Me.txtDataSaldoDoc.Size = New System.Drawing.Size(99, 22)
        Me.txtDataSaldoDoc.TabIndex = 658
        Me.txtDataSaldoDoc.ValidatingType = GetType(Date)
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(8, 13)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(89, 13)
        Me.Label43.TabIndex = 659
        Me.Label43.Text = "Data Saldo Doc."
        '
        'linkModDataSaldoDoc
        '
        Me.linkModDataSaldoDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linkModDataSaldoDoc.AutoSize = True
        Me.linkModDataSaldoDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkModDataSaldoDoc.Location = New System.Drawing.Point(4, 55)
        Me.linkModDataSaldoDoc.Name = "linkModDataSaldoDoc"
        Me.linkModDataSaldoDoc.Size = New System.Drawing.Size(55, 13)
        Me.linkModDataSaldoDoc.TabIndex = 660
        Me.linkModDataSaldoDoc.TabStop = True
        Me.linkModDataSaldoDoc.Text = "Aggiorna"
        '
        'panInfoPagDoc
        '
        Me.panInfoPagDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panInfoPagDoc.BackColor = System.Drawing.Color.LightSalmon
        Me.panInfoPagDoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panInfoPagDoc.Controls.Add(Me.opzDocSaldato)
        Me.panInfoPagDoc.Controls.Add(Me.Label62)
        Me.panInfoPagDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panInfoPagDoc.Location = New System.Drawing.Point(125, 13)
        Me.panInfoPagDoc.Name = "panInfoPagDoc"
        Me.panInfoPagDoc.Size = New System.Drawing.Size(144, 45)
        Me.panInfoPagDoc.TabIndex = 651
        '
        'opzDocSaldato
        '
        Me.opzDocSaldato.AutoSize = True
        Me.opzDocSaldato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDocSaldato.Enabled = False
        Me.opzDocSaldato.Location = New System.Drawing.Point(37, 23)
        Me.opzDocSaldato.Name = "opzDocSaldato"
        Me.opzDocSaldato.Size = New System.Drawing.Size(65, 17)
        Me.opzDocSaldato.TabIndex = 639
        Me.opzDocSaldato.TabStop = False
        Me.opzDocSaldato.Text = "Saldato"
        Me.opzDocSaldato.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label62.Location = New System.Drawing.Point(9, 5)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(127, 15)
        Me.Label62.TabIndex = 627
        Me.Label62.Text = "Stato Pagamento Doc."
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(350, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 586
        Me.Label7.Text = "Da Saldare"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(237, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 585
        Me.Label6.Text = "Saldato"
        '
        'txtSaldato
        '
        Me.txtSaldato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSaldato.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSaldato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldato.ForeColor = System.Drawing.Color.Green
        Me.txtSaldato.Location = New System.Drawing.Point(236, 30)
        Me.txtSaldato.Name = "txtSaldato"
        Me.txtSaldato.ReadOnly = True
        Me.txtSaldato.Size = New System.Drawing.Size(109, 22)
        Me.txtSaldato.TabIndex = 452
        Me.txtSaldato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDaSaldare
        '
        Me.txtDaSaldare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaSaldare.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDaSaldare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaSaldare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDaSaldare.Location = New System.Drawing.Point(351, 30)
        Me.txtDaSaldare.Name = "txtDaSaldare"
        Me.txtDaSaldare.ReadOnly = True
        Me.txtDaSaldare.Size = New System.Drawing.Size(116, 22)
        Me.txtDaSaldare.TabIndex = 454
        Me.txtDaSaldare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDPagamento"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDModPagamento"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle14.Format = "d"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Scad. Rata"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn4.Width = 90
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Pagamento"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn6.HeaderText = "Importo Rata"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Descrizione Pagamento"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Tipo Pagamento"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "TipoDocumento"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "DescrizioneDoc"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 150
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "NumeroDocumento"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn12.HeaderText = "ImportoDocumento"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "IDFornitore"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "RagSociale"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "DataFattura"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Accredito In Conto"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn17.Width = 110
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle4.NullValue = "0"
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn18.HeaderText = "TipoConto"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn19.HeaderText = "Importo Saldato"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 120
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn20.HeaderText = "Imp. Rata Residuo"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "IDBancaNominativo"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "IDBancaAzienda"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Dati Banca Ns. Azienda"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 200
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Dati Banca Cliente"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 200
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 300
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Data versamento assegni"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'btnAcconto
        '
        Me.btnAcconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAcconto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAcconto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAcconto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAcconto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAcconto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAcconto.ForeColor = System.Drawing.Color.Black
        Me.btnAcconto.Image = My.Resources.Resources.w10_deposit_32px
        Me.btnAcconto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAcconto.Location = New System.Drawing.Point(160, 2)
        Me.btnAcconto.Name = "btnAcconto"
        Me.btnAcconto.Size = New System.Drawing.Size(120, 40)
        Me.btnAcconto.TabIndex = 504
        Me.btnAcconto.Text = "Inserisci" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Acconto"
        Me.btnAcconto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAcconto.UseVisualStyleBackColor = False
        '
        'btnAggiungiPagamento
        '
        Me.btnAggiungiPagamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiungiPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungiPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungiPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungiPagamento.Image = My.Resources.Resources.w10_time_limit_32px
        Me.btnAggiungiPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungiPagamento.Location = New System.Drawing.Point(280, 2)
        Me.btnAggiungiPagamento.Name = "btnAggiungiPagamento"
        Me.btnAggiungiPagamento.Size = New System.Drawing.Size(120, 40)
        Me.btnAggiungiPagamento.TabIndex = 501
        Me.btnAggiungiPagamento.Text = "Aggiungi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Scadenza"
        Me.btnAggiungiPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungiPagamento.UseVisualStyleBackColor = False
        '
        'btnEliminaPagamento
        '
        Me.btnEliminaPagamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminaPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEliminaPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEliminaPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminaPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminaPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminaPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnEliminaPagamento.Image = My.Resources.Resources.w10_cancel_32px
        Me.btnEliminaPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminaPagamento.Location = New System.Drawing.Point(520, 2)
        Me.btnEliminaPagamento.Name = "btnEliminaPagamento"
        Me.btnEliminaPagamento.Size = New System.Drawing.Size(120, 40)
        Me.btnEliminaPagamento.TabIndex = 503
        Me.btnEliminaPagamento.Text = "Elimina"
        Me.btnEliminaPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminaPagamento.UseVisualStyleBackColor = False
        '
        'btnModificaPagamento
        '
        Me.btnModificaPagamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModificaPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModificaPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModificaPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificaPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModificaPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificaPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnModificaPagamento.Image = My.Resources.Resources.w10_edit_property_32px
        Me.btnModificaPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModificaPagamento.Location = New System.Drawing.Point(400, 2)
        Me.btnModificaPagamento.Name = "btnModificaPagamento"
        Me.btnModificaPagamento.Size = New System.Drawing.Size(120, 40)
        Me.btnModificaPagamento.TabIndex = 502
        Me.btnModificaPagamento.Text = "Modifica"
        Me.btnModificaPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnModificaPagamento.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnEliminaPagamento)
        Me.Panel1.Controls.Add(Me.btnAcconto)
        Me.Panel1.Controls.Add(Me.btnCLose)
        Me.Panel1.Controls.Add(Me.btnModificaPagamento)
        Me.Panel1.Controls.Add(Me.btnAggiungiPagamento)
        Me.Panel1.Location = New System.Drawing.Point(3, 293)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(767, 44)
        Me.Panel1.TabIndex = 727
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
        Me.btnCLose.Location = New System.Drawing.Point(640, 2)
        Me.btnCLose.Name = "btnCLose"
        Me.btnCLose.Size = New System.Drawing.Size(120, 40)
        Me.btnCLose.TabIndex = 889
        Me.btnCLose.Text = "Chiudi"
        Me.btnCLose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCLose.UseVisualStyleBackColor = False
        '
        'dgIDPagamento
        '
        Me.dgIDPagamento.HeaderText = "IDPagamento"
        Me.dgIDPagamento.Name = "dgIDPagamento"
        Me.dgIDPagamento.ReadOnly = True
        Me.dgIDPagamento.Width = 80
        '
        'dgIDDocumento
        '
        Me.dgIDDocumento.HeaderText = "IDDocumento"
        Me.dgIDDocumento.Name = "dgIDDocumento"
        Me.dgIDDocumento.ReadOnly = True
        Me.dgIDDocumento.Visible = False
        Me.dgIDDocumento.Width = 80
        '
        'dgIDModPagamento
        '
        Me.dgIDModPagamento.HeaderText = "IDModPagamento"
        Me.dgIDModPagamento.Name = "dgIDModPagamento"
        Me.dgIDModPagamento.ReadOnly = True
        Me.dgIDModPagamento.Visible = False
        '
        'dgDataRata
        '
        DataGridViewCellStyle7.Format = "d"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.dgDataRata.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgDataRata.HeaderText = "Data Scad. Rata"
        Me.dgDataRata.Name = "dgDataRata"
        Me.dgDataRata.ReadOnly = True
        Me.dgDataRata.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.dgDataRata.Width = 90
        '
        'dgDataPagamento
        '
        DataGridViewCellStyle8.Format = "d"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.dgDataPagamento.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgDataPagamento.HeaderText = "Data Pagamento"
        Me.dgDataPagamento.Name = "dgDataPagamento"
        Me.dgDataPagamento.ReadOnly = True
        Me.dgDataPagamento.Width = 80
        '
        'dgImportoRata
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.dgImportoRata.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgImportoRata.HeaderText = "Importo Rata"
        Me.dgImportoRata.Name = "dgImportoRata"
        Me.dgImportoRata.ReadOnly = True
        Me.dgImportoRata.Width = 80
        '
        'dgDescrizionePagamento
        '
        Me.dgDescrizionePagamento.HeaderText = "Descrizione Pagamento"
        Me.dgDescrizionePagamento.Name = "dgDescrizionePagamento"
        Me.dgDescrizionePagamento.ReadOnly = True
        Me.dgDescrizionePagamento.Visible = False
        Me.dgDescrizionePagamento.Width = 150
        '
        'dgTipoPagamento
        '
        Me.dgTipoPagamento.HeaderText = "Tipo Pagamento"
        Me.dgTipoPagamento.Name = "dgTipoPagamento"
        Me.dgTipoPagamento.ReadOnly = True
        '
        'dgAcconto
        '
        Me.dgAcconto.HeaderText = "Acconto"
        Me.dgAcconto.Name = "dgAcconto"
        Me.dgAcconto.ReadOnly = True
        Me.dgAcconto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgAcconto.Width = 50
        '
        'dgSaldato
        '
        Me.dgSaldato.FalseValue = "False"
        Me.dgSaldato.HeaderText = "Saldato"
        Me.dgSaldato.Name = "dgSaldato"
        Me.dgSaldato.ReadOnly = True
        Me.dgSaldato.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgSaldato.TrueValue = "True"
        Me.dgSaldato.Width = 50
        '
        'dgEntrata
        '
        Me.dgEntrata.HeaderText = "Entrata"
        Me.dgEntrata.Name = "dgEntrata"
        Me.dgEntrata.ReadOnly = True
        Me.dgEntrata.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgEntrata.Visible = False
        Me.dgEntrata.Width = 50
        '
        'dgUscita
        '
        Me.dgUscita.HeaderText = "Uscita"
        Me.dgUscita.Name = "dgUscita"
        Me.dgUscita.ReadOnly = True
        Me.dgUscita.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUscita.Visible = False
        Me.dgUscita.Width = 50
        '
        'dgTipoDocumento
        '
        Me.dgTipoDocumento.HeaderText = "TipoDocumento"
        Me.dgTipoDocumento.Name = "dgTipoDocumento"
        Me.dgTipoDocumento.ReadOnly = True
        Me.dgTipoDocumento.Visible = False
        '
        'dgDescrizioneDoc
        '
        Me.dgDescrizioneDoc.HeaderText = "DescrizioneDoc"
        Me.dgDescrizioneDoc.Name = "dgDescrizioneDoc"
        Me.dgDescrizioneDoc.ReadOnly = True
        Me.dgDescrizioneDoc.Visible = False
        Me.dgDescrizioneDoc.Width = 150
        '
        'dgNumeroDocumento
        '
        Me.dgNumeroDocumento.HeaderText = "NumeroDocumento"
        Me.dgNumeroDocumento.Name = "dgNumeroDocumento"
        Me.dgNumeroDocumento.ReadOnly = True
        Me.dgNumeroDocumento.Visible = False
        '
        'dgImportoDocumento
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.dgImportoDocumento.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgImportoDocumento.HeaderText = "ImportoDocumento"
        Me.dgImportoDocumento.Name = "dgImportoDocumento"
        Me.dgImportoDocumento.ReadOnly = True
        Me.dgImportoDocumento.Visible = False
        '
        'dgIDAnagrafica
        '
        Me.dgIDAnagrafica.HeaderText = "IDAnagrafica"
        Me.dgIDAnagrafica.Name = "dgIDAnagrafica"
        Me.dgIDAnagrafica.ReadOnly = True
        Me.dgIDAnagrafica.Visible = False
        '
        'dgIDFornitore
        '
        Me.dgIDFornitore.HeaderText = "IDFornitore"
        Me.dgIDFornitore.Name = "dgIDFornitore"
        Me.dgIDFornitore.ReadOnly = True
        Me.dgIDFornitore.Visible = False
        '
        'dgRagSociale
        '
        Me.dgRagSociale.HeaderText = "RagSociale"
        Me.dgRagSociale.Name = "dgRagSociale"
        Me.dgRagSociale.ReadOnly = True
        Me.dgRagSociale.Visible = False
        '
        'dgDataFattura
        '
        Me.dgDataFattura.HeaderText = "DataFattura"
        Me.dgDataFattura.Name = "dgDataFattura"
        Me.dgDataFattura.ReadOnly = True
        Me.dgDataFattura.Visible = False
        '
        'dgAccreditoInConto
        '
        Me.dgAccreditoInConto.HeaderText = "Accredito In Conto"
        Me.dgAccreditoInConto.Name = "dgAccreditoInConto"
        Me.dgAccreditoInConto.ReadOnly = True
        Me.dgAccreditoInConto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgAccreditoInConto.Width = 80
        '
        'dgTipoConto
        '
        DataGridViewCellStyle11.NullValue = "0"
        Me.dgTipoConto.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgTipoConto.HeaderText = "TipoConto"
        Me.dgTipoConto.Name = "dgTipoConto"
        Me.dgTipoConto.ReadOnly = True
        Me.dgTipoConto.Visible = False
        '
        'dgBloccato
        '
        Me.dgBloccato.HeaderText = "Bloccato"
        Me.dgBloccato.Name = "dgBloccato"
        Me.dgBloccato.ReadOnly = True
        Me.dgBloccato.Visible = False
        '
        'dgImportoSaldato
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = "0"
        Me.dgImportoSaldato.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgImportoSaldato.HeaderText = "Importo Saldato"
        Me.dgImportoSaldato.Name = "dgImportoSaldato"
        Me.dgImportoSaldato.ReadOnly = True
        Me.dgImportoSaldato.Visible = False
        Me.dgImportoSaldato.Width = 120
        '
        'dgImportoResiduo
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = "0"
        Me.dgImportoResiduo.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgImportoResiduo.HeaderText = "Imp. Rata Residuo"
        Me.dgImportoResiduo.Name = "dgImportoResiduo"
        Me.dgImportoResiduo.ReadOnly = True
        Me.dgImportoResiduo.Visible = False
        '
        'dgIDBancaNominativo
        '
        Me.dgIDBancaNominativo.HeaderText = "IDBancaNominativo"
        Me.dgIDBancaNominativo.Name = "dgIDBancaNominativo"
        Me.dgIDBancaNominativo.ReadOnly = True
        Me.dgIDBancaNominativo.Visible = False
        '
        'dgIDBancaAzienda
        '
        Me.dgIDBancaAzienda.HeaderText = "IDBancaAzienda"
        Me.dgIDBancaAzienda.Name = "dgIDBancaAzienda"
        Me.dgIDBancaAzienda.ReadOnly = True
        Me.dgIDBancaAzienda.Visible = False
        '
        'dgDescrBancaAzienda
        '
        Me.dgDescrBancaAzienda.HeaderText = "Dati Banca Ns. Azienda"
        Me.dgDescrBancaAzienda.Name = "dgDescrBancaAzienda"
        Me.dgDescrBancaAzienda.ReadOnly = True
        Me.dgDescrBancaAzienda.Visible = False
        Me.dgDescrBancaAzienda.Width = 200
        '
        'dgDescrbancaNominativo
        '
        Me.dgDescrbancaNominativo.HeaderText = "Dati Banca Cliente"
        Me.dgDescrbancaNominativo.Name = "dgDescrbancaNominativo"
        Me.dgDescrbancaNominativo.ReadOnly = True
        Me.dgDescrbancaNominativo.Visible = False
        Me.dgDescrbancaNominativo.Width = 200
        '
        'dgNote
        '
        Me.dgNote.HeaderText = "Note"
        Me.dgNote.Name = "dgNote"
        Me.dgNote.ReadOnly = True
        Me.dgNote.Visible = False
        Me.dgNote.Width = 300
        '
        'ColDataVersAssegni
        '
        Me.ColDataVersAssegni.HeaderText = "Data versamento assegni"
        Me.ColDataVersAssegni.Name = "ColDataVersAssegni"
        Me.ColDataVersAssegni.ReadOnly = True
        '
        'ColAssegnoIncassato
        '
        Me.ColAssegnoIncassato.HeaderText = "Assegno Incassato"
        Me.ColAssegnoIncassato.Name = "ColAssegnoIncassato"
        Me.ColAssegnoIncassato.ReadOnly = True
        Me.ColAssegnoIncassato.Width = 60
        '
        'colRibaEmessa
        '
        Me.colRibaEmessa.HeaderText = "Riba Emessa"
        Me.colRibaEmessa.Name = "colRibaEmessa"
        Me.colRibaEmessa.ReadOnly = True
        Me.colRibaEmessa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colRibaEmessa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colRibaEmessa.Width = 60
        '
        'frmDettRate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(776, 342)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanTotaliRate)
        Me.Controls.Add(Me.dgRatePagamenti)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDettRate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dettaglio pagamenti"
        CType(Me.dgRatePagamenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanTotaliRate.ResumeLayout(False)
        Me.PanTotaliRate.PerformLayout()
        Me.panStatoDoc.ResumeLayout(False)
        Me.panStatoDoc.PerformLayout()
        Me.panInfoPagDoc.ResumeLayout(False)
        Me.panInfoPagDoc.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgRatePagamenti As DataGridView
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
    Friend WithEvents PanTotaliRate As Panel
    Friend WithEvents lblNotaRate As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents txtTotImportoRate As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtAcconto As TextBox
    Friend WithEvents panStatoDoc As Panel
    Friend WithEvents txtDataSaldoDoc As MaskedTextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents linkModDataSaldoDoc As LinkLabel
    Friend WithEvents panInfoPagDoc As Panel
    Friend WithEvents opzDocSaldato As CheckBox
    Friend WithEvents Label62 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtTotImportoPagamento As TextBox
    Friend WithEvents txtSaldato As TextBox
    Friend WithEvents txtDaSaldare As TextBox
    Friend WithEvents btnAcconto As Button
    Friend WithEvents btnAggiungiPagamento As Button
    Friend WithEvents btnEliminaPagamento As Button
    Friend WithEvents btnModificaPagamento As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnCLose As Button
    Friend WithEvents dgIDPagamento As DataGridViewTextBoxColumn
    Friend WithEvents dgIDDocumento As DataGridViewTextBoxColumn
    Friend WithEvents dgIDModPagamento As DataGridViewTextBoxColumn
    Friend WithEvents dgDataRata As DataGridViewTextBoxColumn
    Friend WithEvents dgDataPagamento As DataGridViewTextBoxColumn
    Friend WithEvents dgImportoRata As DataGridViewTextBoxColumn
    Friend WithEvents dgDescrizionePagamento As DataGridViewTextBoxColumn
    Friend WithEvents dgTipoPagamento As DataGridViewTextBoxColumn
    Friend WithEvents dgAcconto As DataGridViewCheckBoxColumn
    Friend WithEvents dgSaldato As DataGridViewCheckBoxColumn
    Friend WithEvents dgEntrata As DataGridViewCheckBoxColumn
    Friend WithEvents dgUscita As DataGridViewCheckBoxColumn
    Friend WithEvents dgTipoDocumento As DataGridViewTextBoxColumn
    Friend WithEvents dgDescrizioneDoc As DataGridViewTextBoxColumn
    Friend WithEvents dgNumeroDocumento As DataGridViewTextBoxColumn
    Friend WithEvents dgImportoDocumento As DataGridViewTextBoxColumn
    Friend WithEvents dgIDAnagrafica As DataGridViewTextBoxColumn
    Friend WithEvents dgIDFornitore As DataGridViewTextBoxColumn
    Friend WithEvents dgRagSociale As DataGridViewTextBoxColumn
    Friend WithEvents dgDataFattura As DataGridViewTextBoxColumn
    Friend WithEvents dgAccreditoInConto As DataGridViewTextBoxColumn
    Friend WithEvents dgTipoConto As DataGridViewTextBoxColumn
    Friend WithEvents dgBloccato As DataGridViewCheckBoxColumn
    Friend WithEvents dgImportoSaldato As DataGridViewTextBoxColumn
    Friend WithEvents dgImportoResiduo As DataGridViewTextBoxColumn
    Friend WithEvents dgIDBancaNominativo As DataGridViewTextBoxColumn
    Friend WithEvents dgIDBancaAzienda As DataGridViewTextBoxColumn
    Friend WithEvents dgDescrBancaAzienda As DataGridViewTextBoxColumn
    Friend WithEvents dgDescrbancaNominativo As DataGridViewTextBoxColumn
    Friend WithEvents dgNote As DataGridViewTextBoxColumn
    Friend WithEvents ColDataVersAssegni As DataGridViewTextBoxColumn
    Friend WithEvents ColAssegnoIncassato As DataGridViewCheckBoxColumn
    Friend WithEvents colRibaEmessa As DataGridViewCheckBoxColumn
End Class
