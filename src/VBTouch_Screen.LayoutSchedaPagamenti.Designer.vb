Partial Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.TabDatiPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.TabDatiPagamento.Controls.Add(Me.GroupBox1)
        Me.TabDatiPagamento.Controls.Add(Me.dgRatePagamenti)
        Me.TabDatiPagamento.Controls.Add(Me.panelInsScadenzeEPagamenti)
        Me.TabDatiPagamento.Controls.Add(Me.GroupBox2)
        Me.TabDatiPagamento.Controls.Add(Me.GroupBox8)
        Me.TabDatiPagamento.Location = New System.Drawing.Point(4, 25)
        Me.TabDatiPagamento.Name = "TabDatiPagamento"
        Me.TabDatiPagamento.Size = New System.Drawing.Size(669, 575)
        Me.TabDatiPagamento.TabIndex = 2
        Me.TabDatiPagamento.Text = "Pagamenti"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.lblNotaRate)
        Me.GroupBox1.Controls.Add(Me.btnTornaSchedaPulsanti2)
        Me.GroupBox1.Controls.Add(Me.txtTotImportoPagamento)
        Me.GroupBox1.Controls.Add(Me.panInfoPagDoc)
        Me.GroupBox1.Controls.Add(Me.lnkCancellaDataSaldo)
        Me.GroupBox1.Controls.Add(Me.txtTotImportoRate)
        Me.GroupBox1.Controls.Add(Me.txtAcconto)
        Me.GroupBox1.Controls.Add(Me.linkModDataSaldoDoc)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.txtDataSaldoDoc)
        Me.GroupBox1.Controls.Add(Me.txtDaSaldare)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtSaldato)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 419)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(655, 149)
        Me.GroupBox1.TabIndex = 921
        Me.GroupBox1.TabStop = False
        '
        'lblNotaRate
        '
        Me.lblNotaRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNotaRate.AutoSize = True
        Me.lblNotaRate.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNotaRate.ForeColor = System.Drawing.Color.Blue
        Me.lblNotaRate.Location = New System.Drawing.Point(9, 6)
        Me.lblNotaRate.Name = "lblNotaRate"
        Me.lblNotaRate.Size = New System.Drawing.Size(275, 17)
        Me.lblNotaRate.TabIndex = 914
        Me.lblNotaRate.Text = "Tot. rate è maggiore del Tot. del documento"
        '
        'btnTornaSchedaPulsanti2
        '
        Me.btnTornaSchedaPulsanti2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTornaSchedaPulsanti2.BackColor = System.Drawing.Color.White
        Me.btnTornaSchedaPulsanti2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTornaSchedaPulsanti2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTornaSchedaPulsanti2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnTornaSchedaPulsanti2.Image = My.Resources.Resources.w10_return_32px
        Me.btnTornaSchedaPulsanti2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTornaSchedaPulsanti2.Location = New System.Drawing.Point(2, 102)
        Me.btnTornaSchedaPulsanti2.Name = "btnTornaSchedaPulsanti2"
        Me.btnTornaSchedaPulsanti2.Size = New System.Drawing.Size(144, 46)
        Me.btnTornaSchedaPulsanti2.TabIndex = 920
        Me.btnTornaSchedaPulsanti2.Text = "Scheda pulsanti"
        Me.btnTornaSchedaPulsanti2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTornaSchedaPulsanti2.UseVisualStyleBackColor = False
        '
        'txtTotImportoPagamento
        '
        Me.txtTotImportoPagamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotImportoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImportoPagamento.ForeColor = System.Drawing.Color.Blue
        Me.txtTotImportoPagamento.Location = New System.Drawing.Point(392, 21)
        Me.txtTotImportoPagamento.Name = "txtTotImportoPagamento"
        Me.txtTotImportoPagamento.Size = New System.Drawing.Size(40, 22)
        Me.txtTotImportoPagamento.TabIndex = 904
        Me.txtTotImportoPagamento.Visible = False
        '
        'panInfoPagDoc
        '
        Me.panInfoPagDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panInfoPagDoc.BackColor = System.Drawing.Color.LightSalmon
        Me.panInfoPagDoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panInfoPagDoc.Controls.Add(Me.opzDocSaldato)
        Me.panInfoPagDoc.Controls.Add(Me.Label62)
        Me.panInfoPagDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panInfoPagDoc.Location = New System.Drawing.Point(495, 90)
        Me.panInfoPagDoc.Name = "panInfoPagDoc"
        Me.panInfoPagDoc.Size = New System.Drawing.Size(144, 45)
        Me.panInfoPagDoc.TabIndex = 915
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
        Me.Label62.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(9, 5)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(121, 13)
        Me.Label62.TabIndex = 627
        Me.Label62.Text = "Stato Pagamento Doc."
        '
        'lnkCancellaDataSaldo
        '
        Me.lnkCancellaDataSaldo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkCancellaDataSaldo.AutoSize = True
        Me.lnkCancellaDataSaldo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCancellaDataSaldo.Location = New System.Drawing.Point(443, 129)
        Me.lnkCancellaDataSaldo.Name = "lnkCancellaDataSaldo"
        Me.lnkCancellaDataSaldo.Size = New System.Drawing.Size(50, 13)
        Me.lnkCancellaDataSaldo.TabIndex = 919
        Me.lnkCancellaDataSaldo.TabStop = True
        Me.lnkCancellaDataSaldo.Text = "Cancella"
        '
        'txtTotImportoRate
        '
        Me.txtTotImportoRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotImportoRate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImportoRate.ForeColor = System.Drawing.Color.Blue
        Me.txtTotImportoRate.Location = New System.Drawing.Point(288, 61)
        Me.txtTotImportoRate.Name = "txtTotImportoRate"
        Me.txtTotImportoRate.ReadOnly = True
        Me.txtTotImportoRate.Size = New System.Drawing.Size(117, 22)
        Me.txtTotImportoRate.TabIndex = 908
        Me.txtTotImportoRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAcconto
        '
        Me.txtAcconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAcconto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcconto.ForeColor = System.Drawing.Color.Blue
        Me.txtAcconto.Location = New System.Drawing.Point(171, 61)
        Me.txtAcconto.Name = "txtAcconto"
        Me.txtAcconto.ReadOnly = True
        Me.txtAcconto.Size = New System.Drawing.Size(117, 22)
        Me.txtAcconto.TabIndex = 906
        Me.txtAcconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'linkModDataSaldoDoc
        '
        Me.linkModDataSaldoDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linkModDataSaldoDoc.AutoSize = True
        Me.linkModDataSaldoDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkModDataSaldoDoc.Location = New System.Drawing.Point(392, 128)
        Me.linkModDataSaldoDoc.Name = "linkModDataSaldoDoc"
        Me.linkModDataSaldoDoc.Size = New System.Drawing.Size(55, 13)
        Me.linkModDataSaldoDoc.TabIndex = 918
        Me.linkModDataSaldoDoc.TabStop = True
        Me.linkModDataSaldoDoc.Text = "Aggiorna"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(176, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 907
        Me.Label3.Text = "Tot. Acconto"
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(392, 86)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(89, 13)
        Me.Label43.TabIndex = 917
        Me.Label43.Text = "Data Saldo Doc."
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(290, 45)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 13)
        Me.Label23.TabIndex = 909
        Me.Label23.Text = "Importo Rate"
        '
        'txtDataSaldoDoc
        '
        Me.txtDataSaldoDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDataSaldoDoc.BackColor = System.Drawing.SystemColors.Control
        Me.txtDataSaldoDoc.Enabled = False
        Me.txtDataSaldoDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataSaldoDoc.Location = New System.Drawing.Point(392, 104)
        Me.txtDataSaldoDoc.Mask = "00/00/0000"
        Me.txtDataSaldoDoc.Name = "txtDataSaldoDoc"
        Me.txtDataSaldoDoc.Size = New System.Drawing.Size(99, 22)
        Me.txtDataSaldoDoc.TabIndex = 916
        Me.txtDataSaldoDoc.ValidatingType = GetType(Date)
        '
        'txtDaSaldare
        '
        Me.txtDaSaldare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDaSaldare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaSaldare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDaSaldare.Location = New System.Drawing.Point(522, 61)
        Me.txtDaSaldare.Name = "txtDaSaldare"
        Me.txtDaSaldare.ReadOnly = True
        Me.txtDaSaldare.Size = New System.Drawing.Size(117, 22)
        Me.txtDaSaldare.TabIndex = 911
        Me.txtDaSaldare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(528, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 913
        Me.Label7.Text = "Da Saldare"
        '
        'txtSaldato
        '
        Me.txtSaldato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSaldato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldato.ForeColor = System.Drawing.Color.Green
        Me.txtSaldato.Location = New System.Drawing.Point(405, 61)
        Me.txtSaldato.Name = "txtSaldato"
        Me.txtSaldato.ReadOnly = True
        Me.txtSaldato.Size = New System.Drawing.Size(117, 22)
        Me.txtSaldato.TabIndex = 910
        Me.txtSaldato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(408, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 912
        Me.Label6.Text = "Saldato"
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
        Me.dgRatePagamenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgIDPagamento, Me.dgIDDocumento, Me.dgIDModPagamento, Me.dgDataRata, Me.dgDataPagamento, Me.dgImportoRata, Me.dgTipoPagamento, Me.dgDescrizionePagamento, Me.dgAcconto, Me.dgSaldato, Me.dgEntrata, Me.dgUscita, Me.dgTipoDocumento, Me.dgDescrizioneDoc, Me.dgNumeroDocumento, Me.dgImportoDocumento, Me.dgIDAnagrafica, Me.dgIDFornitore, Me.dgRagSociale, Me.dgDataFattura, Me.dgAccreditoInConto, Me.dgTipoConto, Me.dgBloccato, Me.dgImportoSaldato, Me.dgImportoResiduo, Me.dgIDBancaNominativo, Me.dgIDBancaAzienda, Me.dgDescrBancaAzienda, Me.dgDescrbancaNominativo, Me.dgNote, Me.ColDataVersAssegni, Me.ColAssegnoIncassato, Me.colRibaEmessa})
        Me.dgRatePagamenti.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgRatePagamenti.Location = New System.Drawing.Point(7, 274)
        Me.dgRatePagamenti.MultiSelect = False
        Me.dgRatePagamenti.Name = "dgRatePagamenti"
        Me.dgRatePagamenti.ReadOnly = True
        Me.dgRatePagamenti.RowHeadersVisible = False
        Me.dgRatePagamenti.RowHeadersWidth = 4
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgRatePagamenti.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgRatePagamenti.RowTemplate.Height = 20
        Me.dgRatePagamenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgRatePagamenti.Size = New System.Drawing.Size(655, 139)
        Me.dgRatePagamenti.TabIndex = 498
        '
        'dgIDPagamento
        '
        Me.dgIDPagamento.HeaderText = "IDPagamento"
        Me.dgIDPagamento.Name = "dgIDPagamento"
        Me.dgIDPagamento.ReadOnly = True
        Me.dgIDPagamento.Visible = False
        '
        'dgIDDocumento
        '
        Me.dgIDDocumento.HeaderText = "IDFattura"
        Me.dgIDDocumento.Name = "dgIDDocumento"
        Me.dgIDDocumento.ReadOnly = True
        Me.dgIDDocumento.Visible = False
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
        DataGridViewCellStyle26.Format = "d"
        DataGridViewCellStyle26.NullValue = Nothing
        Me.dgDataRata.DefaultCellStyle = DataGridViewCellStyle26
        Me.dgDataRata.HeaderText = "Data Scad. Rata"
        Me.dgDataRata.Name = "dgDataRata"
        Me.dgDataRata.ReadOnly = True
        Me.dgDataRata.Width = 110
        '
        'dgDataPagamento
        '
        DataGridViewCellStyle27.Format = "d"
        DataGridViewCellStyle27.NullValue = Nothing
        Me.dgDataPagamento.DefaultCellStyle = DataGridViewCellStyle27
        Me.dgDataPagamento.HeaderText = "Data Pagamento"
        Me.dgDataPagamento.Name = "dgDataPagamento"
        Me.dgDataPagamento.ReadOnly = True
        Me.dgDataPagamento.Width = 120
        '
        'dgImportoRata
        '
        DataGridViewCellStyle28.Format = "N2"
        DataGridViewCellStyle28.NullValue = "0"
        Me.dgImportoRata.DefaultCellStyle = DataGridViewCellStyle28
        Me.dgImportoRata.HeaderText = "Importo Rata"
        Me.dgImportoRata.Name = "dgImportoRata"
        Me.dgImportoRata.ReadOnly = True
        Me.dgImportoRata.Width = 110
        '
        'dgTipoPagamento
        '
        Me.dgTipoPagamento.HeaderText = "Tipo Pagamento"
        Me.dgTipoPagamento.Name = "dgTipoPagamento"
        Me.dgTipoPagamento.ReadOnly = True
        '
        'dgDescrizionePagamento
        '
        Me.dgDescrizionePagamento.HeaderText = "Descrizione Pagamento"
        Me.dgDescrizionePagamento.Name = "dgDescrizionePagamento"
        Me.dgDescrizionePagamento.ReadOnly = True
        Me.dgDescrizionePagamento.Visible = False
        Me.dgDescrizionePagamento.Width = 150
        '
        'dgAcconto
        '
        Me.dgAcconto.HeaderText = "Acconto"
        Me.dgAcconto.Name = "dgAcconto"
        Me.dgAcconto.ReadOnly = True
        Me.dgAcconto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgAcconto.Width = 60
        '
        'dgSaldato
        '
        Me.dgSaldato.FalseValue = "False"
        Me.dgSaldato.HeaderText = "Saldato"
        Me.dgSaldato.Name = "dgSaldato"
        Me.dgSaldato.ReadOnly = True
        Me.dgSaldato.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgSaldato.TrueValue = "True"
        Me.dgSaldato.Width = 60
        '
        'dgEntrata
        '
        Me.dgEntrata.HeaderText = "Entrata"
        Me.dgEntrata.Name = "dgEntrata"
        Me.dgEntrata.ReadOnly = True
        Me.dgEntrata.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgEntrata.Width = 60
        '
        'dgUscita
        '
        Me.dgUscita.HeaderText = "Uscita"
        Me.dgUscita.Name = "dgUscita"
        Me.dgUscita.ReadOnly = True
        Me.dgUscita.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUscita.Width = 60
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
        DataGridViewCellStyle29.Format = "N2"
        DataGridViewCellStyle29.NullValue = Nothing
        Me.dgImportoDocumento.DefaultCellStyle = DataGridViewCellStyle29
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
        Me.dgAccreditoInConto.DataPropertyName = "AccreditoIn"
        Me.dgAccreditoInConto.HeaderText = "Accredito In Conto"
        Me.dgAccreditoInConto.Name = "dgAccreditoInConto"
        Me.dgAccreditoInConto.ReadOnly = True
        Me.dgAccreditoInConto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgAccreditoInConto.Width = 110
        '
        'dgTipoConto
        '
        DataGridViewCellStyle30.NullValue = "0"
        Me.dgTipoConto.DefaultCellStyle = DataGridViewCellStyle30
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
        DataGridViewCellStyle31.Format = "N2"
        DataGridViewCellStyle31.NullValue = "0"
        Me.dgImportoSaldato.DefaultCellStyle = DataGridViewCellStyle31
        Me.dgImportoSaldato.HeaderText = "Importo Saldato"
        Me.dgImportoSaldato.Name = "dgImportoSaldato"
        Me.dgImportoSaldato.ReadOnly = True
        Me.dgImportoSaldato.Width = 120
        '
        'dgImportoResiduo
        '
        DataGridViewCellStyle32.Format = "N2"
        DataGridViewCellStyle32.NullValue = "0"
        Me.dgImportoResiduo.DefaultCellStyle = DataGridViewCellStyle32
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
        Me.dgDescrBancaAzienda.Width = 200
        '
        'dgDescrbancaNominativo
        '
        Me.dgDescrbancaNominativo.HeaderText = "Dati Banca Cliente"
        Me.dgDescrbancaNominativo.Name = "dgDescrbancaNominativo"
        Me.dgDescrbancaNominativo.ReadOnly = True
        Me.dgDescrbancaNominativo.Width = 200
        '
        'dgNote
        '
        Me.dgNote.HeaderText = "Note"
        Me.dgNote.Name = "dgNote"
        Me.dgNote.ReadOnly = True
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
        '
        'colRibaEmessa
        '
        Me.colRibaEmessa.HeaderText = "RibaEmessa"
        Me.colRibaEmessa.Name = "colRibaEmessa"
        Me.colRibaEmessa.ReadOnly = True
        Me.colRibaEmessa.Visible = False
        '
        'panelInsScadenzeEPagamenti
        '
        Me.panelInsScadenzeEPagamenti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelInsScadenzeEPagamenti.BackColor = System.Drawing.SystemColors.ControlLight
        Me.panelInsScadenzeEPagamenti.Controls.Add(Me.btnAcconto)
        Me.panelInsScadenzeEPagamenti.Controls.Add(Me.btnAggiungiPagamento)
        Me.panelInsScadenzeEPagamenti.Controls.Add(Me.btnModificaPagamento)
        Me.panelInsScadenzeEPagamenti.Controls.Add(Me.btnEliminaPagamento)
        Me.panelInsScadenzeEPagamenti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelInsScadenzeEPagamenti.Location = New System.Drawing.Point(6, 197)
        Me.panelInsScadenzeEPagamenti.Name = "panelInsScadenzeEPagamenti"
        Me.panelInsScadenzeEPagamenti.Size = New System.Drawing.Size(655, 70)
        Me.panelInsScadenzeEPagamenti.TabIndex = 497
        Me.panelInsScadenzeEPagamenti.TabStop = False
        Me.panelInsScadenzeEPagamenti.Text = "Inserimento Libero Scadenze e Pagamenti"
        '
        'btnAcconto
        '
        Me.btnAcconto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAcconto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAcconto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAcconto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAcconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnAcconto.ForeColor = System.Drawing.Color.Black
        Me.btnAcconto.Image = My.Resources.Resources.w10_deposit_32px
        Me.btnAcconto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAcconto.Location = New System.Drawing.Point(9, 21)
        Me.btnAcconto.Name = "btnAcconto"
        Me.btnAcconto.Size = New System.Drawing.Size(120, 40)
        Me.btnAcconto.TabIndex = 924
        Me.btnAcconto.Text = "Inserisci" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Acconto"
        Me.btnAcconto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAcconto.UseVisualStyleBackColor = False
        '
        'btnAggiungiPagamento
        '
        Me.btnAggiungiPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungiPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungiPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungiPagamento.Image = My.Resources.Resources.w10_time_limit_32px
        Me.btnAggiungiPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungiPagamento.Location = New System.Drawing.Point(132, 21)
        Me.btnAggiungiPagamento.Name = "btnAggiungiPagamento"
        Me.btnAggiungiPagamento.Size = New System.Drawing.Size(120, 40)
        Me.btnAggiungiPagamento.TabIndex = 921
        Me.btnAggiungiPagamento.Text = "Aggiungi Scadenza"
        Me.btnAggiungiPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungiPagamento.UseVisualStyleBackColor = False
        '
        'btnModificaPagamento
        '
        Me.btnModificaPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModificaPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModificaPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificaPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModificaPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnModificaPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnModificaPagamento.Image = My.Resources.Resources.w10_edit_property_32px
        Me.btnModificaPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModificaPagamento.Location = New System.Drawing.Point(255, 21)
        Me.btnModificaPagamento.Name = "btnModificaPagamento"
        Me.btnModificaPagamento.Size = New System.Drawing.Size(120, 40)
        Me.btnModificaPagamento.TabIndex = 922
        Me.btnModificaPagamento.Text = "Modifica"
        Me.btnModificaPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnModificaPagamento.UseVisualStyleBackColor = False
        '
        'btnEliminaPagamento
        '
        Me.btnEliminaPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEliminaPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEliminaPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminaPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminaPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnEliminaPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnEliminaPagamento.Image = My.Resources.Resources.w10_cancel_32px
        Me.btnEliminaPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminaPagamento.Location = New System.Drawing.Point(378, 21)
        Me.btnEliminaPagamento.Name = "btnEliminaPagamento"
        Me.btnEliminaPagamento.Size = New System.Drawing.Size(120, 40)
        Me.btnEliminaPagamento.TabIndex = 923
        Me.btnEliminaPagamento.Text = "Elimina"
        Me.btnEliminaPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminaPagamento.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox2.Controls.Add(Me.lnkAssociaTasti)
        Me.GroupBox2.Controls.Add(Me.btnPagRapido4)
        Me.GroupBox2.Controls.Add(Me.btnPagRapido3)
        Me.GroupBox2.Controls.Add(Me.btnPagRapido2)
        Me.GroupBox2.Controls.Add(Me.btnPagRapido1)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(655, 80)
        Me.GroupBox2.TabIndex = 496
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Inserimento rapido Pagamenti"
        '
        'lnkAssociaTasti
        '
        Me.lnkAssociaTasti.AutoSize = True
        Me.lnkAssociaTasti.BackColor = System.Drawing.Color.Yellow
        Me.lnkAssociaTasti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAssociaTasti.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAssociaTasti.Location = New System.Drawing.Point(525, 5)
        Me.lnkAssociaTasti.Name = "lnkAssociaTasti"
        Me.lnkAssociaTasti.Size = New System.Drawing.Size(124, 21)
        Me.lnkAssociaTasti.TabIndex = 946
        Me.lnkAssociaTasti.TabStop = True
        Me.lnkAssociaTasti.Text = "ASSOCIA TASTI"
        '
        'btnPagRapido4
        '
        Me.btnPagRapido4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPagRapido4.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btnPagRapido4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagRapido4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPagRapido4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagRapido4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPagRapido4.ForeColor = System.Drawing.Color.White
        Me.btnPagRapido4.Location = New System.Drawing.Point(382, 25)
        Me.btnPagRapido4.Name = "btnPagRapido4"
        Me.btnPagRapido4.Size = New System.Drawing.Size(123, 50)
        Me.btnPagRapido4.TabIndex = 707
        Me.btnPagRapido4.Text = ". . . ."
        Me.btnPagRapido4.UseVisualStyleBackColor = False
        '
        'btnPagRapido3
        '
        Me.btnPagRapido3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPagRapido3.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btnPagRapido3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagRapido3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPagRapido3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagRapido3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPagRapido3.ForeColor = System.Drawing.Color.White
        Me.btnPagRapido3.Location = New System.Drawing.Point(259, 25)
        Me.btnPagRapido3.Name = "btnPagRapido3"
        Me.btnPagRapido3.Size = New System.Drawing.Size(123, 50)
        Me.btnPagRapido3.TabIndex = 706
        Me.btnPagRapido3.Text = ". . . ."
        Me.btnPagRapido3.UseVisualStyleBackColor = False
        '
        'btnPagRapido2
        '
        Me.btnPagRapido2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPagRapido2.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btnPagRapido2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagRapido2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPagRapido2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagRapido2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPagRapido2.ForeColor = System.Drawing.Color.White
        Me.btnPagRapido2.Location = New System.Drawing.Point(136, 25)
        Me.btnPagRapido2.Name = "btnPagRapido2"
        Me.btnPagRapido2.Size = New System.Drawing.Size(123, 50)
        Me.btnPagRapido2.TabIndex = 705
        Me.btnPagRapido2.Text = ". . . ."
        Me.btnPagRapido2.UseVisualStyleBackColor = False
        '
        'btnPagRapido1
        '
        Me.btnPagRapido1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPagRapido1.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btnPagRapido1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagRapido1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPagRapido1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagRapido1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPagRapido1.ForeColor = System.Drawing.Color.White
        Me.btnPagRapido1.Location = New System.Drawing.Point(13, 25)
        Me.btnPagRapido1.Name = "btnPagRapido1"
        Me.btnPagRapido1.Size = New System.Drawing.Size(123, 50)
        Me.btnPagRapido1.TabIndex = 704
        Me.btnPagRapido1.Text = ". . . ."
        Me.btnPagRapido1.UseVisualStyleBackColor = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox8.Controls.Add(Me.Label115)
        Me.GroupBox8.Controls.Add(Me.btnInsModPagDaElenco)
        Me.GroupBox8.Controls.Add(Me.txtBancaAzienda)
        Me.GroupBox8.Controls.Add(Me.txtIDBancaNs)
        Me.GroupBox8.Controls.Add(Me.btnBanca)
        Me.GroupBox8.Controls.Add(Me.lblBancaRifAzienda)
        Me.GroupBox8.Controls.Add(Me.Label33)
        Me.GroupBox8.Controls.Add(Me.btnPagamento)
        Me.GroupBox8.Controls.Add(Me.cmbPagamento)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 92)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(655, 100)
        Me.GroupBox8.TabIndex = 492
        Me.GroupBox8.TabStop = False
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(505, 8)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(48, 13)
        Me.Label115.TabIndex = 696
        Me.Label115.Text = "Inserisci"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnInsModPagDaElenco
        '
        Me.btnInsModPagDaElenco.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsModPagDaElenco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnInsModPagDaElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsModPagDaElenco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsModPagDaElenco.Image = My.Resources.Resources.w10_insert_32px
        Me.btnInsModPagDaElenco.Location = New System.Drawing.Point(508, 23)
        Me.btnInsModPagDaElenco.Name = "btnInsModPagDaElenco"
        Me.btnInsModPagDaElenco.Size = New System.Drawing.Size(43, 31)
        Me.btnInsModPagDaElenco.TabIndex = 695
        Me.ToolTip1.SetToolTip(Me.btnInsModPagDaElenco, "Inserisci le rate in base al pagamento selezionato")
        Me.btnInsModPagDaElenco.UseVisualStyleBackColor = False
        '
        'txtBancaAzienda
        '
        Me.txtBancaAzienda.AcceptsReturn = True
        Me.txtBancaAzienda.AcceptsTab = True
        Me.txtBancaAzienda.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtBancaAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBancaAzienda.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBancaAzienda.Location = New System.Drawing.Point(9, 71)
        Me.txtBancaAzienda.MaxLength = 3276700
        Me.txtBancaAzienda.Name = "txtBancaAzienda"
        Me.txtBancaAzienda.ReadOnly = True
        Me.txtBancaAzienda.Size = New System.Drawing.Size(460, 22)
        Me.txtBancaAzienda.TabIndex = 689
        '
        'txtIDBancaNs
        '
        Me.txtIDBancaNs.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBancaNs.Location = New System.Drawing.Point(591, 65)
        Me.txtIDBancaNs.Name = "txtIDBancaNs"
        Me.txtIDBancaNs.Size = New System.Drawing.Size(35, 22)
        Me.txtIDBancaNs.TabIndex = 659
        Me.txtIDBancaNs.Visible = False
        '
        'btnBanca
        '
        Me.btnBanca.BackColor = System.Drawing.Color.GhostWhite
        Me.btnBanca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBanca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBanca.ForeColor = System.Drawing.Color.Black
        Me.btnBanca.Image = My.Resources.Resources.w10_search_25px
        Me.btnBanca.Location = New System.Drawing.Point(475, 65)
        Me.btnBanca.Name = "btnBanca"
        Me.btnBanca.Size = New System.Drawing.Size(30, 30)
        Me.btnBanca.TabIndex = 658
        Me.btnBanca.UseVisualStyleBackColor = False
        '
        'lblBancaRifAzienda
        '
        Me.lblBancaRifAzienda.AutoSize = True
        Me.lblBancaRifAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBancaRifAzienda.Location = New System.Drawing.Point(6, 55)
        Me.lblBancaRifAzienda.Name = "lblBancaRifAzienda"
        Me.lblBancaRifAzienda.Size = New System.Drawing.Size(117, 13)
        Me.lblBancaRifAzienda.TabIndex = 656
        Me.lblBancaRifAzienda.Text = "Banca Rif. ns Azienda"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(13, 10)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(191, 13)
        Me.Label33.TabIndex = 589
        Me.Label33.Text = "Seleziona la Modalità di Pagamento"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnPagamento
        '
        Me.btnPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnPagamento.Image = My.Resources.Resources.w10_search_25px
        Me.btnPagamento.Location = New System.Drawing.Point(475, 23)
        Me.btnPagamento.Name = "btnPagamento"
        Me.btnPagamento.Size = New System.Drawing.Size(30, 30)
        Me.btnPagamento.TabIndex = 439
        Me.btnPagamento.UseVisualStyleBackColor = False
        '
        'cmbPagamento
        '
        Me.cmbPagamento.BackColor = System.Drawing.Color.Lavender
        Me.cmbPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPagamento.DisplayMember = "descrizione"
        Me.cmbPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPagamento.FormattingEnabled = True
        Me.cmbPagamento.Location = New System.Drawing.Point(9, 28)
        Me.cmbPagamento.Name = "cmbPagamento"
        Me.cmbPagamento.Size = New System.Drawing.Size(460, 21)
        Me.cmbPagamento.TabIndex = 425
        Me.cmbPagamento.ValueMember = "IDModPagamento"
        '
        'TabPageNoteDoc
        '
        Me.TabPageNoteDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageNoteDoc.Controls.Add(Me.txtContante)
        Me.TabPageNoteDoc.Controls.Add(Me.TextBox2)
        Me.TabPageNoteDoc.Controls.Add(Me.txtResto)
        Me.TabPageNoteDoc.Controls.Add(Me.TextBox1)
        Me.TabPageNoteDoc.Controls.Add(Me.lblPrezzo)
        Me.TabPageNoteDoc.Controls.Add(Me.txtDgModifica)
        Me.TabPageNoteDoc.Controls.Add(Me.txtTotIVA)
        Me.TabPageNoteDoc.Controls.Add(Me.Label20)
        Me.TabPageNoteDoc.Controls.Add(Me.Label21)
        Me.TabPageNoteDoc.Controls.Add(Me.txtTotImponibile)
        Me.TabPageNoteDoc.Controls.Add(Me.txtTotVenduto)
        Me.TabPageNoteDoc.Controls.Add(Me.GroupBox11)
        Me.TabPageNoteDoc.Location = New System.Drawing.Point(4, 25)
        Me.TabPageNoteDoc.Name = "TabPageNoteDoc"
        Me.TabPageNoteDoc.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageNoteDoc.Size = New System.Drawing.Size(669, 575)
        Me.TabPageNoteDoc.TabIndex = 3
        Me.TabPageNoteDoc.Text = "Note Documento"
        '
        'txtContante
        '
        Me.txtContante.BackColor = System.Drawing.Color.White
        Me.txtContante.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContante.Font = New System.Drawing.Font("Segoe UI Semibold", 20.25!, System.Drawing.FontStyle.Bold)
        Me.txtContante.ForeColor = System.Drawing.Color.Maroon
        Me.txtContante.Location = New System.Drawing.Point(130, 474)
        Me.txtContante.Name = "txtContante"
        Me.txtContante.Size = New System.Drawing.Size(160, 43)
        Me.txtContante.TabIndex = 949
        Me.txtContante.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtContante.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(130, 446)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(160, 33)
        Me.TextBox2.TabIndex = 946
        Me.TextBox2.Text = "CONTANTE"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox2.Visible = False
        '
        'txtResto
        '
        Me.txtResto.BackColor = System.Drawing.Color.White
        Me.txtResto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtResto.Font = New System.Drawing.Font("Segoe UI Semibold", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResto.ForeColor = System.Drawing.Color.Green
        Me.txtResto.Location = New System.Drawing.Point(296, 474)
        Me.txtResto.Name = "txtResto"
        Me.txtResto.ReadOnly = True
        Me.txtResto.Size = New System.Drawing.Size(160, 43)
        Me.txtResto.TabIndex = 947
        Me.txtResto.Text = "0,00"
        Me.txtResto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtResto.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(296, 446)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(160, 33)
        Me.TextBox1.TabIndex = 948
        Me.TextBox1.Text = "RESTO"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1.Visible = False
        '
        'lblPrezzo
        '
        Me.lblPrezzo.AutoSize = True
        Me.lblPrezzo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrezzo.ForeColor = System.Drawing.Color.Black
        Me.lblPrezzo.Location = New System.Drawing.Point(12, 475)
        Me.lblPrezzo.Name = "lblPrezzo"
        Me.lblPrezzo.Size = New System.Drawing.Size(39, 13)
        Me.lblPrezzo.TabIndex = 945
        Me.lblPrezzo.Text = "Prezzo"
        Me.lblPrezzo.Visible = False
        '
        'txtDgModifica
        '
        Me.txtDgModifica.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtDgModifica.Location = New System.Drawing.Point(18, 403)
        Me.txtDgModifica.Name = "txtDgModifica"
        Me.txtDgModifica.Size = New System.Drawing.Size(41, 22)
        Me.txtDgModifica.TabIndex = 940
        Me.txtDgModifica.Visible = False
        '
        'txtTotIVA
        '
        Me.txtTotIVA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotIVA.BackColor = System.Drawing.Color.PapayaWhip
        Me.txtTotIVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotIVA.Location = New System.Drawing.Point(68, 477)
        Me.txtTotIVA.Name = "txtTotIVA"
        Me.txtTotIVA.ReadOnly = True
        Me.txtTotIVA.Size = New System.Drawing.Size(37, 20)
        Me.txtTotIVA.TabIndex = 938
        Me.txtTotIVA.TabStop = False
        Me.txtTotIVA.Text = "0,00"
        Me.txtTotIVA.Visible = False
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(65, 423)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 13)
        Me.Label20.TabIndex = 937
        Me.Label20.Text = "Tot. Imp."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label20.Visible = False
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(65, 459)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 13)
        Me.Label21.TabIndex = 939
        Me.Label21.Text = "Tot. IVA"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label21.Visible = False
        '
        'txtTotImponibile
        '
        Me.txtTotImponibile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotImponibile.BackColor = System.Drawing.Color.PapayaWhip
        Me.txtTotImponibile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotImponibile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImponibile.Location = New System.Drawing.Point(67, 439)
        Me.txtTotImponibile.Name = "txtTotImponibile"
        Me.txtTotImponibile.ReadOnly = True
        Me.txtTotImponibile.Size = New System.Drawing.Size(37, 20)
        Me.txtTotImponibile.TabIndex = 936
        Me.txtTotImponibile.TabStop = False
        Me.txtTotImponibile.Text = "0,00"
        Me.txtTotImponibile.Visible = False
        '
        'txtTotVenduto
        '
        Me.txtTotVenduto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotVenduto.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotVenduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTotVenduto.Location = New System.Drawing.Point(-96, 446)
        Me.txtTotVenduto.Name = "txtTotVenduto"
        Me.txtTotVenduto.ReadOnly = True
        Me.txtTotVenduto.Size = New System.Drawing.Size(52, 23)
        Me.txtTotVenduto.TabIndex = 934
        Me.txtTotVenduto.TabStop = False
        Me.txtTotVenduto.Text = "0,00"
        Me.txtTotVenduto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotVenduto.Visible = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox11.Controls.Add(Me.panCostiERicavi)
        Me.GroupBox11.Controls.Add(Me.chkMostraCostiRicavi)
        Me.GroupBox11.Controls.Add(Me.del_piePagFattv)
        Me.GroupBox11.Controls.Add(Me.del_noteFattV)
        Me.GroupBox11.Controls.Add(Me.cmbNotePieDiPagina)
        Me.GroupBox11.Controls.Add(Me.btnNotePièDiPagina)
        Me.GroupBox11.Controls.Add(Me.Label16)
        Me.GroupBox11.Controls.Add(Me.Label17)
        Me.GroupBox11.Controls.Add(Me.btnNoteDoc)
        Me.GroupBox11.Controls.Add(Me.txtNoteGeneriche)
        Me.GroupBox11.Controls.Add(Me.btnTornaSchedaPulsanti3)
        Me.GroupBox11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(657, 563)
        Me.GroupBox11.TabIndex = 922
        Me.GroupBox11.TabStop = False
        '
        'panCostiERicavi
        '
        Me.panCostiERicavi.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.panCostiERicavi.Controls.Add(Me.lblTotRicavo)
        Me.panCostiERicavi.Controls.Add(Me.txtTotPercRIcavo)
        Me.panCostiERicavi.Controls.Add(Me.lblNumRighe)
        Me.panCostiERicavi.Controls.Add(Me.txtTotCosto_Zero)
        Me.panCostiERicavi.Controls.Add(Me.lblTotCosto)
        Me.panCostiERicavi.Controls.Add(Me.txtTotRicavo_zero)
        Me.panCostiERicavi.Controls.Add(Me.txtTotRicavo)
        Me.panCostiERicavi.Controls.Add(Me.txtTotCosto)
        Me.panCostiERicavi.Location = New System.Drawing.Point(6, 321)
        Me.panCostiERicavi.Name = "panCostiERicavi"
        Me.panCostiERicavi.Size = New System.Drawing.Size(192, 57)
        Me.panCostiERicavi.TabIndex = 951
        Me.panCostiERicavi.Visible = False
        '
        'lblTotRicavo
        '
        Me.lblTotRicavo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotRicavo.AutoSize = True
        Me.lblTotRicavo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotRicavo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotRicavo.Location = New System.Drawing.Point(12, 20)
        Me.lblTotRicavo.Name = "lblTotRicavo"
        Me.lblTotRicavo.Size = New System.Drawing.Size(67, 15)
        Me.lblTotRicavo.TabIndex = 928
        Me.lblTotRicavo.Text = "Tot.Ricavo:"
        '
        'txtTotPercRIcavo
        '
        Me.txtTotPercRIcavo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotPercRIcavo.AutoSize = True
        Me.txtTotPercRIcavo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotPercRIcavo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotPercRIcavo.Location = New System.Drawing.Point(150, 33)
        Me.txtTotPercRIcavo.Name = "txtTotPercRIcavo"
        Me.txtTotPercRIcavo.Size = New System.Drawing.Size(31, 15)
        Me.txtTotPercRIcavo.TabIndex = 935
        Me.txtTotPercRIcavo.Text = "0,00"
        Me.txtTotPercRIcavo.Visible = False
        '
        'lblNumRighe
        '
        Me.lblNumRighe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumRighe.AutoSize = True
        Me.lblNumRighe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumRighe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNumRighe.Location = New System.Drawing.Point(36, 4)
        Me.lblNumRighe.Name = "lblNumRighe"
        Me.lblNumRighe.Size = New System.Drawing.Size(43, 15)
        Me.lblNumRighe.TabIndex = 926
        Me.lblNumRighe.Text = "N.voci:"
        '
        'txtTotCosto_Zero
        '
        Me.txtTotCosto_Zero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotCosto_Zero.AutoSize = True
        Me.txtTotCosto_Zero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCosto_Zero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotCosto_Zero.Location = New System.Drawing.Point(79, 36)
        Me.txtTotCosto_Zero.Name = "txtTotCosto_Zero"
        Me.txtTotCosto_Zero.Size = New System.Drawing.Size(31, 15)
        Me.txtTotCosto_Zero.TabIndex = 933
        Me.txtTotCosto_Zero.Text = "0,00"
        '
        'lblTotCosto
        '
        Me.lblTotCosto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotCosto.AutoSize = True
        Me.lblTotCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotCosto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotCosto.Location = New System.Drawing.Point(18, 36)
        Me.lblTotCosto.Name = "lblTotCosto"
        Me.lblTotCosto.Size = New System.Drawing.Size(61, 15)
        Me.lblTotCosto.TabIndex = 927
        Me.lblTotCosto.Text = "Tot.Costo:"
        '
        'txtTotRicavo_zero
        '
        Me.txtTotRicavo_zero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotRicavo_zero.AutoSize = True
    End Sub

End Class
