<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgElencoServizi
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Windows Form Designer
    'Può essere modificata in Windows Form Designer.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnDescIVA = New System.Windows.Forms.Button()
        Me.cmbUM = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnViewUM = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtImportoIvato = New System.Windows.Forms.TextBox()
        Me.txtPrzAcq4Dec = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTipologia = New System.Windows.Forms.TextBox()
        Me.btnTipoConto = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cmbTipoConto = New System.Windows.Forms.ComboBox()
        Me.cmbCodiceIVA = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.txtImporto = New System.Windows.Forms.TextBox()
        Me.dgServizi = New System.Windows.Forms.DataGridView()
        Me.IDServizi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitàMisura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prezzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AliquotaIVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipologia = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TabTipoContoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.IdCodiceIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panAggInDoc = New System.Windows.Forms.Panel()
        Me.btnInserisci = New System.Windows.Forms.Button()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblArtok = New System.Windows.Forms.Label()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        CType(Me.dgServizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabTipoContoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panAggInDoc.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.Controls.Add(Me.btnDescIVA)
        Me.Panel2.Controls.Add(Me.cmbUM)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.btnViewUM)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.txtImportoIvato)
        Me.Panel2.Controls.Add(Me.txtPrzAcq4Dec)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txtTipologia)
        Me.Panel2.Controls.Add(Me.btnTipoConto)
        Me.Panel2.Controls.Add(Me.Label51)
        Me.Panel2.Controls.Add(Me.cmbTipoConto)
        Me.Panel2.Controls.Add(Me.cmbCodiceIVA)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtDescrizione)
        Me.Panel2.Controls.Add(Me.txtImporto)
        Me.Panel2.Location = New System.Drawing.Point(482, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(396, 425)
        Me.Panel2.TabIndex = 1
        '
        'btnDescIVA
        '
        Me.btnDescIVA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDescIVA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDescIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDescIVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDescIVA.Image = My.Resources.Resources.w10_search_25px
        Me.btnDescIVA.Location = New System.Drawing.Point(342, 150)
        Me.btnDescIVA.Name = "btnDescIVA"
        Me.btnDescIVA.Size = New System.Drawing.Size(30, 30)
        Me.btnDescIVA.TabIndex = 558
        Me.btnDescIVA.TabStop = False
        Me.btnDescIVA.UseVisualStyleBackColor = False
        '
        'cmbUM
        '
        Me.cmbUM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbUM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbUM.FormattingEnabled = True
        Me.cmbUM.Location = New System.Drawing.Point(8, 155)
        Me.cmbUM.Name = "cmbUM"
        Me.cmbUM.Size = New System.Drawing.Size(63, 21)
        Me.cmbUM.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(5, 140)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 13)
        Me.Label8.TabIndex = 556
        Me.Label8.Text = "U.M."
        '
        'btnViewUM
        '
        Me.btnViewUM.BackColor = System.Drawing.Color.GhostWhite
        Me.btnViewUM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewUM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewUM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewUM.Image = My.Resources.Resources.w10_search_25px
        Me.btnViewUM.Location = New System.Drawing.Point(73, 150)
        Me.btnViewUM.Name = "btnViewUM"
        Me.btnViewUM.Size = New System.Drawing.Size(30, 30)
        Me.btnViewUM.TabIndex = 557
        Me.btnViewUM.TabStop = False
        Me.btnViewUM.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(123, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 548
        Me.Label4.Text = "Tariffa (iva incl.)"
        '
        'txtImportoIvato
        '
        Me.txtImportoIvato.Location = New System.Drawing.Point(122, 217)
        Me.txtImportoIvato.Name = "txtImportoIvato"
        Me.txtImportoIvato.Size = New System.Drawing.Size(97, 22)
        Me.txtImportoIvato.TabIndex = 4
        Me.txtImportoIvato.Text = "0,00"
        '
        'txtPrzAcq4Dec
        '
        Me.txtPrzAcq4Dec.AcceptsReturn = True
        Me.txtPrzAcq4Dec.AcceptsTab = True
        Me.txtPrzAcq4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzAcq4Dec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrzAcq4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzAcq4Dec.Location = New System.Drawing.Point(225, 218)
        Me.txtPrzAcq4Dec.Name = "txtPrzAcq4Dec"
        Me.txtPrzAcq4Dec.Size = New System.Drawing.Size(49, 20)
        Me.txtPrzAcq4Dec.TabIndex = 546
        Me.txtPrzAcq4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrzAcq4Dec.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(280, 276)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 545
        Me.Label5.Text = "Tipologia"
        '
        'txtTipologia
        '
        Me.txtTipologia.Location = New System.Drawing.Point(276, 292)
        Me.txtTipologia.Name = "txtTipologia"
        Me.txtTipologia.ReadOnly = True
        Me.txtTipologia.Size = New System.Drawing.Size(62, 22)
        Me.txtTipologia.TabIndex = 6
        Me.txtTipologia.TabStop = False
        '
        'btnTipoConto
        '
        Me.btnTipoConto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnTipoConto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTipoConto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTipoConto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTipoConto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTipoConto.Image = My.Resources.Resources.w10_search_25px
        Me.btnTipoConto.Location = New System.Drawing.Point(342, 288)
        Me.btnTipoConto.Name = "btnTipoConto"
        Me.btnTipoConto.Size = New System.Drawing.Size(30, 30)
        Me.btnTipoConto.TabIndex = 542
        Me.btnTipoConto.TabStop = False
        Me.btnTipoConto.UseVisualStyleBackColor = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label51.Location = New System.Drawing.Point(5, 276)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(117, 13)
        Me.Label51.TabIndex = 543
        Me.Label51.Text = "Contabilità - Tipo Conto"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbTipoConto
        '
        Me.cmbTipoConto.BackColor = System.Drawing.Color.Yellow
        Me.cmbTipoConto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoConto.DisplayMember = "Descrizione"
        Me.cmbTipoConto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoConto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbTipoConto.FormattingEnabled = True
        Me.cmbTipoConto.Location = New System.Drawing.Point(8, 293)
        Me.cmbTipoConto.Name = "cmbTipoConto"
        Me.cmbTipoConto.Size = New System.Drawing.Size(262, 21)
        Me.cmbTipoConto.TabIndex = 5
        Me.cmbTipoConto.ValueMember = "CodiceRegistro"
        '
        'cmbCodiceIVA
        '
        Me.cmbCodiceIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodiceIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiceIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCodiceIVA.FormattingEnabled = True
        Me.cmbCodiceIVA.Location = New System.Drawing.Point(122, 155)
        Me.cmbCodiceIVA.Name = "cmbCodiceIVA"
        Me.cmbCodiceIVA.Size = New System.Drawing.Size(216, 21)
        Me.cmbCodiceIVA.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 129
        Me.Label3.Text = "Descrizione"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(126, 139)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 128
        Me.Label2.Text = "Aliquota %"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 200)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 127
        Me.Label1.Text = "Tariffa (iva escl.)"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtDescrizione.Location = New System.Drawing.Point(8, 26)
        Me.txtDescrizione.MaxLength = 4000
        Me.txtDescrizione.Multiline = True
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(365, 104)
        Me.txtDescrizione.TabIndex = 0
        '
        'txtImporto
        '
        Me.txtImporto.Location = New System.Drawing.Point(8, 217)
        Me.txtImporto.Name = "txtImporto"
        Me.txtImporto.Size = New System.Drawing.Size(97, 22)
        Me.txtImporto.TabIndex = 3
        Me.txtImporto.Text = "0,00"
        '
        'dgServizi
        '
        Me.dgServizi.AllowUserToAddRows = False
        Me.dgServizi.AllowUserToDeleteRows = False
        Me.dgServizi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgServizi.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgServizi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgServizi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDServizi, Me.Descrizione, Me.UnitàMisura, Me.Prezzo, Me.AliquotaIVA, Me.IDTipoConto, Me.Tipologia, Me.IdCodiceIva})
        Me.dgServizi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgServizi.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgServizi.Location = New System.Drawing.Point(4, 3)
        Me.dgServizi.MultiSelect = False
        Me.dgServizi.Name = "dgServizi"
        Me.dgServizi.ReadOnly = True
        Me.dgServizi.RowHeadersVisible = False
        Me.dgServizi.RowHeadersWidth = 4
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgServizi.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgServizi.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgServizi.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgServizi.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgServizi.RowTemplate.Height = 18
        Me.dgServizi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgServizi.Size = New System.Drawing.Size(472, 425)
        Me.dgServizi.TabIndex = 0
        '
        'IDServizi
        '
        Me.IDServizi.DataPropertyName = "IDServizi"
        Me.IDServizi.HeaderText = "IDServizi"
        Me.IDServizi.Name = "IDServizi"
        Me.IDServizi.ReadOnly = True
        Me.IDServizi.Visible = False
        '
        'Descrizione
        '
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        Me.Descrizione.Width = 300
        '
        'UnitàMisura
        '
        Me.UnitàMisura.DataPropertyName = "UnitàMisura"
        DataGridViewCellStyle10.NullValue = "---"
        Me.UnitàMisura.DefaultCellStyle = DataGridViewCellStyle10
        Me.UnitàMisura.HeaderText = "UM"
        Me.UnitàMisura.Name = "UnitàMisura"
        Me.UnitàMisura.ReadOnly = True
        Me.UnitàMisura.Width = 50
        '
        'Prezzo
        '
        Me.Prezzo.DataPropertyName = "Prezzo"
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.Prezzo.DefaultCellStyle = DataGridViewCellStyle11
        Me.Prezzo.HeaderText = "Prezzo (iva escl.)"
        Me.Prezzo.Name = "Prezzo"
        Me.Prezzo.ReadOnly = True
        Me.Prezzo.Width = 110
        '
        'AliquotaIVA
        '
        Me.AliquotaIVA.DataPropertyName = "AliquotaIVA"
        Me.AliquotaIVA.HeaderText = "Aliq.IVA"
        Me.AliquotaIVA.Name = "AliquotaIVA"
        Me.AliquotaIVA.ReadOnly = True
        '
        'IDTipoConto
        '
        Me.IDTipoConto.DataPropertyName = "IDTipoConto"
        Me.IDTipoConto.HeaderText = "IDTipoConto"
        Me.IDTipoConto.Name = "IDTipoConto"
        Me.IDTipoConto.ReadOnly = True
        Me.IDTipoConto.Visible = False
        '
        'Tipologia
        '
        Me.Tipologia.DataPropertyName = "IDTipoConto"
        Me.Tipologia.DataSource = Me.TabTipoContoBindingSource
        Me.Tipologia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tipologia.HeaderText = "Tipologia"
        Me.Tipologia.Name = "Tipologia"
        Me.Tipologia.ReadOnly = True
        '
        'IdCodiceIva
        '
        Me.IdCodiceIva.DataPropertyName = "IDCoDIva"
        Me.IdCodiceIva.HeaderText = "IdCodiceIva"
        Me.IdCodiceIva.Name = "IdCodiceIva"
        Me.IdCodiceIva.ReadOnly = True
        Me.IdCodiceIva.Visible = False
        '
        'panAggInDoc
        '
        Me.panAggInDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panAggInDoc.Controls.Add(Me.btnInserisci)
        Me.panAggInDoc.Location = New System.Drawing.Point(4, 3)
        Me.panAggInDoc.Name = "panAggInDoc"
        Me.panAggInDoc.Size = New System.Drawing.Size(117, 39)
        Me.panAggInDoc.TabIndex = 4
        '
        'btnInserisci
        '
        Me.btnInserisci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInserisci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnInserisci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInserisci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInserisci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInserisci.ForeColor = System.Drawing.Color.Black
        Me.btnInserisci.Image = My.Resources.Resources.w10_checked_32px
        Me.btnInserisci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInserisci.Location = New System.Drawing.Point(6, 1)
        Me.btnInserisci.Name = "btnInserisci"
        Me.btnInserisci.Size = New System.Drawing.Size(100, 36)
        Me.btnInserisci.TabIndex = 470
        Me.btnInserisci.Text = "Scegli"
        Me.btnInserisci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInserisci.UseVisualStyleBackColor = False
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(419, 4)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(28, 22)
        Me.txtID.TabIndex = 127
        Me.txtID.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDServizi"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDServizi"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 300
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "UnitàMisura"
        DataGridViewCellStyle12.NullValue = "---"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn3.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Prezzo"
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.HeaderText = "Prezzo (iva escl.)"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "AliquotaIVA"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Aliq.IVA"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "IDTipoConto"
        Me.DataGridViewTextBoxColumn6.HeaderText = "IDTipoConto"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "IdCodiceIva"
        Me.DataGridViewTextBoxColumn7.HeaderText = "IdCodiceIva"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.lblArtok)
        Me.Panel4.Controls.Add(Me.panAggInDoc)
        Me.Panel4.Controls.Add(Me.txtID)
        Me.Panel4.Controls.Add(Me.btnNuovo)
        Me.Panel4.Controls.Add(Me.btnDel)
        Me.Panel4.Controls.Add(Me.btnEsci)
        Me.Panel4.Controls.Add(Me.btnInsert)
        Me.Panel4.Location = New System.Drawing.Point(4, 434)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(874, 44)
        Me.Panel4.TabIndex = 122
        '
        'lblArtok
        '
        Me.lblArtok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblArtok.AutoSize = True
        Me.lblArtok.BackColor = System.Drawing.Color.Transparent
        Me.lblArtok.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblArtok.ForeColor = System.Drawing.Color.White
        Me.lblArtok.Location = New System.Drawing.Point(136, 10)
        Me.lblArtok.Name = "lblArtok"
        Me.lblArtok.Size = New System.Drawing.Size(246, 21)
        Me.lblArtok.TabIndex = 587
        Me.lblArtok.Text = "Elemento inserito nel documento"
        Me.lblArtok.Visible = False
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
        Me.btnNuovo.Image = My.Resources.Resources.w10_add_32px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(468, 4)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(100, 36)
        Me.btnNuovo.TabIndex = 1
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
        '
        'btnDel
        '
        Me.btnDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDel.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDel.ForeColor = System.Drawing.Color.Black
        Me.btnDel.Image = My.Resources.Resources.w10_trash_32px
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.Location = New System.Drawing.Point(668, 4)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(100, 36)
        Me.btnDel.TabIndex = 3
        Me.btnDel.Text = "Elimina"
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDel.UseVisualStyleBackColor = False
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
        Me.btnEsci.Image = My.Resources.Resources.win10_exit_32px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(768, 4)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(100, 36)
        Me.btnEsci.TabIndex = 4
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'btnInsert
        '
        Me.btnInsert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInsert.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsert.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsert.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsert.ForeColor = System.Drawing.Color.Black
        Me.btnInsert.Image = My.Resources.Resources.w10_save_close_32px
        Me.btnInsert.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsert.Location = New System.Drawing.Point(568, 4)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(100, 36)
        Me.btnInsert.TabIndex = 2
        Me.btnInsert.Text = "Salva"
        Me.btnInsert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsert.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'DlgElencoServizi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(882, 482)
        Me.Controls.Add(Me.dgServizi)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgElencoServizi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Interventi / Servizi"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dgServizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabTipoContoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panAggInDoc.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As Panel
    Friend WithEvents dgServizi As DataGridView
    Friend WithEvents cmbCodiceIVA As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents txtImporto As TextBox
    Friend WithEvents panAggInDoc As Panel
    Friend WithEvents txtID As TextBox
    Friend WithEvents btnTipoConto As Button
    Friend WithEvents Label51 As Label
    Friend WithEvents cmbTipoConto As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtTipologia As TextBox
    Friend WithEvents TabTipoContoBindingSource As BindingSource
    Friend WithEvents txtPrzAcq4Dec As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtImportoIvato As TextBox
    Friend WithEvents cmbUM As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents btnViewUM As Button
    Friend WithEvents btnDescIVA As Button
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents IDServizi As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As DataGridViewTextBoxColumn
    Friend WithEvents UnitàMisura As DataGridViewTextBoxColumn
    Friend WithEvents Prezzo As DataGridViewTextBoxColumn
    Friend WithEvents AliquotaIVA As DataGridViewTextBoxColumn
    Friend WithEvents IDTipoConto As DataGridViewTextBoxColumn
    Friend WithEvents Tipologia As DataGridViewComboBoxColumn
    Friend WithEvents IdCodiceIva As DataGridViewTextBoxColumn
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnInserisci As Button
    Friend WithEvents btnNuovo As Button
    Friend WithEvents btnDel As Button
    Friend WithEvents btnEsci As Button
    Friend WithEvents btnInsert As Button
    Friend WithEvents lblArtok As Label
    Friend WithEvents Timer1 As Timer
End Class
