<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDettProduzione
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
        Me.dgMovimenti = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblEticLottoProduzione = New System.Windows.Forms.Label()
        Me.lblEticCodProduzione = New System.Windows.Forms.Label()
        Me.lblEticDataOperazione = New System.Windows.Forms.Label()
        Me.lblDataOperazione = New System.Windows.Forms.Label()
        Me.lblCodProd = New System.Windows.Forms.Label()
        Me.lblLottoProd = New System.Windows.Forms.Label()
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
        Me.IDMovArticoli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodProduzione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataOperazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialeLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Scadenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataProdLotto_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMovimenti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMovimenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMovimenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDMovArticoli, Me.CodProduzione, Me.DataOperazione, Me.IDArticolo, Me.Descrizione, Me.SerialeLotto, Me.Scadenza, Me.DataProdLotto_, Me.Caricato, Me.Scaricato, Me.IDAnagrafica, Me.PrezzoUnitario, Me.PrzUnitarioIvato, Me.Causale, Me.AnnoDocumento, Me.IDDocumento, Me.IDTipoDoc, Me.IDMagazzino, Me.Magazzino, Me.IDArtAssemblato, Me.TipoMovimento, Me.IDTipologiaArticolo, Me.TipologiaConto, Me.SerialeLottoPadre})
        Me.dgMovimenti.Location = New System.Drawing.Point(4, 54)
        Me.dgMovimenti.MultiSelect = False
        Me.dgMovimenti.Name = "dgMovimenti"
        Me.dgMovimenti.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMovimenti.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgMovimenti.RowHeadersVisible = False
        Me.dgMovimenti.RowHeadersWidth = 21
        Me.dgMovimenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMovimenti.Size = New System.Drawing.Size(919, 301)
        Me.dgMovimenti.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblDataOperazione)
        Me.Panel1.Controls.Add(Me.lblCodProd)
        Me.Panel1.Controls.Add(Me.lblLottoProd)
        Me.Panel1.Controls.Add(Me.lblEticDataOperazione)
        Me.Panel1.Controls.Add(Me.lblEticCodProduzione)
        Me.Panel1.Controls.Add(Me.lblEticLottoProduzione)
        Me.Panel1.Location = New System.Drawing.Point(4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(919, 47)
        Me.Panel1.TabIndex = 3
        '
        'lblEticLottoProduzione
        '
        Me.lblEticLottoProduzione.AutoSize = True
        Me.lblEticLottoProduzione.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEticLottoProduzione.ForeColor = System.Drawing.Color.White
        Me.lblEticLottoProduzione.Location = New System.Drawing.Point(530, 13)
        Me.lblEticLottoProduzione.Name = "lblEticLottoProduzione"
        Me.lblEticLottoProduzione.Size = New System.Drawing.Size(120, 20)
        Me.lblEticLottoProduzione.TabIndex = 0
        Me.lblEticLottoProduzione.Text = "Lotto produzione:"
        '
        'lblEticCodProduzione
        '
        Me.lblEticCodProduzione.AutoSize = True
        Me.lblEticCodProduzione.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEticCodProduzione.ForeColor = System.Drawing.Color.White
        Me.lblEticCodProduzione.Location = New System.Drawing.Point(262, 13)
        Me.lblEticCodProduzione.Name = "lblEticCodProduzione"
        Me.lblEticCodProduzione.Size = New System.Drawing.Size(131, 20)
        Me.lblEticCodProduzione.TabIndex = 1
        Me.lblEticCodProduzione.Text = "Codice produzione:"
        '
        'lblEticDataOperazione
        '
        Me.lblEticDataOperazione.AutoSize = True
        Me.lblEticDataOperazione.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEticDataOperazione.ForeColor = System.Drawing.Color.White
        Me.lblEticDataOperazione.Location = New System.Drawing.Point(7, 13)
        Me.lblEticDataOperazione.Name = "lblEticDataOperazione"
        Me.lblEticDataOperazione.Size = New System.Drawing.Size(118, 20)
        Me.lblEticDataOperazione.TabIndex = 2
        Me.lblEticDataOperazione.Text = "Data operazione:"
        '
        'lblDataOperazione
        '
        Me.lblDataOperazione.AutoSize = True
        Me.lblDataOperazione.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataOperazione.ForeColor = System.Drawing.Color.White
        Me.lblDataOperazione.Location = New System.Drawing.Point(126, 13)
        Me.lblDataOperazione.Name = "lblDataOperazione"
        Me.lblDataOperazione.Size = New System.Drawing.Size(123, 20)
        Me.lblDataOperazione.TabIndex = 5
        Me.lblDataOperazione.Text = "___________________"
        '
        'lblCodProd
        '
        Me.lblCodProd.AutoSize = True
        Me.lblCodProd.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodProd.ForeColor = System.Drawing.Color.White
        Me.lblCodProd.Location = New System.Drawing.Point(393, 13)
        Me.lblCodProd.Name = "lblCodProd"
        Me.lblCodProd.Size = New System.Drawing.Size(123, 20)
        Me.lblCodProd.TabIndex = 4
        Me.lblCodProd.Text = "___________________"
        '
        'lblLottoProd
        '
        Me.lblLottoProd.AutoSize = True
        Me.lblLottoProd.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLottoProd.ForeColor = System.Drawing.Color.White
        Me.lblLottoProd.Location = New System.Drawing.Point(648, 13)
        Me.lblLottoProd.Name = "lblLottoProd"
        Me.lblLottoProd.Size = New System.Drawing.Size(123, 20)
        Me.lblLottoProd.TabIndex = 3
        Me.lblLottoProd.Text = "___________________"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDMovArticoli"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDMovArticoli"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CodProduzione"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cod.Produzione"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "DataOperazione"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Operazione"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn4.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "SerialeLotto"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn6.HeaderText = "Seriale/Lotto"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Scadenza"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn7.HeaderText = "Scadenza Lotto"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "DataProduzioneLotto"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Prod. Lotto"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Caricato"
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn9.HeaderText = "Caricato"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Scaricato"
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn10.HeaderText = "Scaricato"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 60
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn11.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "PrezzoUnitario"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn12.HeaderText = "Prz.Unitario"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "PrzUnitarioIvato"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn13.HeaderText = "Prz.Unit. Ivato"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Causale"
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn14.HeaderText = "Causale"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 300
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "AnnoDocumento"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Anno"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 60
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn16.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "IDTipoDoc"
        Me.DataGridViewTextBoxColumn17.HeaderText = "IDTipoDoc"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "IDMagazzino"
        Me.DataGridViewTextBoxColumn18.HeaderText = "IDMagazzino"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Magazzino"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Magazzino"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "IDArtAssemblato"
        Me.DataGridViewTextBoxColumn20.HeaderText = "IDArtAssemblato"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "TipoMovimento"
        Me.DataGridViewTextBoxColumn21.HeaderText = "TipoMovimento"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "IDTipologiaArticolo"
        Me.DataGridViewTextBoxColumn22.HeaderText = "IDTipologiaArticolo"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "TipologiaConto"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Tipologia"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "SerialeLottoPadre"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Seriale Lotto Padre"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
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
        Me.CodProduzione.Visible = False
        '
        'DataOperazione
        '
        Me.DataOperazione.DataPropertyName = "DataOperazione"
        DataGridViewCellStyle11.Format = "d"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataOperazione.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataOperazione.HeaderText = "Data Operazione"
        Me.DataOperazione.Name = "DataOperazione"
        Me.DataOperazione.ReadOnly = True
        Me.DataOperazione.Visible = False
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
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        Me.SerialeLotto.DefaultCellStyle = DataGridViewCellStyle12
        Me.SerialeLotto.HeaderText = "Seriale/Lotto"
        Me.SerialeLotto.Name = "SerialeLotto"
        Me.SerialeLotto.ReadOnly = True
        Me.SerialeLotto.Width = 120
        '
        'Scadenza
        '
        Me.Scadenza.DataPropertyName = "Scadenza"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.Scadenza.DefaultCellStyle = DataGridViewCellStyle13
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
        'Caricato
        '
        Me.Caricato.DataPropertyName = "Caricato"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = "0"
        Me.Caricato.DefaultCellStyle = DataGridViewCellStyle14
        Me.Caricato.HeaderText = "Caricato"
        Me.Caricato.Name = "Caricato"
        Me.Caricato.ReadOnly = True
        Me.Caricato.Width = 60
        '
        'Scaricato
        '
        Me.Scaricato.DataPropertyName = "Scaricato"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = "0"
        Me.Scaricato.DefaultCellStyle = DataGridViewCellStyle15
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
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = "0"
        Me.PrezzoUnitario.DefaultCellStyle = DataGridViewCellStyle16
        Me.PrezzoUnitario.HeaderText = "Prz.Unitario"
        Me.PrezzoUnitario.Name = "PrezzoUnitario"
        Me.PrezzoUnitario.ReadOnly = True
        Me.PrezzoUnitario.Visible = False
        '
        'PrzUnitarioIvato
        '
        Me.PrzUnitarioIvato.DataPropertyName = "PrzUnitarioIvato"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = "0"
        Me.PrzUnitarioIvato.DefaultCellStyle = DataGridViewCellStyle17
        Me.PrzUnitarioIvato.HeaderText = "Prz.Unit. Ivato"
        Me.PrzUnitarioIvato.Name = "PrzUnitarioIvato"
        Me.PrzUnitarioIvato.ReadOnly = True
        Me.PrzUnitarioIvato.Visible = False
        '
        'Causale
        '
        Me.Causale.DataPropertyName = "Causale"
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Blue
        Me.Causale.DefaultCellStyle = DataGridViewCellStyle18
        Me.Causale.HeaderText = "Causale"
        Me.Causale.Name = "Causale"
        Me.Causale.ReadOnly = True
        Me.Causale.Width = 300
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
        Me.TipoMovimento.Visible = False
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
        Me.SerialeLottoPadre.Visible = False
        '
        'frmDettProduzione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(926, 360)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dgMovimenti)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDettProduzione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dettagli lotto produzione"
        CType(Me.dgMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgMovimenti As System.Windows.Forms.DataGridView
    Friend WithEvents IDMovArticoli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodProduzione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataOperazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialeLotto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Scadenza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataProdLotto_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Caricato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Scaricato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoUnitario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrzUnitarioIvato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Causale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AnnoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDTipoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDMagazzino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Magazzino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDArtAssemblato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoMovimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDTipologiaArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipologiaConto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialeLottoPadre As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblEticDataOperazione As System.Windows.Forms.Label
    Friend WithEvents lblEticCodProduzione As System.Windows.Forms.Label
    Friend WithEvents lblEticLottoProduzione As System.Windows.Forms.Label
    Friend WithEvents lblDataOperazione As System.Windows.Forms.Label
    Friend WithEvents lblCodProd As System.Windows.Forms.Label
    Friend WithEvents lblLottoProd As System.Windows.Forms.Label
End Class
