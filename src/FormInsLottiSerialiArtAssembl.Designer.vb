<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInsLottiSerialiArtAssembl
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInsLottiSerialiArtAssembl))
        Me.dgMovimenti = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtLottoSeriale = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodProduzione = New System.Windows.Forms.TextBox()
        Me.gr_FiltraPeriodo = New System.Windows.Forms.GroupBox()
        Me.opzGiornoCorr = New System.Windows.Forms.RadioButton()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.opzTutti = New System.Windows.Forms.RadioButton()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtIDArticolo = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnToolOK = New System.Windows.Forms.Button()
        Me.btnToolChiudi = New System.Windows.Forms.Button()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.IDMovArticoli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodProduzione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataOperazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialeLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Scadenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataProdLotto_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RagSociale_DescNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Caricato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Scaricato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoUnitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzUnitarioIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Causale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnnoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDMagazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Magazzino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArtAssemblato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoMovimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipologiaArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipologiaConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialeLottoPadre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gr_FiltraPeriodo.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgMovimenti
        '
        Me.dgMovimenti.AllowUserToAddRows = False
        Me.dgMovimenti.AllowUserToDeleteRows = False
        Me.dgMovimenti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgMovimenti.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMovimenti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMovimenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMovimenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDMovArticoli, Me.CodProduzione, Me.DataOperazione, Me.IDArticolo, Me.Descrizione, Me.SerialeLotto, Me.Scadenza, Me.DataProdLotto_, Me.RagSociale_DescNominativo, Me.Caricato, Me.Scaricato, Me.IDAnagrafica, Me.PrezzoUnitario, Me.PrzUnitarioIvato, Me.Causale, Me.AnnoDocumento, Me.IDDocumento, Me.IDTipoDoc, Me.IDMagazzino, Me.Magazzino, Me.IDArtAssemblato, Me.TipoMovimento, Me.IDTipologiaArticolo, Me.TipologiaConto, Me.SerialeLottoPadre})
        Me.dgMovimenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMovimenti.Location = New System.Drawing.Point(0, 0)
        Me.dgMovimenti.Name = "dgMovimenti"
        Me.dgMovimenti.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMovimenti.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgMovimenti.RowHeadersVisible = False
        Me.dgMovimenti.RowHeadersWidth = 21
        Me.dgMovimenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMovimenti.Size = New System.Drawing.Size(743, 322)
        Me.dgMovimenti.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.dgMovimenti)
        Me.Panel1.Location = New System.Drawing.Point(1, 101)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(743, 322)
        Me.Panel1.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.gr_FiltraPeriodo)
        Me.Panel2.Location = New System.Drawing.Point(1, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(743, 91)
        Me.Panel2.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtLottoSeriale)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtCodProduzione)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(304, 85)
        Me.GroupBox2.TabIndex = 730
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ricerca Per"
        '
        'txtLottoSeriale
        '
        Me.txtLottoSeriale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtLottoSeriale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtLottoSeriale.Location = New System.Drawing.Point(119, 45)
        Me.txtLottoSeriale.Name = "txtLottoSeriale"
        Me.txtLottoSeriale.Size = New System.Drawing.Size(179, 22)
        Me.txtLottoSeriale.TabIndex = 726
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(119, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 727
        Me.Label3.Text = "Lotto / Seriale"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(7, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 729
        Me.Label1.Text = "Cod. Produzione"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCodProduzione
        '
        Me.txtCodProduzione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtCodProduzione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodProduzione.Location = New System.Drawing.Point(7, 45)
        Me.txtCodProduzione.Name = "txtCodProduzione"
        Me.txtCodProduzione.Size = New System.Drawing.Size(105, 22)
        Me.txtCodProduzione.TabIndex = 728
        '
        'gr_FiltraPeriodo
        '
        Me.gr_FiltraPeriodo.Controls.Add(Me.opzGiornoCorr)
        Me.gr_FiltraPeriodo.Controls.Add(Me.lblDate)
        Me.gr_FiltraPeriodo.Controls.Add(Me.opzTutti)
        Me.gr_FiltraPeriodo.Controls.Add(Me.opzDate)
        Me.gr_FiltraPeriodo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.gr_FiltraPeriodo.ForeColor = System.Drawing.Color.Black
        Me.gr_FiltraPeriodo.Location = New System.Drawing.Point(312, 3)
        Me.gr_FiltraPeriodo.Name = "gr_FiltraPeriodo"
        Me.gr_FiltraPeriodo.Size = New System.Drawing.Size(422, 85)
        Me.gr_FiltraPeriodo.TabIndex = 566
        Me.gr_FiltraPeriodo.TabStop = False
        Me.gr_FiltraPeriodo.Text = "Filtra Periodo"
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
        Me.opzGiornoCorr.Location = New System.Drawing.Point(42, 34)
        Me.opzGiornoCorr.Name = "opzGiornoCorr"
        Me.opzGiornoCorr.Size = New System.Drawing.Size(107, 17)
        Me.opzGiornoCorr.TabIndex = 548
        Me.opzGiornoCorr.TabStop = True
        Me.opzGiornoCorr.Text = "Giorno corrente"
        Me.opzGiornoCorr.UseVisualStyleBackColor = False
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Yellow
        Me.lblDate.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDate.Location = New System.Drawing.Point(151, 55)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(160, 18)
        Me.lblDate.TabIndex = 547
        Me.lblDate.Text = "dal 00/00/0000 al 00/00/0000"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDate.Visible = False
        '
        'opzTutti
        '
        Me.opzTutti.AutoSize = True
        Me.opzTutti.BackColor = System.Drawing.SystemColors.Control
        Me.opzTutti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTutti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzTutti.ForeColor = System.Drawing.Color.Navy
        Me.opzTutti.Location = New System.Drawing.Point(313, 34)
        Me.opzTutti.Name = "opzTutti"
        Me.opzTutti.Size = New System.Drawing.Size(68, 17)
        Me.opzTutti.TabIndex = 545
        Me.opzTutti.Text = "Ad Oggi"
        Me.opzTutti.UseVisualStyleBackColor = False
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDate.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzDate.Location = New System.Drawing.Point(178, 34)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(100, 17)
        Me.opzDate.TabIndex = 546
        Me.opzDate.Text = "Cerca per Date"
        Me.opzDate.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(21, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 13)
        Me.Label8.TabIndex = 663
        Me.Label8.Text = "Cod.Automatico"
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIDArticolo.BackColor = System.Drawing.SystemColors.Info
        Me.txtIDArticolo.Enabled = False
        Me.txtIDArticolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDArticolo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDArticolo.Location = New System.Drawing.Point(18, 24)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.ReadOnly = True
        Me.txtIDArticolo.Size = New System.Drawing.Size(85, 22)
        Me.txtIDArticolo.TabIndex = 662
        Me.txtIDArticolo.TabStop = False
        Me.txtIDArticolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.btnToolOK)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.btnToolChiudi)
        Me.Panel3.Controls.Add(Me.txtIDArticolo)
        Me.Panel3.Controls.Add(Me.btnStampa)
        Me.Panel3.Location = New System.Drawing.Point(1, 429)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(743, 52)
        Me.Panel3.TabIndex = 664
        '
        'btnToolOK
        '
        Me.btnToolOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnToolOK.BackColor = System.Drawing.Color.GhostWhite
        Me.btnToolOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnToolOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnToolOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnToolOK.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToolOK.ForeColor = System.Drawing.Color.Black
        Me.btnToolOK.Image = My.Resources.Resources.w10_add_32px
        Me.btnToolOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnToolOK.Location = New System.Drawing.Point(354, 6)
        Me.btnToolOK.Name = "btnToolOK"
        Me.btnToolOK.Size = New System.Drawing.Size(163, 40)
        Me.btnToolOK.TabIndex = 764
        Me.btnToolOK.TabStop = False
        Me.btnToolOK.Text = "Inserisci Seriale\Lotto"
        Me.btnToolOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnToolOK.UseVisualStyleBackColor = False
        '
        'btnToolChiudi
        '
        Me.btnToolChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnToolChiudi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnToolChiudi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnToolChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnToolChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnToolChiudi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToolChiudi.ForeColor = System.Drawing.Color.Black
        Me.btnToolChiudi.Image = My.Resources.Resources.win10_exit_32px
        Me.btnToolChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnToolChiudi.Location = New System.Drawing.Point(627, 6)
        Me.btnToolChiudi.Name = "btnToolChiudi"
        Me.btnToolChiudi.Size = New System.Drawing.Size(110, 40)
        Me.btnToolChiudi.TabIndex = 762
        Me.btnToolChiudi.TabStop = False
        Me.btnToolChiudi.Text = "Chiudi"
        Me.btnToolChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnToolChiudi.UseVisualStyleBackColor = False
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampa.ForeColor = System.Drawing.Color.Black
        Me.btnStampa.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampa.Location = New System.Drawing.Point(517, 6)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(110, 40)
        Me.btnStampa.TabIndex = 763
        Me.btnStampa.TabStop = False
        Me.btnStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampa.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.GhostWhite
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Image = My.Resources.Resources.w10_file_preview_32px
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(517, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 40)
        Me.Button1.TabIndex = 763
        Me.Button1.TabStop = False
        Me.Button1.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'IDMovArticoli
        '
        Me.IDMovArticoli.DataPropertyName = "IDMovArticoli"
        Me.IDMovArticoli.HeaderText = "IDMovArticoli"
        Me.IDMovArticoli.Name = "IDMovArticoli"
        Me.IDMovArticoli.ReadOnly = True
        Me.IDMovArticoli.Visible = False
        '
        'CodProduzione
        '
        Me.CodProduzione.DataPropertyName = "CodProduzione"
        Me.CodProduzione.HeaderText = "Cod.Produzione"
        Me.CodProduzione.Name = "CodProduzione"
        Me.CodProduzione.ReadOnly = True
        '
        'DataOperazione
        '
        Me.DataOperazione.DataPropertyName = "DataOperazione"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataOperazione.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataOperazione.HeaderText = "Data Operazione"
        Me.DataOperazione.Name = "DataOperazione"
        Me.DataOperazione.ReadOnly = True
        Me.DataOperazione.Width = 80
        '
        'IDArticolo
        '
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.HeaderText = "IDArticolo"
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.ReadOnly = True
        Me.IDArticolo.Visible = False
        '
        'Descrizione
        '
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        Me.Descrizione.Width = 150
        '
        'SerialeLotto
        '
        Me.SerialeLotto.DataPropertyName = "SerialeLotto"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        Me.SerialeLotto.DefaultCellStyle = DataGridViewCellStyle4
        Me.SerialeLotto.HeaderText = "Seriale/Lotto"
        Me.SerialeLotto.Name = "SerialeLotto"
        Me.SerialeLotto.ReadOnly = True
        Me.SerialeLotto.Width = 120
        '
        'Scadenza
        '
        Me.Scadenza.DataPropertyName = "Scadenza"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Scadenza.DefaultCellStyle = DataGridViewCellStyle5
        Me.Scadenza.HeaderText = "Scadenza Lotto"
        Me.Scadenza.Name = "Scadenza"
        Me.Scadenza.ReadOnly = True
        '
        'DataProdLotto_
        '
        Me.DataProdLotto_.DataPropertyName = "DataProduzioneLotto"
        Me.DataProdLotto_.HeaderText = "Data Prod. Lotto"
        Me.DataProdLotto_.Name = "DataProdLotto_"
        Me.DataProdLotto_.ReadOnly = True
        '
        'RagSociale_DescNominativo
        '
        Me.RagSociale_DescNominativo.DataPropertyName = "RagSociale_DescNominativo"
        Me.RagSociale_DescNominativo.HeaderText = "Rag.Sociale/Nominativo"
        Me.RagSociale_DescNominativo.Name = "RagSociale_DescNominativo"
        Me.RagSociale_DescNominativo.ReadOnly = True
        Me.RagSociale_DescNominativo.Visible = False
        Me.RagSociale_DescNominativo.Width = 150
        '
        'Caricato
        '
        Me.Caricato.DataPropertyName = "Caricato"
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.Caricato.DefaultCellStyle = DataGridViewCellStyle6
        Me.Caricato.HeaderText = "Caricato"
        Me.Caricato.Name = "Caricato"
        Me.Caricato.ReadOnly = True
        Me.Caricato.Width = 60
        '
        'Scaricato
        '
        Me.Scaricato.DataPropertyName = "Scaricato"
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.Scaricato.DefaultCellStyle = DataGridViewCellStyle7
        Me.Scaricato.HeaderText = "Scaricato"
        Me.Scaricato.Name = "Scaricato"
        Me.Scaricato.ReadOnly = True
        Me.Scaricato.Width = 60
        '
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.ReadOnly = True
        Me.IDAnagrafica.Visible = False
        '
        'PrezzoUnitario
        '
        Me.PrezzoUnitario.DataPropertyName = "PrezzoUnitario"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.PrezzoUnitario.DefaultCellStyle = DataGridViewCellStyle8
        Me.PrezzoUnitario.HeaderText = "Prz.Unitario"
        Me.PrezzoUnitario.Name = "PrezzoUnitario"
        Me.PrezzoUnitario.ReadOnly = True
        Me.PrezzoUnitario.Visible = False
        '
        'PrzUnitarioIvato
        '
        Me.PrzUnitarioIvato.DataPropertyName = "PrzUnitarioIvato"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.PrzUnitarioIvato.DefaultCellStyle = DataGridViewCellStyle9
        Me.PrzUnitarioIvato.HeaderText = "Prz.Unit. Ivato"
        Me.PrzUnitarioIvato.Name = "PrzUnitarioIvato"
        Me.PrzUnitarioIvato.ReadOnly = True
        Me.PrzUnitarioIvato.Visible = False
        '
        'Causale
        '
        Me.Causale.DataPropertyName = "Causale"
        Me.Causale.HeaderText = "Causale"
        Me.Causale.Name = "Causale"
        Me.Causale.ReadOnly = True
        '
        'AnnoDocumento
        '
        Me.AnnoDocumento.DataPropertyName = "AnnoDocumento"
        Me.AnnoDocumento.HeaderText = "Anno"
        Me.AnnoDocumento.Name = "AnnoDocumento"
        Me.AnnoDocumento.ReadOnly = True
        Me.AnnoDocumento.Visible = False
        Me.AnnoDocumento.Width = 60
        '
        'IDDocumento
        '
        Me.IDDocumento.DataPropertyName = "IDDocumento"
        Me.IDDocumento.HeaderText = "IDDocumento"
        Me.IDDocumento.Name = "IDDocumento"
        Me.IDDocumento.ReadOnly = True
        Me.IDDocumento.Visible = False
        '
        'IDTipoDoc
        '
        Me.IDTipoDoc.DataPropertyName = "IDTipoDoc"
        Me.IDTipoDoc.HeaderText = "IDTipoDoc"
        Me.IDTipoDoc.Name = "IDTipoDoc"
        Me.IDTipoDoc.ReadOnly = True
        Me.IDTipoDoc.Visible = False
        '
        'IDMagazzino
        '
        Me.IDMagazzino.DataPropertyName = "IDMagazzino"
        Me.IDMagazzino.HeaderText = "IDMagazzino"
        Me.IDMagazzino.Name = "IDMagazzino"
        Me.IDMagazzino.ReadOnly = True
        Me.IDMagazzino.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IDMagazzino.Visible = False
        '
        'Magazzino
        '
        Me.Magazzino.DataPropertyName = "Magazzino"
        Me.Magazzino.HeaderText = "Magazzino"
        Me.Magazzino.Name = "Magazzino"
        Me.Magazzino.ReadOnly = True
        Me.Magazzino.Visible = False
        '
        'IDArtAssemblato
        '
        Me.IDArtAssemblato.DataPropertyName = "IDArtAssemblato"
        Me.IDArtAssemblato.HeaderText = "IDArtAssemblato"
        Me.IDArtAssemblato.Name = "IDArtAssemblato"
        Me.IDArtAssemblato.ReadOnly = True
        Me.IDArtAssemblato.Visible = False
        '
        'TipoMovimento
        '
        Me.TipoMovimento.DataPropertyName = "TipoMovimento"
        Me.TipoMovimento.HeaderText = "TipoMovimento"
        Me.TipoMovimento.Name = "TipoMovimento"
        Me.TipoMovimento.ReadOnly = True
        '
        'IDTipologiaArticolo
        '
        Me.IDTipologiaArticolo.DataPropertyName = "IDTipologiaArticolo"
        Me.IDTipologiaArticolo.HeaderText = "IDTipologiaArticolo"
        Me.IDTipologiaArticolo.Name = "IDTipologiaArticolo"
        Me.IDTipologiaArticolo.ReadOnly = True
        Me.IDTipologiaArticolo.Visible = False
        '
        'TipologiaConto
        '
        Me.TipologiaConto.DataPropertyName = "TipologiaConto"
        Me.TipologiaConto.HeaderText = "Tipologia"
        Me.TipologiaConto.Name = "TipologiaConto"
        Me.TipologiaConto.ReadOnly = True
        Me.TipologiaConto.Visible = False
        '
        'SerialeLottoPadre
        '
        Me.SerialeLottoPadre.DataPropertyName = "SerialeLottoPadre"
        Me.SerialeLottoPadre.HeaderText = "Seriale Lotto Padre"
        Me.SerialeLottoPadre.Name = "SerialeLottoPadre"
        Me.SerialeLottoPadre.ReadOnly = True
        '
        'FormInsLottiSerialiArtAssembl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(747, 483)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormInsLottiSerialiArtAssembl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Componenti con Seriali \ Lotti"
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gr_FiltraPeriodo.ResumeLayout(False)
        Me.gr_FiltraPeriodo.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgMovimenti As DataGridView
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents txtCodProduzione As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtLottoSeriale As TextBox
    Friend WithEvents lblDate As Label
    Friend WithEvents opzDate As RadioButton
    Friend WithEvents opzTutti As RadioButton
    Friend WithEvents gr_FiltraPeriodo As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtIDArticolo As TextBox
    Friend WithEvents opzGiornoCorr As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnToolOK As Button
    Friend WithEvents btnToolChiudi As Button
    Friend WithEvents btnStampa As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents IDMovArticoli As DataGridViewTextBoxColumn
    Friend WithEvents CodProduzione As DataGridViewTextBoxColumn
    Friend WithEvents DataOperazione As DataGridViewTextBoxColumn
    Friend WithEvents IDArticolo As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As DataGridViewTextBoxColumn
    Friend WithEvents SerialeLotto As DataGridViewTextBoxColumn
    Friend WithEvents Scadenza As DataGridViewTextBoxColumn
    Friend WithEvents DataProdLotto_ As DataGridViewTextBoxColumn
    Friend WithEvents RagSociale_DescNominativo As DataGridViewTextBoxColumn
    Friend WithEvents Caricato As DataGridViewTextBoxColumn
    Friend WithEvents Scaricato As DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoUnitario As DataGridViewTextBoxColumn
    Friend WithEvents PrzUnitarioIvato As DataGridViewTextBoxColumn
    Friend WithEvents Causale As DataGridViewTextBoxColumn
    Friend WithEvents AnnoDocumento As DataGridViewTextBoxColumn
    Friend WithEvents IDDocumento As DataGridViewTextBoxColumn
    Friend WithEvents IDTipoDoc As DataGridViewTextBoxColumn
    Friend WithEvents IDMagazzino As DataGridViewTextBoxColumn
    Friend WithEvents Magazzino As DataGridViewTextBoxColumn
    Friend WithEvents IDArtAssemblato As DataGridViewTextBoxColumn
    Friend WithEvents TipoMovimento As DataGridViewTextBoxColumn
    Friend WithEvents IDTipologiaArticolo As DataGridViewTextBoxColumn
    Friend WithEvents TipologiaConto As DataGridViewTextBoxColumn
    Friend WithEvents SerialeLottoPadre As DataGridViewTextBoxColumn
End Class
