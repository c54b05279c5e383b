Partial Class frmInsBuono
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  Non modificarla
    'nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle97 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle99 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle102 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle103 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsBuono))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgElencoBuoniCliente = New System.Windows.Forms.DataGridView()
        Me.colIDBuono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDataRegistrazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDataScadenzaBuono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotaleCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDCodiceIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotaleCreditoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotaleResiduo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotaleResiduoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colElimina = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.dteDataScad = New System.Windows.Forms.DateTimePicker()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtDataScadenza = New System.Windows.Forms.MaskedTextBox()
        Me.txtCreditoIvato = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbCodiceIVA = New System.Windows.Forms.ComboBox()
        Me.txtCredito = New System.Windows.Forms.TextBox()
        Me.txtPrzAcq4Dec = New System.Windows.Forms.TextBox()
        Me.btnDescIVA = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblErrBarcode = New System.Windows.Forms.Label()
        Me.txtInsBarcode = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.lblInsDichiarazione = New System.Windows.Forms.Label()
        Me.lnkGeneraBarcode = New System.Windows.Forms.LinkLabel()
        Me.btnInsBuono = New System.Windows.Forms.Button()
        Me.lnk_visAnagrConUgualeCF_piva = New System.Windows.Forms.Label()
        Me.lblErrCF = New System.Windows.Forms.Label()
        Me.lnk_visAnagrConUgualeCF_piva1 = New System.Windows.Forms.Label()
        Me.lblErrPiva = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPIVACL = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCFCL = New System.Windows.Forms.TextBox()
        Me.txtRagSocialeCL = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbTipologiaSoggetto = New System.Windows.Forms.ComboBox()
        Me.txtEmailCL = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCellulareCL = New System.Windows.Forms.TextBox()
        Me.Cellulare = New System.Windows.Forms.Label()
        Me.txtCittà = New System.Windows.Forms.TextBox()
        Me.btnElencoComuni = New System.Windows.Forms.Button()
        Me.txtCAPCL = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPrCL = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtIndirizzoCL = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.txtCognome = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtIDAnagrafica = New System.Windows.Forms.TextBox()
        Me.btnClienti = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.txtPEC = New System.Windows.Forms.TextBox()
        Me.txtCodUfficioPA = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtNazione = New System.Windows.Forms.TextBox()
        Me.btnStato = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.panAltreInfo = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lnkAltreInfo = New System.Windows.Forms.LinkLabel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.dgElencoBuoniCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panAltreInfo.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.dgElencoBuoniCliente)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel1.Location = New System.Drawing.Point(6, 149)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(576, 302)
        Me.Panel1.TabIndex = 2
        '
        'dgElencoBuoniCliente
        '
        Me.dgElencoBuoniCliente.AllowUserToAddRows = False
        Me.dgElencoBuoniCliente.AllowUserToDeleteRows = False
        DataGridViewCellStyle57.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgElencoBuoniCliente.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle57
        Me.dgElencoBuoniCliente.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle58.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle58.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle58.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle58.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle58.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle58.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElencoBuoniCliente.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle58
        Me.dgElencoBuoniCliente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElencoBuoniCliente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIDBuono, Me.colIDAnagrafica, Me.colDataRegistrazione, Me.colDataScadenzaBuono, Me.colBarcode, Me.colTotaleCredito, Me.colIDCodiceIva, Me.colTotaleCreditoIvato, Me.colTotaleResiduo, Me.colTotaleResiduoIvato, Me.colElimina})
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle59.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgElencoBuoniCliente.DefaultCellStyle = DataGridViewCellStyle59
        Me.dgElencoBuoniCliente.Location = New System.Drawing.Point(8, 150)
        Me.dgElencoBuoniCliente.Name = "dgElencoBuoniCliente"
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle60.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle60.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElencoBuoniCliente.RowHeadersDefaultCellStyle = DataGridViewCellStyle60
        Me.dgElencoBuoniCliente.RowHeadersVisible = False
        Me.dgElencoBuoniCliente.Size = New System.Drawing.Size(558, 138)
        Me.dgElencoBuoniCliente.TabIndex = 965
        '
        'colIDBuono
        '
        Me.colIDBuono.DataPropertyName = "IDBuono"
        Me.colIDBuono.HeaderText = "IDBuono"
        Me.colIDBuono.Name = "colIDBuono"
        Me.colIDBuono.ReadOnly = True
        Me.colIDBuono.Visible = False
        '
        'colIDAnagrafica
        '
        Me.colIDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.colIDAnagrafica.HeaderText = "IDAnagrafica"
        Me.colIDAnagrafica.Name = "colIDAnagrafica"
        Me.colIDAnagrafica.ReadOnly = True
        Me.colIDAnagrafica.Visible = False
        '
        'colDataRegistrazione
        '
        Me.colDataRegistrazione.DataPropertyName = "Data"
        DataGridViewCellStyle61.Format = "d"
        DataGridViewCellStyle61.NullValue = Nothing
        Me.colDataRegistrazione.DefaultCellStyle = DataGridViewCellStyle61
        Me.colDataRegistrazione.HeaderText = "Data"
        Me.colDataRegistrazione.Name = "colDataRegistrazione"
        Me.colDataRegistrazione.ReadOnly = True
        Me.colDataRegistrazione.Width = 80
        '
        'colDataScadenzaBuono
        '
        Me.colDataScadenzaBuono.DataPropertyName = "DataScadenzaBuono"
        Me.colDataScadenzaBuono.HeaderText = "Data Scadenza"
        Me.colDataScadenzaBuono.Name = "colDataScadenzaBuono"
        Me.colDataScadenzaBuono.ReadOnly = True
        Me.colDataScadenzaBuono.Width = 80
        '
        'colBarcode
        '
        Me.colBarcode.DataPropertyName = "Barcode"
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colBarcode.DefaultCellStyle = DataGridViewCellStyle62
        Me.colBarcode.HeaderText = "Barcode Buono"
        Me.colBarcode.Name = "colBarcode"
        '
        'colTotaleCredito
        '
        Me.colTotaleCredito.DataPropertyName = "TotaleCredito"
        Me.colTotaleCredito.HeaderText = "Totale Credito(imponibile)"
        Me.colTotaleCredito.Name = "colTotaleCredito"
        Me.colTotaleCredito.ReadOnly = True
        Me.colTotaleCredito.Visible = False
        '
        'colIDCodiceIva
        '
        Me.colIDCodiceIva.DataPropertyName = "IDCodiceIva"
        Me.colIDCodiceIva.HeaderText = "colIDCodiceIva"
        Me.colIDCodiceIva.Name = "colIDCodiceIva"
        Me.colIDCodiceIva.ReadOnly = True
        Me.colIDCodiceIva.Visible = False
        '
        'colTotaleCreditoIvato
        '
        Me.colTotaleCreditoIvato.DataPropertyName = "TotaleCreditoIvato"
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTotaleCreditoIvato.DefaultCellStyle = DataGridViewCellStyle63
        Me.colTotaleCreditoIvato.HeaderText = "Totale Credito"
        Me.colTotaleCreditoIvato.Name = "colTotaleCreditoIvato"
        Me.colTotaleCreditoIvato.ReadOnly = True
        '
        'colTotaleResiduo
        '
        Me.colTotaleResiduo.DataPropertyName = "TotaleResiduo"
        Me.colTotaleResiduo.HeaderText = "Totale Residuo(imponibile)"
        Me.colTotaleResiduo.Name = "colTotaleResiduo"
        Me.colTotaleResiduo.ReadOnly = True
        Me.colTotaleResiduo.Visible = False
        '
        'colTotaleResiduoIvato
        '
        Me.colTotaleResiduoIvato.DataPropertyName = "TotaleResiduoIvato"
        DataGridViewCellStyle97.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTotaleResiduoIvato.DefaultCellStyle = DataGridViewCellStyle97
        Me.colTotaleResiduoIvato.HeaderText = "Totale Residuo"
        Me.colTotaleResiduoIvato.Name = "colTotaleResiduoIvato"
        Me.colTotaleResiduoIvato.ReadOnly = True
        '
        'colElimina
        '
        Me.colElimina.HeaderText = "Elimina"
        Me.colElimina.Image = Global.GalsaNor.My.Resources.Resources.img_del_in_dg
        Me.colElimina.Name = "colElimina"
        Me.colElimina.ReadOnly = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Panel3)
        Me.Panel6.Controls.Add(Me.cmbCodiceIVA)
        Me.Panel6.Controls.Add(Me.txtCredito)
        Me.Panel6.Controls.Add(Me.txtPrzAcq4Dec)
        Me.Panel6.Controls.Add(Me.btnDescIVA)
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.lblErrBarcode)
        Me.Panel6.Controls.Add(Me.txtInsBarcode)
        Me.Panel6.Controls.Add(Me.Label87)
        Me.Panel6.Controls.Add(Me.lblInsDichiarazione)
        Me.Panel6.Controls.Add(Me.lnkGeneraBarcode)
        Me.Panel6.Controls.Add(Me.btnInsBuono)
        Me.Panel6.Location = New System.Drawing.Point(9, 8)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(557, 136)
        Me.Panel6.TabIndex = 964
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.dteDataScad)
        Me.Panel3.Controls.Add(Me.Label42)
        Me.Panel3.Controls.Add(Me.txtDataScadenza)
        Me.Panel3.Controls.Add(Me.txtCreditoIvato)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.ForeColor = System.Drawing.Color.White
        Me.Panel3.Location = New System.Drawing.Point(15, 71)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(274, 58)
        Me.Panel3.TabIndex = 929
        '
        'dteDataScad
        '
        Me.dteDataScad.CalendarFont = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.dteDataScad.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.dteDataScad.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataScad.Location = New System.Drawing.Point(228, 25)
        Me.dteDataScad.Name = "dteDataScad"
        Me.dteDataScad.Size = New System.Drawing.Size(17, 22)
        Me.dteDataScad.TabIndex = 924
        Me.dteDataScad.TabStop = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label42.Location = New System.Drawing.Point(163, 7)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(82, 13)
        Me.Label42.TabIndex = 925
        Me.Label42.Text = "Data Scadenza"
        '
        'txtDataScadenza
        '
        Me.txtDataScadenza.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDataScadenza.Location = New System.Drawing.Point(164, 25)
        Me.txtDataScadenza.Mask = "00/00/0000"
        Me.txtDataScadenza.Name = "txtDataScadenza"
        Me.txtDataScadenza.Size = New System.Drawing.Size(81, 22)
        Me.txtDataScadenza.TabIndex = 923
        Me.txtDataScadenza.ValidatingType = GetType(Date)
        '
        'txtCreditoIvato
        '
        Me.txtCreditoIvato.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditoIvato.Location = New System.Drawing.Point(30, 22)
        Me.txtCreditoIvato.MaxLength = 17
        Me.txtCreditoIvato.Name = "txtCreditoIvato"
        Me.txtCreditoIvato.Size = New System.Drawing.Size(119, 29)
        Me.txtCreditoIvato.TabIndex = 921
        Me.txtCreditoIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(47, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 13)
        Me.Label11.TabIndex = 922
        Me.Label11.Text = "Credito con iva"
        '
        'cmbCodiceIVA
        '
        Me.cmbCodiceIVA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCodiceIVA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCodiceIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodiceIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiceIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCodiceIVA.FormattingEnabled = True
        Me.cmbCodiceIVA.Location = New System.Drawing.Point(309, 36)
        Me.cmbCodiceIVA.Name = "cmbCodiceIVA"
        Me.cmbCodiceIVA.Size = New System.Drawing.Size(190, 21)
        Me.cmbCodiceIVA.TabIndex = 927
        Me.cmbCodiceIVA.TabStop = False
        '
        'txtCredito
        '
        Me.txtCredito.Location = New System.Drawing.Point(515, 77)
        Me.txtCredito.MaxLength = 17
        Me.txtCredito.Name = "txtCredito"
        Me.txtCredito.Size = New System.Drawing.Size(25, 22)
        Me.txtCredito.TabIndex = 1
        Me.txtCredito.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCredito.Visible = False
        '
        'txtPrzAcq4Dec
        '
        Me.txtPrzAcq4Dec.AcceptsReturn = True
        Me.txtPrzAcq4Dec.AcceptsTab = True
        Me.txtPrzAcq4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzAcq4Dec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtPrzAcq4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzAcq4Dec.Location = New System.Drawing.Point(485, 101)
        Me.txtPrzAcq4Dec.Name = "txtPrzAcq4Dec"
        Me.txtPrzAcq4Dec.Size = New System.Drawing.Size(55, 22)
        Me.txtPrzAcq4Dec.TabIndex = 926
        Me.txtPrzAcq4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrzAcq4Dec.Visible = False
        '
        'btnDescIVA
        '
        Me.btnDescIVA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDescIVA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDescIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDescIVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDescIVA.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnDescIVA.Location = New System.Drawing.Point(510, 31)
        Me.btnDescIVA.Name = "btnDescIVA"
        Me.btnDescIVA.Size = New System.Drawing.Size(30, 30)
        Me.btnDescIVA.TabIndex = 928
        Me.btnDescIVA.TabStop = False
        Me.btnDescIVA.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(310, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 925
        Me.Label9.Text = "Aliq. IVA (%)"
        '
        'lblErrBarcode
        '
        Me.lblErrBarcode.BackColor = System.Drawing.Color.Transparent
        Me.lblErrBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrBarcode.ForeColor = System.Drawing.Color.Red
        Me.lblErrBarcode.Location = New System.Drawing.Point(15, 0)
        Me.lblErrBarcode.Name = "lblErrBarcode"
        Me.lblErrBarcode.Size = New System.Drawing.Size(157, 13)
        Me.lblErrBarcode.TabIndex = 924
        Me.lblErrBarcode.Text = "Cod. a barre già presente!"
        Me.lblErrBarcode.Visible = False
        '
        'txtInsBarcode
        '
        Me.txtInsBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsBarcode.Location = New System.Drawing.Point(15, 36)
        Me.txtInsBarcode.MaxLength = 13
        Me.txtInsBarcode.Name = "txtInsBarcode"
        Me.txtInsBarcode.Size = New System.Drawing.Size(274, 22)
        Me.txtInsBarcode.TabIndex = 0
        Me.txtInsBarcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(15, 21)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(81, 13)
        Me.Label87.TabIndex = 0
        Me.Label87.Text = "Codice a barre"
        '
        'lblInsDichiarazione
        '
        Me.lblInsDichiarazione.AutoSize = True
        Me.lblInsDichiarazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblInsDichiarazione.Location = New System.Drawing.Point(380, 68)
        Me.lblInsDichiarazione.Name = "lblInsDichiarazione"
        Me.lblInsDichiarazione.Size = New System.Drawing.Size(44, 13)
        Me.lblInsDichiarazione.TabIndex = 923
        Me.lblInsDichiarazione.Text = "Genera"
        Me.lblInsDichiarazione.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lnkGeneraBarcode
        '
        Me.lnkGeneraBarcode.AutoSize = True
        Me.lnkGeneraBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkGeneraBarcode.Location = New System.Drawing.Point(207, 20)
        Me.lnkGeneraBarcode.Name = "lnkGeneraBarcode"
        Me.lnkGeneraBarcode.Size = New System.Drawing.Size(82, 13)
        Me.lnkGeneraBarcode.TabIndex = 0
        Me.lnkGeneraBarcode.TabStop = True
        Me.lnkGeneraBarcode.Text = "Genera Codice"
        '
        'btnInsBuono
        '
        Me.btnInsBuono.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsBuono.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnInsBuono.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsBuono.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsBuono.Image = Global.GalsaNor.My.Resources.Resources.w10_insert_32px
        Me.btnInsBuono.Location = New System.Drawing.Point(325, 85)
        Me.btnInsBuono.Name = "btnInsBuono"
        Me.btnInsBuono.Size = New System.Drawing.Size(154, 31)
        Me.btnInsBuono.TabIndex = 3
        Me.btnInsBuono.UseVisualStyleBackColor = False
        '
        'lnk_visAnagrConUgualeCF_piva
        '
        Me.lnk_visAnagrConUgualeCF_piva.AutoSize = True
        Me.lnk_visAnagrConUgualeCF_piva.BackColor = System.Drawing.Color.Red
        Me.lnk_visAnagrConUgualeCF_piva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_visAnagrConUgualeCF_piva.ForeColor = System.Drawing.SystemColors.Info
        Me.lnk_visAnagrConUgualeCF_piva.Location = New System.Drawing.Point(319, 215)
        Me.lnk_visAnagrConUgualeCF_piva.Name = "lnk_visAnagrConUgualeCF_piva"
        Me.lnk_visAnagrConUgualeCF_piva.Size = New System.Drawing.Size(166, 13)
        Me.lnk_visAnagrConUgualeCF_piva.TabIndex = 955
        Me.lnk_visAnagrConUgualeCF_piva.Text = "Registrato più volte - visualizza"
        Me.lnk_visAnagrConUgualeCF_piva.Visible = False
        '
        'lblErrCF
        '
        Me.lblErrCF.BackColor = System.Drawing.Color.Red
        Me.lblErrCF.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrCF.ForeColor = System.Drawing.SystemColors.Info
        Me.lblErrCF.Location = New System.Drawing.Point(335, 179)
        Me.lblErrCF.Name = "lblErrCF"
        Me.lblErrCF.Size = New System.Drawing.Size(150, 13)
        Me.lblErrCF.TabIndex = 957
        Me.lblErrCF.Text = "Cod.Fiscale non corrretto"
        Me.lblErrCF.Visible = False
        '
        'lnk_visAnagrConUgualeCF_piva1
        '
        Me.lnk_visAnagrConUgualeCF_piva1.AutoSize = True
        Me.lnk_visAnagrConUgualeCF_piva1.BackColor = System.Drawing.Color.Red
        Me.lnk_visAnagrConUgualeCF_piva1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_visAnagrConUgualeCF_piva1.ForeColor = System.Drawing.SystemColors.Info
        Me.lnk_visAnagrConUgualeCF_piva1.Location = New System.Drawing.Point(44, 215)
        Me.lnk_visAnagrConUgualeCF_piva1.Name = "lnk_visAnagrConUgualeCF_piva1"
        Me.lnk_visAnagrConUgualeCF_piva1.Size = New System.Drawing.Size(185, 13)
        Me.lnk_visAnagrConUgualeCF_piva1.TabIndex = 956
        Me.lnk_visAnagrConUgualeCF_piva1.Text = "Registrato più volte - visualizza"
        Me.lnk_visAnagrConUgualeCF_piva1.Visible = False
        '
        'lblErrPiva
        '
        Me.lblErrPiva.BackColor = System.Drawing.Color.Red
        Me.lblErrPiva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrPiva.ForeColor = System.Drawing.SystemColors.Info
        Me.lblErrPiva.Location = New System.Drawing.Point(79, 177)
        Me.lblErrPiva.Name = "lblErrPiva"
        Me.lblErrPiva.Size = New System.Drawing.Size(150, 13)
        Me.lblErrPiva.TabIndex = 954
        Me.lblErrPiva.Text = "Partita IVA non corrretta"
        Me.lblErrPiva.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 952
        Me.Label3.Text = "Partita IVA"
        '
        'txtPIVACL
        '
        Me.txtPIVACL.AcceptsReturn = True
        Me.txtPIVACL.AcceptsTab = True
        Me.txtPIVACL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPIVACL.Location = New System.Drawing.Point(6, 192)
        Me.txtPIVACL.MaxLength = 20
        Me.txtPIVACL.Name = "txtPIVACL"
        Me.txtPIVACL.Size = New System.Drawing.Size(223, 22)
        Me.txtPIVACL.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(236, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 953
        Me.Label8.Text = "Codice Fiscale"
        '
        'txtCFCL
        '
        Me.txtCFCL.AcceptsReturn = True
        Me.txtCFCL.AcceptsTab = True
        Me.txtCFCL.BackColor = System.Drawing.SystemColors.Window
        Me.txtCFCL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCFCL.Location = New System.Drawing.Point(236, 192)
        Me.txtCFCL.MaxLength = 20
        Me.txtCFCL.Name = "txtCFCL"
        Me.txtCFCL.Size = New System.Drawing.Size(249, 22)
        Me.txtCFCL.TabIndex = 6
        '
        'txtRagSocialeCL
        '
        Me.txtRagSocialeCL.AcceptsReturn = True
        Me.txtRagSocialeCL.AcceptsTab = True
        Me.txtRagSocialeCL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRagSocialeCL.Location = New System.Drawing.Point(188, 23)
        Me.txtRagSocialeCL.MaxLength = 120
        Me.txtRagSocialeCL.Name = "txtRagSocialeCL"
        Me.txtRagSocialeCL.Size = New System.Drawing.Size(342, 22)
        Me.txtRagSocialeCL.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(188, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 949
        Me.Label2.Text = "Ragione Sociale"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 13)
        Me.Label1.TabIndex = 947
        Me.Label1.Text = "Tipologia Soggetto"
        '
        'cmbTipologiaSoggetto
        '
        Me.cmbTipologiaSoggetto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbTipologiaSoggetto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipologiaSoggetto.BackColor = System.Drawing.Color.Yellow
        Me.cmbTipologiaSoggetto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipologiaSoggetto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipologiaSoggetto.FormattingEnabled = True
        Me.cmbTipologiaSoggetto.Location = New System.Drawing.Point(15, 23)
        Me.cmbTipologiaSoggetto.Name = "cmbTipologiaSoggetto"
        Me.cmbTipologiaSoggetto.Size = New System.Drawing.Size(167, 21)
        Me.cmbTipologiaSoggetto.TabIndex = 0
        '
        'txtEmailCL
        '
        Me.txtEmailCL.AcceptsReturn = True
        Me.txtEmailCL.AcceptsTab = True
        Me.txtEmailCL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailCL.Location = New System.Drawing.Point(236, 250)
        Me.txtEmailCL.Name = "txtEmailCL"
        Me.txtEmailCL.Size = New System.Drawing.Size(249, 22)
        Me.txtEmailCL.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(236, 234)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 944
        Me.Label10.Text = "E-mail:"
        '
        'txtCellulareCL
        '
        Me.txtCellulareCL.AcceptsReturn = True
        Me.txtCellulareCL.AcceptsTab = True
        Me.txtCellulareCL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCellulareCL.Location = New System.Drawing.Point(6, 251)
        Me.txtCellulareCL.Name = "txtCellulareCL"
        Me.txtCellulareCL.Size = New System.Drawing.Size(215, 22)
        Me.txtCellulareCL.TabIndex = 7
        '
        'Cellulare
        '
        Me.Cellulare.AutoSize = True
        Me.Cellulare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cellulare.Location = New System.Drawing.Point(6, 235)
        Me.Cellulare.Name = "Cellulare"
        Me.Cellulare.Size = New System.Drawing.Size(52, 13)
        Me.Cellulare.TabIndex = 942
        Me.Cellulare.Text = "Cellulare"
        '
        'txtCittà
        '
        Me.txtCittà.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCittà.Location = New System.Drawing.Point(101, 96)
        Me.txtCittà.MaxLength = 50
        Me.txtCittà.Name = "txtCittà"
        Me.txtCittà.Size = New System.Drawing.Size(261, 22)
        Me.txtCittà.TabIndex = 2
        '
        'btnElencoComuni
        '
        Me.btnElencoComuni.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElencoComuni.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoComuni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoComuni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoComuni.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElencoComuni.ForeColor = System.Drawing.Color.Black
        Me.btnElencoComuni.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnElencoComuni.Location = New System.Drawing.Point(368, 92)
        Me.btnElencoComuni.Name = "btnElencoComuni"
        Me.btnElencoComuni.Size = New System.Drawing.Size(30, 30)
        Me.btnElencoComuni.TabIndex = 935
        Me.btnElencoComuni.TabStop = False
        Me.btnElencoComuni.UseVisualStyleBackColor = False
        '
        'txtCAPCL
        '
        Me.txtCAPCL.AcceptsReturn = True
        Me.txtCAPCL.AcceptsTab = True
        Me.txtCAPCL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCAPCL.Location = New System.Drawing.Point(6, 96)
        Me.txtCAPCL.MaxLength = 10
        Me.txtCAPCL.Name = "txtCAPCL"
        Me.txtCAPCL.Size = New System.Drawing.Size(86, 22)
        Me.txtCAPCL.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(101, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 939
        Me.Label6.Text = "Città"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 938
        Me.Label5.Text = "CAP"
        '
        'txtPrCL
        '
        Me.txtPrCL.AcceptsReturn = True
        Me.txtPrCL.AcceptsTab = True
        Me.txtPrCL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrCL.Location = New System.Drawing.Point(408, 96)
        Me.txtPrCL.MaxLength = 6
        Me.txtPrCL.Name = "txtPrCL"
        Me.txtPrCL.Size = New System.Drawing.Size(77, 22)
        Me.txtPrCL.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(408, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 940
        Me.Label7.Text = "Provincia"
        '
        'txtIndirizzoCL
        '
        Me.txtIndirizzoCL.AcceptsReturn = True
        Me.txtIndirizzoCL.AcceptsTab = True
        Me.txtIndirizzoCL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndirizzoCL.Location = New System.Drawing.Point(6, 48)
        Me.txtIndirizzoCL.MaxLength = 100
        Me.txtIndirizzoCL.Name = "txtIndirizzoCL"
        Me.txtIndirizzoCL.Size = New System.Drawing.Size(479, 22)
        Me.txtIndirizzoCL.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 933
        Me.Label4.Text = "Indirizzo"
        '
        'txtNome
        '
        Me.txtNome.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.Location = New System.Drawing.Point(259, 67)
        Me.txtNome.MaxLength = 50
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(271, 22)
        Me.txtNome.TabIndex = 3
        '
        'txtCognome
        '
        Me.txtCognome.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCognome.Location = New System.Drawing.Point(15, 67)
        Me.txtCognome.MaxLength = 50
        Me.txtCognome.Name = "txtCognome"
        Me.txtCognome.Size = New System.Drawing.Size(238, 22)
        Me.txtCognome.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(15, 51)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(57, 13)
        Me.Label40.TabIndex = 931
        Me.Label40.Text = "Cognome"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(259, 51)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(37, 13)
        Me.Label44.TabIndex = 930
        Me.Label44.Text = "Nome"
        '
        'txtIDAnagrafica
        '
        Me.txtIDAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAnagrafica.Location = New System.Drawing.Point(545, 7)
        Me.txtIDAnagrafica.Name = "txtIDAnagrafica"
        Me.txtIDAnagrafica.Size = New System.Drawing.Size(26, 22)
        Me.txtIDAnagrafica.TabIndex = 924
        Me.txtIDAnagrafica.TabStop = False
        Me.txtIDAnagrafica.Visible = False
        '
        'btnClienti
        '
        Me.btnClienti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClienti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClienti.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnClienti.Location = New System.Drawing.Point(536, 43)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(30, 30)
        Me.btnClienti.TabIndex = 2
        Me.btnClienti.TabStop = False
        Me.btnClienti.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnNuovo)
        Me.Panel2.Controls.Add(Me.btnEsci)
        Me.Panel2.Location = New System.Drawing.Point(6, 455)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(576, 45)
        Me.Panel2.TabIndex = 932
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
        Me.btnNuovo.Image = Global.GalsaNor.My.Resources.Resources.w10_add_32px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(373, 4)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(100, 36)
        Me.btnNuovo.TabIndex = 2
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
        '
        'btnEsci
        '
        Me.btnEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEsci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsci.ForeColor = System.Drawing.Color.Black
        Me.btnEsci.Image = Global.GalsaNor.My.Resources.Resources.w10_export_32px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(473, 4)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(100, 36)
        Me.btnEsci.TabIndex = 1
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'txtPEC
        '
        Me.txtPEC.AcceptsReturn = True
        Me.txtPEC.AcceptsTab = True
        Me.txtPEC.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPEC.Location = New System.Drawing.Point(236, 299)
        Me.txtPEC.Name = "txtPEC"
        Me.txtPEC.Size = New System.Drawing.Size(249, 22)
        Me.txtPEC.TabIndex = 10
        '
        'txtCodUfficioPA
        '
        Me.txtCodUfficioPA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodUfficioPA.Location = New System.Drawing.Point(6, 299)
        Me.txtCodUfficioPA.MaxLength = 7
        Me.txtCodUfficioPA.Name = "txtCodUfficioPA"
        Me.txtCodUfficioPA.Size = New System.Drawing.Size(212, 22)
        Me.txtCodUfficioPA.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(236, 283)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(26, 13)
        Me.Label15.TabIndex = 710
        Me.Label15.Text = "PEC"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(6, 283)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(100, 13)
        Me.Label72.TabIndex = 708
        Me.Label72.Text = "Cod. Destinatario:"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtNazione
        '
        Me.txtNazione.AcceptsReturn = True
        Me.txtNazione.AcceptsTab = True
        Me.txtNazione.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNazione.Location = New System.Drawing.Point(6, 144)
        Me.txtNazione.MaxLength = 50
        Me.txtNazione.Name = "txtNazione"
        Me.txtNazione.Size = New System.Drawing.Size(356, 22)
        Me.txtNazione.TabIndex = 4
        '
        'btnStato
        '
        Me.btnStato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStato.ForeColor = System.Drawing.Color.Black
        Me.btnStato.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnStato.Location = New System.Drawing.Point(368, 140)
        Me.btnStato.Name = "btnStato"
        Me.btnStato.Size = New System.Drawing.Size(30, 30)
        Me.btnStato.TabIndex = 960
        Me.btnStato.TabStop = False
        Me.btnStato.UseVisualStyleBackColor = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(6, 128)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(86, 13)
        Me.Label39.TabIndex = 961
        Me.Label39.Text = "Nazione / Stato"
        '
        'panAltreInfo
        '
        Me.panAltreInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panAltreInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panAltreInfo.Controls.Add(Me.txtPEC)
        Me.panAltreInfo.Controls.Add(Me.Panel5)
        Me.panAltreInfo.Controls.Add(Me.txtCodUfficioPA)
        Me.panAltreInfo.Controls.Add(Me.Label15)
        Me.panAltreInfo.Controls.Add(Me.lnkAltreInfo)
        Me.panAltreInfo.Controls.Add(Me.Label72)
        Me.panAltreInfo.Controls.Add(Me.txtNazione)
        Me.panAltreInfo.Controls.Add(Me.lnk_visAnagrConUgualeCF_piva)
        Me.panAltreInfo.Controls.Add(Me.btnStato)
        Me.panAltreInfo.Controls.Add(Me.lblErrCF)
        Me.panAltreInfo.Controls.Add(Me.Label16)
        Me.panAltreInfo.Controls.Add(Me.lnk_visAnagrConUgualeCF_piva1)
        Me.panAltreInfo.Controls.Add(Me.Label39)
        Me.panAltreInfo.Controls.Add(Me.lblErrPiva)
        Me.panAltreInfo.Controls.Add(Me.txtIndirizzoCL)
        Me.panAltreInfo.Controls.Add(Me.Label3)
        Me.panAltreInfo.Controls.Add(Me.Label4)
        Me.panAltreInfo.Controls.Add(Me.txtPIVACL)
        Me.panAltreInfo.Controls.Add(Me.Label7)
        Me.panAltreInfo.Controls.Add(Me.Label8)
        Me.panAltreInfo.Controls.Add(Me.txtPrCL)
        Me.panAltreInfo.Controls.Add(Me.txtCFCL)
        Me.panAltreInfo.Controls.Add(Me.Label5)
        Me.panAltreInfo.Controls.Add(Me.Label6)
        Me.panAltreInfo.Controls.Add(Me.txtCAPCL)
        Me.panAltreInfo.Controls.Add(Me.btnElencoComuni)
        Me.panAltreInfo.Controls.Add(Me.txtCittà)
        Me.panAltreInfo.Controls.Add(Me.txtEmailCL)
        Me.panAltreInfo.Controls.Add(Me.Cellulare)
        Me.panAltreInfo.Controls.Add(Me.txtCellulareCL)
        Me.panAltreInfo.Controls.Add(Me.Label10)
        Me.panAltreInfo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panAltreInfo.Location = New System.Drawing.Point(6, 121)
        Me.panAltreInfo.Name = "panAltreInfo"
        Me.panAltreInfo.Size = New System.Drawing.Size(576, 25)
        Me.panAltreInfo.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(336, 324)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(99, 10)
        Me.Panel5.TabIndex = 962
        '
        'lnkAltreInfo
        '
        Me.lnkAltreInfo.AutoSize = True
        Me.lnkAltreInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAltreInfo.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAltreInfo.Location = New System.Drawing.Point(3, 4)
        Me.lnkAltreInfo.Name = "lnkAltreInfo"
        Me.lnkAltreInfo.Size = New System.Drawing.Size(107, 13)
        Me.lnkAltreInfo.TabIndex = 671
        Me.lnkAltreInfo.TabStop = True
        Me.lnkAltreInfo.Text = "Altre informazioni..."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, -1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(0, 13)
        Me.Label16.TabIndex = 656
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.txtCognome)
        Me.Panel4.Controls.Add(Me.btnClienti)
        Me.Panel4.Controls.Add(Me.txtRagSocialeCL)
        Me.Panel4.Controls.Add(Me.txtIDAnagrafica)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label44)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label40)
        Me.Panel4.Controls.Add(Me.cmbTipologiaSoggetto)
        Me.Panel4.Controls.Add(Me.txtNome)
        Me.Panel4.Location = New System.Drawing.Point(6, 15)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(576, 99)
        Me.Panel4.TabIndex = 0
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel7.Location = New System.Drawing.Point(6, 4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(576, 5)
        Me.Panel7.TabIndex = 964
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDBuono"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDBuono"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDAnagrafica"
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
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Barcode"
        DataGridViewCellStyle98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle98
        Me.DataGridViewTextBoxColumn4.HeaderText = "Barcode Buono"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "TotaleCreditoIvato"
        DataGridViewCellStyle99.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle99
        Me.DataGridViewTextBoxColumn5.HeaderText = "Totale Credito"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 120
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "TotaleResiduoIvato"
        DataGridViewCellStyle100.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle100
        Me.DataGridViewTextBoxColumn6.HeaderText = "Totale Residuo"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TotaleResiduo"
        DataGridViewCellStyle101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle101
        Me.DataGridViewTextBoxColumn7.HeaderText = "Scadenza"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "TotaleResiduoIvato"
        DataGridViewCellStyle102.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle102
        Me.DataGridViewTextBoxColumn8.HeaderText = "Totale Residuo (con iva)"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 120
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "TotaleResiduoIvato"
        DataGridViewCellStyle103.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle103
        Me.DataGridViewTextBoxColumn9.HeaderText = "Totale Residuo"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 120
        '
        'frmInsBuono
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(588, 506)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.panAltreInfo)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInsBuono"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nuovo buono"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgElencoBuoniCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.panAltreInfo.ResumeLayout(False)
        Me.panAltreInfo.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
