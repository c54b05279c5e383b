<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_ElencoLottiSeriali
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_ElencoLottiSeriali))
        Me.lblNumSerLotto = New System.Windows.Forms.Label()
        Me.txtLottoSeriale = New System.Windows.Forms.TextBox()
        Me.opzRaggruppaPerDataScad = New System.Windows.Forms.CheckBox()
        Me.opzVisFornitori = New System.Windows.Forms.CheckBox()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIDArticolo = New System.Windows.Forms.TextBox()
        Me.txtIDTipologiaArt = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgElencoSerialiLotti = New System.Windows.Forms.DataGridView()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialeLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Giacenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qta_impegnata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDifferenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Scadenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataProdLotto_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdForRiferimento_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeFornitoreRiferimento_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCodProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CkGiacenzaMinoreZero = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnSeleziona = New System.Windows.Forms.Button()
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
        Me.Panel1.SuspendLayout()
        CType(Me.dgElencoSerialiLotti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNumSerLotto
        '
        Me.lblNumSerLotto.AutoSize = True
        Me.lblNumSerLotto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNumSerLotto.Location = New System.Drawing.Point(11, 45)
        Me.lblNumSerLotto.Name = "lblNumSerLotto"
        Me.lblNumSerLotto.Size = New System.Drawing.Size(105, 13)
        Me.lblNumSerLotto.TabIndex = 578
        Me.lblNumSerLotto.Text = "Num Seriale / Lotto"
        '
        'txtLottoSeriale
        '
        Me.txtLottoSeriale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtLottoSeriale.Location = New System.Drawing.Point(7, 61)
        Me.txtLottoSeriale.Name = "txtLottoSeriale"
        Me.txtLottoSeriale.Size = New System.Drawing.Size(191, 22)
        Me.txtLottoSeriale.TabIndex = 577
        '
        'opzRaggruppaPerDataScad
        '
        Me.opzRaggruppaPerDataScad.AutoSize = True
        Me.opzRaggruppaPerDataScad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRaggruppaPerDataScad.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzRaggruppaPerDataScad.Location = New System.Drawing.Point(636, 45)
        Me.opzRaggruppaPerDataScad.Name = "opzRaggruppaPerDataScad"
        Me.opzRaggruppaPerDataScad.Size = New System.Drawing.Size(160, 17)
        Me.opzRaggruppaPerDataScad.TabIndex = 666
        Me.opzRaggruppaPerDataScad.Text = "Raggruppa per date Scad."
        Me.opzRaggruppaPerDataScad.UseVisualStyleBackColor = True
        Me.opzRaggruppaPerDataScad.Visible = False
        '
        'opzVisFornitori
        '
        Me.opzVisFornitori.AutoSize = True
        Me.opzVisFornitori.Checked = True
        Me.opzVisFornitori.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzVisFornitori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzVisFornitori.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzVisFornitori.Location = New System.Drawing.Point(636, 64)
        Me.opzVisFornitori.Name = "opzVisFornitori"
        Me.opzVisFornitori.Size = New System.Drawing.Size(174, 17)
        Me.opzVisFornitori.TabIndex = 662
        Me.opzVisFornitori.Text = "Distingui per carico Fornitori"
        Me.opzVisFornitori.UseVisualStyleBackColor = True
        Me.opzVisFornitori.Visible = False
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizione.Location = New System.Drawing.Point(7, 18)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.ReadOnly = True
        Me.txtDescrizione.Size = New System.Drawing.Size(593, 22)
        Me.txtDescrizione.TabIndex = 660
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(11, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 661
        Me.Label1.Text = "Descrizione"
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIDArticolo.Location = New System.Drawing.Point(180, 13)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.Size = New System.Drawing.Size(49, 22)
        Me.txtIDArticolo.TabIndex = 662
        Me.txtIDArticolo.Visible = False
        '
        'txtIDTipologiaArt
        '
        Me.txtIDTipologiaArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIDTipologiaArt.Location = New System.Drawing.Point(259, 13)
        Me.txtIDTipologiaArt.Name = "txtIDTipologiaArt"
        Me.txtIDTipologiaArt.Size = New System.Drawing.Size(49, 22)
        Me.txtIDTipologiaArt.TabIndex = 663
        Me.txtIDTipologiaArt.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.dgElencoSerialiLotti)
        Me.Panel1.Location = New System.Drawing.Point(3, 98)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(818, 277)
        Me.Panel1.TabIndex = 666
        '
        'dgElencoSerialiLotti
        '
        Me.dgElencoSerialiLotti.AllowUserToAddRows = False
        Me.dgElencoSerialiLotti.AllowUserToDeleteRows = False
        Me.dgElencoSerialiLotti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgElencoSerialiLotti.ColumnHeadersHeight = 30
        Me.dgElencoSerialiLotti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDArticolo, Me.SerialeLotto, Me.Giacenza, Me.qta_impegnata, Me.ColDifferenza, Me.Scadenza, Me.DataProdLotto_, Me.IDAnagrafica, Me.Fornitore, Me.IdForRiferimento_, Me.NomeFornitoreRiferimento_, Me.colCodProd})
        Me.dgElencoSerialiLotti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElencoSerialiLotti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgElencoSerialiLotti.Location = New System.Drawing.Point(0, 0)
        Me.dgElencoSerialiLotti.MultiSelect = False
        Me.dgElencoSerialiLotti.Name = "dgElencoSerialiLotti"
        Me.dgElencoSerialiLotti.ReadOnly = True
        Me.dgElencoSerialiLotti.RowHeadersVisible = False
        Me.dgElencoSerialiLotti.RowHeadersWidth = 4
        Me.dgElencoSerialiLotti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgElencoSerialiLotti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.DarkBlue
        Me.dgElencoSerialiLotti.RowTemplate.Height = 25
        Me.dgElencoSerialiLotti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgElencoSerialiLotti.Size = New System.Drawing.Size(818, 277)
        Me.dgElencoSerialiLotti.TabIndex = 462
        '
        'IDArticolo
        '
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.HeaderText = "IDArticolo"
        Me.IDArticolo.MinimumWidth = 50
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.ReadOnly = True
        Me.IDArticolo.Visible = False
        Me.IDArticolo.Width = 120
        '
        'SerialeLotto
        '
        Me.SerialeLotto.DataPropertyName = "SerialeLotto"
        Me.SerialeLotto.HeaderText = "Lotto"
        Me.SerialeLotto.MinimumWidth = 100
        Me.SerialeLotto.Name = "SerialeLotto"
        Me.SerialeLotto.ReadOnly = True
        Me.SerialeLotto.Width = 120
        '
        'Giacenza
        '
        Me.Giacenza.DataPropertyName = "Giacenza"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = "0"
        Me.Giacenza.DefaultCellStyle = DataGridViewCellStyle1
        Me.Giacenza.HeaderText = "Giacenza"
        Me.Giacenza.Name = "Giacenza"
        Me.Giacenza.ReadOnly = True
        Me.Giacenza.Width = 70
        '
        'qta_impegnata
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = "0"
        Me.qta_impegnata.DefaultCellStyle = DataGridViewCellStyle2
        Me.qta_impegnata.HeaderText = "Qtà impegnata"
        Me.qta_impegnata.Name = "qta_impegnata"
        Me.qta_impegnata.ReadOnly = True
        Me.qta_impegnata.Width = 90
        '
        'ColDifferenza
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.ColDifferenza.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColDifferenza.HeaderText = "Differenza"
        Me.ColDifferenza.Name = "ColDifferenza"
        Me.ColDifferenza.ReadOnly = True
        Me.ColDifferenza.Width = 70
        '
        'Scadenza
        '
        Me.Scadenza.DataPropertyName = "Scadenza"
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Scadenza.DefaultCellStyle = DataGridViewCellStyle4
        Me.Scadenza.HeaderText = "Scadenza"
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
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagraficaFornitore"
        Me.IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.ReadOnly = True
        Me.IDAnagrafica.Visible = False
        Me.IDAnagrafica.Width = 80
        '
        'Fornitore
        '
        Me.Fornitore.DataPropertyName = "UltimoFornitore"
        Me.Fornitore.HeaderText = "Ultimo Fornitore"
        Me.Fornitore.MinimumWidth = 50
        Me.Fornitore.Name = "Fornitore"
        Me.Fornitore.ReadOnly = True
        Me.Fornitore.Visible = False
        Me.Fornitore.Width = 160
        '
        'IdForRiferimento_
        '
        Me.IdForRiferimento_.DataPropertyName = "IdFornitoreRiferimento"
        Me.IdForRiferimento_.HeaderText = "IdFornitoreRiferimento"
        Me.IdForRiferimento_.Name = "IdForRiferimento_"
        Me.IdForRiferimento_.ReadOnly = True
        Me.IdForRiferimento_.Visible = False
        '
        'NomeFornitoreRiferimento_
        '
        Me.NomeFornitoreRiferimento_.DataPropertyName = "NomeFornitoreRiferimento"
        Me.NomeFornitoreRiferimento_.HeaderText = "Fornitore di Riferimento"
        Me.NomeFornitoreRiferimento_.MinimumWidth = 50
        Me.NomeFornitoreRiferimento_.Name = "NomeFornitoreRiferimento_"
        Me.NomeFornitoreRiferimento_.ReadOnly = True
        Me.NomeFornitoreRiferimento_.Width = 160
        '
        'colCodProd
        '
        Me.colCodProd.DataPropertyName = "CodProduzione"
        Me.colCodProd.HeaderText = "Cod. Produzione"
        Me.colCodProd.Name = "colCodProd"
        Me.colCodProd.ReadOnly = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.CkGiacenzaMinoreZero)
        Me.Panel2.Controls.Add(Me.txtDescrizione)
        Me.Panel2.Controls.Add(Me.opzRaggruppaPerDataScad)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtLottoSeriale)
        Me.Panel2.Controls.Add(Me.opzVisFornitori)
        Me.Panel2.Controls.Add(Me.lblNumSerLotto)
        Me.Panel2.Location = New System.Drawing.Point(3, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(818, 90)
        Me.Panel2.TabIndex = 667
        '
        'CkGiacenzaMinoreZero
        '
        Me.CkGiacenzaMinoreZero.AutoSize = True
        Me.CkGiacenzaMinoreZero.Checked = True
        Me.CkGiacenzaMinoreZero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkGiacenzaMinoreZero.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CkGiacenzaMinoreZero.Location = New System.Drawing.Point(353, 66)
        Me.CkGiacenzaMinoreZero.Name = "CkGiacenzaMinoreZero"
        Me.CkGiacenzaMinoreZero.Size = New System.Drawing.Size(190, 17)
        Me.CkGiacenzaMinoreZero.TabIndex = 667
        Me.CkGiacenzaMinoreZero.Text = "Visualizza lotti con giacenza < 0"
        Me.CkGiacenzaMinoreZero.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.btnSeleziona)
        Me.Panel3.Controls.Add(Me.btnClose)
        Me.Panel3.Controls.Add(Me.txtIDTipologiaArt)
        Me.Panel3.Controls.Add(Me.txtIDArticolo)
        Me.Panel3.Location = New System.Drawing.Point(3, 377)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(820, 44)
        Me.Panel3.TabIndex = 682
        '
        'btnSeleziona
        '
        Me.btnSeleziona.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSeleziona.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSeleziona.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSeleziona.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleziona.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSeleziona.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleziona.ForeColor = System.Drawing.Color.Black
        Me.btnSeleziona.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnSeleziona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeleziona.Location = New System.Drawing.Point(7, 4)
        Me.btnSeleziona.Name = "btnSeleziona"
        Me.btnSeleziona.Size = New System.Drawing.Size(100, 36)
        Me.btnSeleziona.TabIndex = 1
        Me.btnSeleziona.Text = "Seleziona"
        Me.btnSeleziona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSeleziona.UseVisualStyleBackColor = False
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
        Me.btnClose.Location = New System.Drawing.Point(713, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 36)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Esci"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "SerialeLotto"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Lotto"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Giacenza"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn3.HeaderText = "Giacenza"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.HeaderText = "Qtà impegnata"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 90
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn5.HeaderText = "Differenza"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 70
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Scadenza"
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle8.Format = "d"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn6.HeaderText = "Scadenza"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "DataProduzioneLotto"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Data Prod. Lotto"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn8.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "UltimoFornitore"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Ultimo Fornitore"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 160
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "IdFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn10.HeaderText = "IdFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "NomeFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Fornitore di Riferimento"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 160
        '
        'Form_ElencoLottiSeriali
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(826, 423)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_ElencoLottiSeriali"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Seriali / Lotto per l'articolo"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgElencoSerialiLotti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblNumSerLotto As Label
    Friend WithEvents txtLottoSeriale As TextBox
    Friend WithEvents txtIDArticolo As TextBox
    Friend WithEvents txtIDTipologiaArt As TextBox
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents dgElencoSerialiLotti As DataGridView
    Friend WithEvents opzVisFornitori As CheckBox
    Friend WithEvents opzRaggruppaPerDataScad As CheckBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnSeleziona As Button
    Friend WithEvents btnClose As Button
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
    Friend WithEvents IDArticolo As DataGridViewTextBoxColumn
    Friend WithEvents SerialeLotto As DataGridViewTextBoxColumn
    Friend WithEvents Giacenza As DataGridViewTextBoxColumn
    Friend WithEvents qta_impegnata As DataGridViewTextBoxColumn
    Friend WithEvents ColDifferenza As DataGridViewTextBoxColumn
    Friend WithEvents Scadenza As DataGridViewTextBoxColumn
    Friend WithEvents DataProdLotto_ As DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica As DataGridViewTextBoxColumn
    Friend WithEvents Fornitore As DataGridViewTextBoxColumn
    Friend WithEvents IdForRiferimento_ As DataGridViewTextBoxColumn
    Friend WithEvents NomeFornitoreRiferimento_ As DataGridViewTextBoxColumn
    Friend WithEvents colCodProd As DataGridViewTextBoxColumn
    Friend WithEvents CkGiacenzaMinoreZero As CheckBox
End Class
